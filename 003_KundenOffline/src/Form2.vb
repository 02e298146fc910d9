Public Class Form2

    ''' <summary>
    ''' This runs each time the dialog is shown or hidden, so the table is refilled and filtered each time
    ''' the dialog opens.
    ''' </summary>
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        Dim ea As New db_auf_offTableAdapters.EAdressenTableAdapter
        ' DBPfad and DBName are joined with no separator, so DBPfad must already end with one for
        ' Data Source to name the file.
        Me.EAdressenTableAdapter.Connection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + StartMenu.DBPfad + StartMenu.DBName + ";Persist Security Info=True;Jet OLEDB:Database Password=<DB_PASSWORD>"
        Me.EAdressenTableAdapter.Fill(Me.Db_auf_Auftrag2.EAdressen)
        ' Looks up address records in a dialog. Each time the dialog is shown or hidden, it points
        ' the table adapter at StartMenu's database path, loads the address table and applies a
        ' filter built from the search text and the chosen search column. Typing in the search box
        ' re-filters, and so does changing the column list while it has focus. Confirming with the
        ' button or a double-click writes the first cell of the current row into a StartMenu text
        ' box chosen by the active tab, stores the row index in EADr_Ind, sets plz_sch and hides
        ' the dialog. Cancelling sets EADr_Ind to -1 instead.
        esuchfeld()
    End Sub
    Private Sub uebernehme_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles uebernehme.Click
        anzeige()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Stext_Change(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SText.TextChanged
        esuchfeld()
    End Sub
    Private Sub Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abbruch.Click
        SText.Focus()
        EADr_Ind = -1
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Auflist_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
 Handles Auflist.CellDoubleClick
        SText.Focus()
        anzeige()
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
    Private Sub anzeige()
        If Auflist.SelectedCells.Count = 0 Then
            Exit Sub
        End If
        ' This index is the row's position in the filtered and sorted grid, not in the underlying
        ' table.
        EADr_Ind = Auflist.CurrentCell.RowIndex
        ' Column 0 is copied to ENr when the tab named TabPage1 is active, and to AbID on any
        ' other tab.
        If StartMenu.TabControl1.SelectedTab.Name = "TabPage1" Then StartMenu.ENr.Text = Auflist.Item(0, EADr_Ind).Value Else StartMenu.AbID.Text = Auflist.Item(0, EADr_Ind).Value
        Me.Visible = False
        plz_sch = True
    End Sub

    Private Sub esuchfeld()
        Dim anf As String()
        ReDim anf(5)
        Dim Sfanf, Sfens, Ssort As String
        Sfanf = SText.Text
        ' The upper bound is the search text plus ten z characters, so "Me" admits values from
        ' "Me" to "Mezzzzzzzzzz". In effect this is a prefix match, and empty text admits nearly
        ' everything.
        Sfens = SText.Text & StrDup(10, "z")
        Select Case SFeld.SelectedIndex
            ' No selection (-1) is treated like the first entry and sorts by Nr.
            Case -1, 0
                Ssort = "Nr"
            Case 1
                Ssort = "Name1"
            Case 2
                Ssort = "Ansprech"
            Case 3
                Ssort = "Strasse"
            Case 4
                Ssort = "PLZ"
            Case 5
                Ssort = "Ort"
            Case Else
                Ssort = "Nr"
        End Select
        Dim sfamt As Integer
        sfamt = Auflist.CurrentCellAddress.Y
        Auflist.DataSource = EAdressenBindingSource
        ' Single quotes are doubled so that typed apostrophes keep the filter expression valid.
        EAdressenBindingSource.Filter = Ssort + ">='" + Sfanf.Replace("'", "''") + "' and " + Ssort + "<='" + Sfens.Replace("'", "''") + "'"
        EAdressenBindingSource.Sort = Ssort & " ASC"
        SText.Focus()
    End Sub
    Private Sub SFeld_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SFeld.SelectedIndexChanged
        ' Only changes the user makes with the list focused re-filter, so the assignments in the
        ' column-header handler do not trigger esuchfeld.
        If SFeld.Focused Then
            Auflist.Focus()
            SText.Enabled = True
            esuchfeld()
        End If
    End Sub

    Private Sub SText_focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SText.GotFocus
        SText.BackColor = Drawing.Color.Yellow
    End Sub
    Private Sub SText_lostfocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SText.LostFocus
        SText.BackColor = Color.White
    End Sub

    Private Sub Auflist_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Auflist.CellContentClick
        Try
            ' SortedColumn is Nothing until a column is sorted, and the resulting exception falls
            ' back to entry 1.
            SFeld.SelectedItem = Auflist.SortedColumn.HeaderText
            SText.Focus()
        Catch ex As Exception
            SFeld.SelectedIndex = 1
        End Try
    End Sub
End Class
