Public Class SystemEinstellungen

    Public result As DialogResult

    Private Sub SystemEinstellungen_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Without the new-entry row while filling; under Mono that row would take the first loaded row.
        Einstellungen.AllowUserToAddRows = False
        Me.VersArtTableAdapter.Fill(Me.Db_auf_Auftrag.VersArt)
        Einstellungen.AllowUserToAddRows = True

    End Sub

    Private Sub VASpei_Click(sender As System.Object, e As System.EventArgs) Handles VASpei.Click
        Try
            Me.VersArtTableAdapter.Update(Me.Db_auf_Auftrag.VersArt)
        Catch ex As Exception
            MsgBox("Datenfehler, bitte korrigieren")
            Exit Sub
        End Try

        ' Setting DialogResult closes the modal dialog after a successful save.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub VAVerwerf_Click(sender As System.Object, e As System.EventArgs) Handles VAVerwerf.Click
        ' ClearBeforeFill is set, so refilling replaces every edited row with the stored data.
        Me.VersArtTableAdapter.Fill(Me.Db_auf_Auftrag.VersArt)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
End Class
