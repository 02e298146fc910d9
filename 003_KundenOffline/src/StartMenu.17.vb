' Handles three menu commands on the start form: two open modal dialogs placed at an offset from
' this form after calling FormPos, and one stops the timer and re-enables the main controls. Each
' dialog handler sets the status text first and resets it to "Auftragserfassung" once the dialog
' closes.
Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    Private Sub ImportEinstellungen_Click(sender As Object, e As EventArgs) Handles ImportEinstellungen.Click
        ImpAuto = True
        Status.Text = "Autom. Import Aufträge - Einstellungen"         '10.05.2022
        FormPos()
        ImportAuft.SetDesktopLocation(Location.X + 6 - DifX, Location.Y + 152 - DifY)
        result = ImportAuft.ShowDialog
        Status.Text = "Auftragserfassung"
    End Sub
    Private Sub Importfehler_Click(sender As Object, e As EventArgs) Handles Importfehler.Click
        Status.Text = "Importfehler"
        AuftragsBearbeitung.AnzBear.Text = "Bearbeiten"
        AuftragsBearbeitung.Text = "AuftragsBearbeitung"
        AuftragsBearbeitung.L_Satz.Visible = True
        AuftragsBearbeitung.Markier.Visible = True
        ' Fehler stays true only while the dialog is open and is cleared on return, so later
        ' openings of AuftragsBearbeitung start without it.
        AuftragsBearbeitung.Fehler = True
        FormPos()
        AuftragsBearbeitung.SetDesktopLocation(Location.X + 6 - DifX, Location.Y + 152 - DifY)
        AuftragsBearbeitung.Feld_Name.SelectedIndex = 0
        AuftragsBearbeitung.THeute_Click(sender, e)
        result = AuftragsBearbeitung.ShowDialog
        Status.Text = "Auftragserfassung"
        AuftragsBearbeitung.Fehler = False
    End Sub

    Private Sub StopSendungsimportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StopSendungsimportToolStripMenuItem.Click
        ' Stopping Timer1 comes before the group boxes and tab control are enabled again.
        Timer1.Stop()
        Status.Text = "Auftragserfassung"
        GroupBox1.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        TabControl1.Enabled = True
    End Sub
End Class
