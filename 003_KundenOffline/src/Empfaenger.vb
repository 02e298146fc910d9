''' <summary>
''' Lets the user search, pick, add, change and delete recipient addresses in the EAdressen table of
''' Db_auf_off. Load fills the table through EAdressenTableAdapter, and esuchfeld then limits
''' EAdressenBindingSource to rows whose chosen field lies in a range that begins at the text in
''' ESWert. Any edit of that text, or a change of the field the user makes in ESFeld, runs esuchfeld
''' again. The buttons and the grid's context menu share the same handlers: ENeu_Click and
''' EAend_Click open the EAdrNeu dialog, EAend_Click after copying the selected row into it, and
''' ELoesch_Click removes the selected rows and writes the table back.
''' </summary>
Public Class Empfaenger
    ''' <summary>
    ''' Holds what EAdrNeu.ShowDialog returned the last time ENeu_Click or EAend_Click opened it.
    ''' </summary>
    Public result As DialogResult
    ''' <summary>
    ''' Set True by EAend_Click and False by ENeu_Click just before the same dialog opens, so it
    ''' tells an edit from a new entry.
    ''' </summary>
    Public empf_sch As Boolean

    ' Mono's ShowDialog leaves a form disabled that was shown and hidden before
    Private Sub Empfaenger_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' BeginInvoke posts the re-enable so it runs after the current event has returned, not
        ' while the form is still being shown.
        If Visible Then BeginInvoke(Sub() Enabled = True)
    End Sub

    Private Sub Empfaenger_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.ESWert.Text = ""
        Me.ESFeld.SelectedIndex = 0
        Me.EAdressenTableAdapter.Fill(Me.Db_auf_off.EAdressen)
        esuchfeld()
    End Sub


    Private Sub eAdr_Anz_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles EAdr_Anz.CellMouseDown
        ' RowIndex -1 is the header row, so only a right-click on a data row moves the current
        ' record before the menu opens.
        If e.Button = Windows.Forms.MouseButtons.Right And e.RowIndex >= 0 Then
            EAdressenBindingSource.Position = e.RowIndex

        End If
    End Sub

    Public strip As ContextMenuStrip
    Public WithEvents NeuAdr As New ToolStripMenuItem
    Public WithEvents AendAdr As New ToolStripMenuItem
    Public WithEvents LoeAdr As New ToolStripMenuItem
    Public WithEvents Zurueck As New ToolStripMenuItem

    Private Sub eAdr_anz_Context(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles EAdr_Anz.CellContextMenuStripNeeded
        ' The menu is built on the first request and reused for every cell afterwards, so the
        ' items are added only once.
        If strip Is Nothing Then
            strip = New ContextMenuStrip()
            NeuAdr.Text = "Neue Adresse"
            AendAdr.Text = "Ändern Adresse"
            LoeAdr.Text = "Löschen Adresse"
            Zurueck.Text = "Zurück"
            strip.Items.Add(NeuAdr)
            strip.Items.Add(AendAdr)
            strip.Items.Add(LoeAdr)
            strip.Items.Add(Zurueck)
        End If

        e.ContextMenuStrip = strip
    End Sub

    ''' <summary>
    ''' Each menu item only forwards to the handler of the matching button, so the menu and the
    ''' buttons behave the same.
    ''' </summary>
    Private Sub NeuAdr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NeuAdr.Click
        ENeu_Click(sender, e)
    End Sub

    Private Sub AendAdr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AendAdr.Click
        EAend_Click(sender, e)

    End Sub

    Private Sub LoeAdr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles LoeAdr.Click
        ELoesch_Click(sender, e)

    End Sub

    Private Sub zurueck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zurueck.Click
        Zurueck1_Click(sender, e)
    End Sub

    Sub ESWert_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESWert.GotFocus
        ESWert.BackColor = Color.Yellow
    End Sub
    Sub ESWert_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESWert.LostFocus
        ESWert.BackColor = Color.White
    End Sub

    Private Sub ESWert_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ESWert.TextChanged
        esuchfeld()
    End Sub

    Sub ESFeld_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ESFeld.SelectedIndexChanged
        ' The Focused test limits this to changes the user makes; Load and
        ' EAdr_Anz_CellContentClick set ESFeld in code without clearing the search.
        If Me.ESFeld.Focused Then
            Me.EAdr_Anz.Focus()
            Me.ESWert.Text = ""
            esuchfeld()
        End If
    End Sub

    ''' <summary>
    ''' Builds a range filter on the field chosen in ESFeld, sorts by that field and tries to keep
    ''' the grid's current cell where it was.
    ''' </summary>
    Sub esuchfeld()
        Dim esfeldname, esende As String
        Dim indezes() As Integer = {0, 1, 3, 4, 8, 9}
        Dim posi(5), posi2(5) As String
        Dim suchfeld As String
        Dim sestring1 As String = "zzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzz"
        Dim CB As Point
        Dim cbzeile, cbspalte As Int32

        esende = Me.ESWert.Text
        ' Appending ten "z" makes the upper bound of the range. A search for "Ma" keeps values
        ' from "Ma" up to "Mazzzzzzzzzz", such as "Maier" and "Mayer".
        suchfeld = Me.ESWert.Text + StrDup(10, "z")

        ' The order of the cases must match the order of the items in ESFeld. The grid column has
        ' to carry the same name as the field for the Sort call below.
        Select Case Me.ESFeld.SelectedIndex
            Case 0
                esfeldname = "Nr"
            Case 1
                esfeldname = "Name1"
            Case 2
                esfeldname = "Ansprech"
            Case 3
                esfeldname = "Strasse"
            Case 4
                esfeldname = "PLZ"
            Case 5
                esfeldname = "Ort"
            Case Else
                esfeldname = "Nr"
        End Select
        ' The current cell is read before the filter changes, and -1 (no current cell) becomes 0.
        CB = Me.EAdr_Anz.CurrentCellAddress
        cbspalte = CB.X
        If (cbspalte < 0) Then
            cbspalte = 0
        End If
        CB = Me.EAdr_Anz.CurrentCellAddress
        cbzeile = CB.Y
        If (cbzeile < 0) Then
            cbzeile = 0
        End If
        ' Single quotes are doubled so that typed text such as O'Neil stays inside the quoted
        ' filter literal.
        Me.EAdressenBindingSource.Filter = esfeldname + ">='" + esende.Replace("'", "''") + "' and " + esfeldname + "<='" + suchfeld.Replace("'", "''") + "'"
        Me.EAdressenBindingSource.Sort = esfeldname + " ASC"
        ' Mono's grid doesn't take the list's sort for its SortedColumn, which CellContentClick reads
        Me.EAdr_Anz.Sort(Me.EAdr_Anz.Columns(esfeldname), System.ComponentModel.ListSortDirection.Ascending)
        ' If the filter left fewer rows, the old row may no longer exist, so the cursor falls back
        ' to the first row.
        If (cbzeile > (Me.EAdr_Anz.RowCount - 1)) Then
            cbzeile = 0
        End If

        ' With an empty result there is no cell to select.
        If Me.EAdr_Anz.Rows.Count > 0 Then
            Me.EAdr_Anz.CurrentCell = Me.EAdr_Anz.Item(cbspalte, cbzeile)
        End If


        ' Focus goes back to the search box so the user can keep typing after every refresh.
        Me.ESWert.Focus()
    End Sub

    ''' <summary>
    ''' Selected cells can share a row, so the row indexes are first reduced to distinct values and
    ''' then deleted from the highest to the lowest.
    ''' </summary>
    Sub ELoesch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ELoesch.Click
        Dim eantwort As Integer
        Dim anzzeile As Integer

        Dim Eloe_Ind() As Integer
        Dim Eloeind_Anz As Integer
        Dim Eloeind_maxi As Integer


        If EAdr_Anz.SelectedCells.Count = 0 Then
            Exit Sub
        End If

        anzzeile = Me.EAdr_Anz.SelectedCells.Count
        ' At most one slot per selected cell is needed; the array has one slot more than that.
        ReDim Eloe_Ind(0 To anzzeile)

        eantwort = MsgBox("Ausgewählte Adressen wirklich löschen ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If eantwort <> MsgBoxResult.Yes Then
            Exit Sub
        End If


        For Eloeind_Anz = 0 To anzzeile - 1
            Eloe_Ind(Eloeind_Anz) = -1
        Next

        ' Each cell's row goes into the first free (-1) slot unless it is already stored. Cells in
        ' rows 4, 2 and 4 give [4, 2, -1], and Eloeind_maxi ends at 1.
        For eantwort = 0 To anzzeile - 1
            For Eloeind_Anz = 0 To anzzeile - 1
                If Eloe_Ind(Eloeind_Anz) = -1 Then
                    Eloe_Ind(Eloeind_Anz) = Me.EAdr_Anz.SelectedCells(eantwort).RowIndex
                    Eloeind_maxi = Eloeind_Anz
                    Exit For
                Else
                    If Eloe_Ind(Eloeind_Anz) = Me.EAdr_Anz.SelectedCells(eantwort).RowIndex Then
                        Exit For
                    End If
                End If
            Next
        Next

        ' Only the filled slots are sorted, so the -1 markers stay out of the deletion.
        Array.Sort(Eloe_Ind, 0, Eloeind_maxi + 1)
        ' Removing from the highest index down keeps the lower positions valid; in the example row
        ' 4 goes first, then row 2.
        For eantwort = Eloeind_maxi To 0 Step -1
            Me.EAdressenBindingSource.RemoveAt(Eloe_Ind(eantwort))
        Next

        ' EndEdit commits pending edits, and Update then sends the deletions to the database.
        Me.EAdressenBindingSource.EndEdit()
        Me.EAdressenTableAdapter.Update(Me.Db_auf_off.EAdressen)

    End Sub

    Sub EAend_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EAend.Click
        Dim eantwort As Integer


        If Me.EAdr_Anz.SelectedCells.Count = 0 Then
            Exit Sub
        End If

        ' Only the row of the first selected cell is edited, even when several are selected.
        EADr_Ind = EAdr_Anz.SelectedCells(0).RowIndex
        EAdrNeu.ENummer.Text = CStr(EAdr_Anz.Item(0, EADr_Ind).Value)

        If TypeOf EAdr_Anz.Item(1, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.EName.Text = ""
        Else
            EAdrNeu.EName.Text = CStr(EAdr_Anz.Item(1, EADr_Ind).Value)
        End If

        If TypeOf EAdr_Anz.Item(2, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.EName2.Text = ""
        Else
            EAdrNeu.EName2.Text = CStr(EAdr_Anz.Item(2, EADr_Ind).Value)
        End If

        If TypeOf EAdr_Anz.Item(3, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.EAnspr.Text = ""
        Else
            EAdrNeu.EAnspr.Text = CStr(EAdr_Anz.Item(3, EADr_Ind).Value)
        End If

        If TypeOf EAdr_Anz.Item(4, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.EAdr.Text = ""
        Else
            EAdrNeu.EAdr.Text = CStr(EAdr_Anz.Item(4, EADr_Ind).Value)
        End If

        If TypeOf EAdr_Anz.Item(5, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.ENr.Text = ""
        Else
            EAdrNeu.ENr.Text = CStr(EAdr_Anz.Item(5, EADr_Ind).Value)
        End If

        If TypeOf EAdr_Anz.Item(6, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.EAdr2.Text = ""
        Else
            EAdrNeu.EAdr2.Text = CStr(EAdr_Anz.Item(6, EADr_Ind).Value)
        End If

        ' Column 7 holds a country code, and the dialog shows its Bezeich from LaenderKz. If no
        ' code matches, ELKZ keeps whatever text it had before.
        If TypeOf EAdr_Anz.Item(7, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.ELKZ.Text = ""
        Else
            For eantwort = 0 To StartMenu.Db_auf_off.LaenderKz.Count - 1
                If StartMenu.Db_auf_off.LaenderKz(eantwort).LKZ = EAdr_Anz.Item(7, EADr_Ind).Value Then
                    EAdrNeu.ELKZ.Text = StartMenu.Db_auf_off.LaenderKz(eantwort).Bezeich
                    Exit For
                End If
            Next
        End If

        If TypeOf EAdr_Anz.Item(8, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.EPLZ.Text = ""
        Else
            EAdrNeu.EPLZ.Text = CStr(EAdr_Anz.Item(8, EADr_Ind).Value)
        End If

        If TypeOf EAdr_Anz.Item(9, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.EOrt.Text = ""
        Else
            EAdrNeu.EOrt.Text = CStr(EAdr_Anz.Item(9, EADr_Ind).Value)
        End If


        If TypeOf EAdr_Anz.Item(10, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.ETele.Text = ""
        Else
            EAdrNeu.ETele.Text = CStr(EAdr_Anz.Item(10, EADr_Ind).Value)
        End If

        If TypeOf EAdr_Anz.Item(11, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.EMail.Text = ""
        Else
            EAdrNeu.EMail.Text = CStr(EAdr_Anz.Item(11, EADr_Ind).Value)
        End If

        ' A DBNull in column 12 leaves the box unchecked.
        If TypeOf EAdr_Anz.Item(12, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.DeuEng.Checked = False
        Else
            EAdrNeu.DeuEng.Checked = CBool(EAdr_Anz.Item(12, EADr_Ind).Value)
        End If

        If TypeOf EAdr_Anz.Item(13, EADr_Ind).Value Is System.DBNull Then
            EAdrNeu.ZReAn.Text = ""
        Else
            EAdrNeu.ZReAn.Text = CStr(EAdr_Anz.Item(13, EADr_Ind).Value)
        End If


        ' esuchfeld runs before the dialog opens so the grid filter and the current cell are
        ' refreshed first.
        empf_sch = True
        esuchfeld()
        ' The dialog opens at a fixed offset of 230 by 170 from this form's position.
        EAdrNeu.SetDesktopLocation(Me.Location.X + 230, Me.Location.Y + 170)
        Me.ESWert.Focus()
        result = EAdrNeu.ShowDialog()
    End Sub

    ''' <summary>
    ''' The dialog gets no values from here and empf_sch is False, unlike in EAend_Click.
    ''' </summary>
    Sub ENeu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ENeu.Click

        Me.ESWert.Focus()
        empf_sch = False

        EAdrNeu.SetDesktopLocation(Me.Location.X + 230, Me.Location.Y + 170)
        result = EAdrNeu.ShowDialog()
    End Sub

    Private Sub Zurueck1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zurueck1.Click
        Me.ESWert.Focus()
        ' Setting DialogResult on a modally shown form closes it.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub EAdr_Anz_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles EAdr_Anz.CellContentClick

        Try
            ' Makes the search field follow the column the grid is sorted by. With no sorted
            ' column, SortedColumn is Nothing, the access throws, and the catch selects Name1.
            ESFeld.SelectedItem = EAdr_Anz.SortedColumn.HeaderText


            Me.ESWert.Focus()


        Catch ex As Exception
            Me.ESFeld.SelectedIndex = 1
        End Try
    End Sub

End Class
