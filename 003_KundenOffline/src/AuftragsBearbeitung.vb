' Implements a dialog for finding and handling stored orders. A grid bound to the Auftrag table is
' filtered by search text, date range and sent/unsent flags. Rows can be edited, printed, deleted
' or marked as sent. Work on a single order is done by pointing the StartMenu form's ADODB
' recordsets AuftTab and AbholTab at that order's MEXNr and then calling StartMenu's methods.
' AnzBear's caption ("Bearbeiten" or "Drucken") switches the dialog between edit mode and print
' mode, which changes the context menu and what a double click does. The buttons close the dialog
' by setting DialogResult.
Imports System.Windows.Forms
Imports System.ComponentModel
Imports ADODB
Public Class AuftragsBearbeitung
    ''' <summary>
    ''' Inclusive date range for the AuftDat condition in Suche_Click. The date buttons and the
    ''' calendar set it, and TermAnz shows which kind of range is active.
    ''' </summary>
    Public tsuchvon As Date
    Public tsuchbis As Date
    ''' <summary>
    ''' The context menu currently attached to the grid. It is rebuilt on every request from the
    ''' shared WithEvents items below.
    ''' </summary>
    Public strip As ContextMenuStrip
    Public WithEvents DruckVS As New ToolStripMenuItem
    Public WithEvents AnzeigVS As New ToolStripMenuItem
    Public WithEvents DruckTL As New ToolStripMenuItem
    Public WithEvents SendAnzeigen As New ToolStripMenuItem
    Public WithEvents SendLoeschen As New ToolStripMenuItem
    Public WithEvents SendZurueck As New ToolStripMenuItem
    Public WithEvents sendpod As New ToolStripMenuItem
    Public WithEvents Gesendet As New ToolStripMenuItem
    Public WithEvents UnGesendet As New ToolStripMenuItem
    Public WithEvents PodWeb As New ToolStripMenuItem
    ''' <summary>
    ''' Sort column saved before a header click re-sorts the grid. Load resets it to the "Datum"
    ''' column.
    ''' </summary>
    Private oldcolumn As DataGridViewColumn
    Public SortMode As ListSortDirection
    ''' <summary>
    ''' When True, Suche_Click shows only rows whose MEXNr lies between 'Gener' and 'Gener9', and
    ''' AuftAnzShow skips its red highlighting.
    ''' </summary>
    Public Fehler As Boolean

    ''' <summary>
    ''' Returns to StartMenu with a Cancel result and resets its input fields and navigation to
    ''' their idle state.
    ''' </summary>
    Private Sub zurueck2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles zurueck2.Click
        such1.Focus()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        StartMenu.VArt.Focus()
        StartMenu.Eingabe_Leer()
        StartMenu.Eingabe_Freigeben()
        StartMenu.Navi.Visible = True
        StartMenu.Loeschen.Enabled = False
    End Sub

    Private Sub Auf_Anz_CellMouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Auft_anz.CellMouseDown
        If e.Button = System.Windows.Forms.MouseButtons.Right And e.RowIndex >= 0 Then
            ' Moves the binding position to the right-clicked row so menu actions work on that
            ' row.
            AuftragBindingSource.Position = e.RowIndex
            ' Mono never asks for the cell's menu; the grid shows the same menu as its own.
            Auft_anz_Context(sender, New DataGridViewCellContextMenuStripNeededEventArgs(e.ColumnIndex, e.RowIndex))
            Auft_anz.ContextMenuStrip = strip
        End If
    End Sub

    Private Sub Auft_anz_Context(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles Auft_anz.CellContextMenuStripNeeded
        If AnzBear.Text = "Drucken" Then
            ' Items.Clear runs before Dispose so the shared menu items are detached first.
            ' Disposing the strip then does not dispose the item instances, which are reused on
            ' the next rebuild and keep their Click handlers.
            If Not strip Is Nothing Then
                strip.Items.Clear()
                strip.Dispose()
            End If
            strip = New ContextMenuStrip
            DruckVS.Text = "Druck Versandschein"
            AnzeigVS.Text = "Anzeigen Versandschein"
            SendZurueck.Text = "Zurück"
            strip.Items.Add(DruckVS)
            strip.Items.Add(AnzeigVS)
            strip.Items.Add(SendZurueck)
        Else
            If Not strip Is Nothing Then
                strip.Items.Clear()
                strip.Dispose()
            End If
            strip = New ContextMenuStrip
            AnzeigVS.Text = "Anzeige/Druck Versandschein"
            DruckTL.Text = "Anzeige/Druck Tagesabschluss"
            SendAnzeigen.Text = "Bearbeiten"
            SendLoeschen.Text = "Löschen"
            sendpod.Text = "Auslieferzustand"
            PodWeb.Text = "Sendungsverfolgung im WEB"
            Gesendet.Text = "Als 'gesendet' kennzeichnen"
            UnGesendet.Text = "Als 'ungesendet' kennzeichnen"
            SendZurueck.Text = "Zurück"

            strip.Items.Add(AnzeigVS)
            strip.Items.Add(DruckTL)
            strip.Items.Add(SendAnzeigen)
            strip.Items.Add(SendLoeschen)
            strip.Items.Add(sendpod)
            strip.Items.Add(PodWeb)
            strip.Items.Add(Gesendet)
            strip.Items.Add(UnGesendet)
            strip.Items.Add(SendZurueck)

        End If

        e.ContextMenuStrip = strip
    End Sub


    Private Sub Feld_Name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Feld_Name.SelectedIndexChanged
        ' Reacts only when the user changes the selection. A programmatic change, such as the one
        ' in Auft_anz_CellContentClick_1, does not re-sort the grid.
        If Feld_Name.Focused Then
            Dim felname As String
            Auft_anz.Focus()
            such1.Text = ""
            such3.Text = ""
            felname = Feld_Name.SelectedItem
            ' The list entry "Versand-Nr" has no column of that name; it maps to the grid column
            ' "AuftragMEX".
            If felname = "Versand-Nr" Then felname = "AuftragMEX"
            Auft_anz.Sort(Auft_anz.Columns(felname), ListSortDirection.Ascending)
            ssuchfeld()
        End If
    End Sub
    ''' <summary>
    ''' Re-applies the filter and shows the right search box. Index 2 (the VArt field) uses the
    ''' such3 combo box, and every other field uses the free-text box such1.
    ''' </summary>
    Public Sub ssuchfeld()
        Suche_Click()
        If Feld_Name.SelectedIndex = 2 Then
            such3.Visible = True
            such1.Visible = False
            such3.Focus()
        Else
            such1.Visible = True
            such3.Visible = False
            such1.Focus()
        End If
    End Sub


    Private Sub Auft_anz_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Auft_anz.CellContentDoubleClick
        POD.Visible = False
        ' In print mode the grid DoubleClick handler (AnzBear_Click) prints the selection.
        If AnzBear.Text <> "Drucken" Then AnzAlt(False)
    End Sub



    ''' <summary>
    ''' Re-sorts by the column the grid reports as sorted, in its current direction, and saves that
    ''' column in oldcolumn.
    ''' </summary>
    Private Sub Auft_anz_Sort(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Auft_anz.ColumnHeaderMouseClick
        oldcolumn = Auft_anz.SortedColumn
        If Auft_anz.SortOrder = SortOrder.Ascending Then
            SortMode = ListSortDirection.Ascending
        Else
            SortMode = ListSortDirection.Descending
        End If
        Auft_anz.Sort(oldcolumn, SortMode)
    End Sub

    Private Sub Auft_anz_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Auft_anz.LostFocus
        POD.Visible = False
    End Sub

    Private Sub Auft_anz_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Auft_anz.Click
        POD.Visible = False
    End Sub

    ''' <summary>
    ''' DruckVS passes False and AnzeigVS passes True on to VersDruck and then to StartMenu's print
    ''' routines.
    ''' </summary>
    Private Sub SendDruck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckVS.Click
        VersDruck(False)
    End Sub
    Private Sub SendAnzeig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnzeigVS.Click
        VersDruck(True)
    End Sub

    Private Sub PodWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PodWeb.Click
        Dim strng As String
        ' Appends the value in grid column 1 of the current row to the tracking address. xdg-open
        ' then opens it in the desktop's default handler.
        strng = "http://www.pelvario.example/tracktrace.php?SendNr=" + Auft_anz.Item(1, Auft_anz.CurrentCell.RowIndex).Value
        Process.Start("xdg-open", strng)
    End Sub

    ''' <summary>
    ''' Sets SendKZ to True and SendKZ2 to False in the current row. It clears CurrentCell to commit
    ''' the grid edit and ends the binding edit before the table adapter writes the change to the
    ''' database.
    ''' </summary>
    Private Sub SendKz_Gesendet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gesendet.Click
        If Auft_anz.CurrentCell Is Nothing Then Exit Sub
        Auft_anz("SendKZ2", Auft_anz.CurrentCell.RowIndex).Value = False
        Auft_anz("SendKZ", Auft_anz.CurrentCell.RowIndex).Value = True
        If Not Auft_anz.CurrentCell Is Nothing Then Auft_anz.CurrentCell = Nothing
        AuftragBindingSource.EndEdit()
        AuftragTableAdapter.Update(Me.Db_auf_off.Auftrag)
        Auft_anz.ClearSelection()
    End Sub
    ''' <summary>
    ''' Same sequence as SendKz_Gesendet, but sets both flags to False so the order counts as unsent
    ''' again.
    ''' </summary>
    Private Sub SendKz_Ungesendet(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnGesendet.Click
        If Auft_anz.CurrentCell Is Nothing Then Exit Sub
        Auft_anz("SendKZ2", Auft_anz.CurrentCell.RowIndex).Value = False
        Auft_anz("SendKZ", Auft_anz.CurrentCell.RowIndex).Value = False
        If Not Auft_anz.CurrentCell Is Nothing Then Auft_anz.CurrentCell = Nothing
        AuftragBindingSource.EndEdit()
        AuftragTableAdapter.Update(Me.Db_auf_off.Auftrag)
        Auft_anz.ClearSelection()
    End Sub
    Private Sub SendZurück_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendZurueck.Click
        zurueck2_Click(sender, e)
    End Sub


    ''' <summary>
    ''' Handles each selected row in turn. It skips rows whose number starts with "Gener" and rows
    ''' with no matching Auftrag record. For every other row it points StartMenu's recordsets at
    ''' that order and calls the label or the standard delivery-note routine, chosen by the LabelDr
    ''' setting.
    ''' </summary>
    Private Sub VersDruck(ByVal dkz As Boolean)
        Dim i As Integer
        Dim myMEXNr As String
        Dim abholung As Boolean
        For i = 0 To Auft_anz.SelectedRows.Count - 1
            myMEXNr = Auft_anz.Item(1, Auft_anz.SelectedRows(i).Index).Value
            If myMEXNr.Substring(0, 5) = "Gener" Then Continue For
            With StartMenu
                If .AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then .AuftTab.Close()
                ' Doubling single quotes keeps the order number one string literal inside the SQL
                ' text.
                .AuftTab.Open("Select * from Auftrag where MEXNr='" & Replace(myMEXNr, "'", "''") & "'")
                If .AuftTab.EOF Then Continue For
                If .AbholTab.State = ADODB.ObjectStateEnum.adStateOpen Then .AbholTab.Close()
                .AbholTab.Open("Select * from Abholung where MEXNr='" & Replace(myMEXNr, "'", "''") & "'")
                If .AbholTab.EOF Then
                    abholung = False
                Else
                    abholung = True
                End If
                If My.Settings.LabelDr Then
                    .Dru_Vers_Label(dkz, False)
                Else
                    .Dru_Vers(dkz, False)
                End If
            End With
        Next
    End Sub

    ''' <summary>
    ''' Serves the button, a grid double click and the "Bearbeiten" menu item. In edit mode it needs
    ''' exactly one selected row. Setting DialogResult afterwards ends a dialog that was shown
    ''' modally.
    ''' </summary>
    Private Sub AnzBear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AnzBear.Click, Auft_anz.DoubleClick, SendAnzeigen.Click
        If Auft_anz.SelectedRows.Count <> 1 And AnzBear.Text = "Bearbeiten" Then Exit Sub
        AnzAlt(False)
        StartMenu.Kopieren.Enabled = True
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Anzeigen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Anzeigen.Click
        AnzAlt(True)
    End Sub
    ''' <summary>
    ''' In edit mode it loads the current row's order into StartMenu for editing. In print mode it
    ''' prints every selected row through VersDruck.
    ''' </summary>
    Private Sub AnzAlt(ByVal dkz As Boolean)
        If Auft_anz.SelectedRows.Count = 0 Then Exit Sub
        Dim myMEXNr As String
        If AnzBear.Text = "Bearbeiten" Then
            myMEXNr = Auft_anz.Item(1, Auft_anz.CurrentCell.RowIndex).Value
            With StartMenu
                If .AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then .AuftTab.Close()
                .AuftTab.Open("Select * from Auftrag where MEXNr='" & Replace(myMEXNr, "'", "''") & "'")
                If .AuftTab.EOF Then Exit Sub
                ' Records in StartMenu.aend_alt whether the order being edited was already sent.
                If .AuftTab.Fields("SendKz").Value = True Then
                    .aend_alt = True
                Else
                    .aend_alt = False
                End If
                .Navi.Visible = False
                .Neu.Enabled = True
                .Loeschen.Enabled = False
                .MEXNr.ReadOnly = True
                .MEXNr.TabStop = False
                .MEXNr.BackColor = SystemColors.InactiveBorder
                .Eingabe_Sperren()
                .Einlesen()
                ' Saves the recordset bookmark of the loaded order so StartMenu can find the
                ' record again.
                .auft_ind = StartMenu.AuftTab.Bookmark
            End With
        Else
            VersDruck(dkz)
        End If
    End Sub

    Private Sub L_Satz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles L_Satz.Click
        SendungLoeschen()
    End Sub

    Private Sub SendLoesch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendLoeschen.Click
        SendungLoeschen()
    End Sub

    ''' <summary>
    ''' Shows the delivery-status fields of the single selected order in the POD label. Later
    ''' clicks, focus loss or a double click on the grid hide the label again.
    ''' </summary>
    Private Sub POD_Anzeige(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sendpod.Click
        If Auft_anz.Rows.Count = 0 Then Exit Sub
        If Auft_anz.SelectedRows.Count <> 1 Then Exit Sub
        Dim s_mex As String
        s_mex = Auft_anz.Item(1, Auft_anz.CurrentCell.RowIndex).Value

        With StartMenu
            If .AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then .AuftTab.Close()
            .AuftTab.Open("Select * from Auftrag where MEXNr='" & Replace(s_mex, "'", "''") & "'")
            If .AuftTab.EOF Then Exit Sub
        End With
        Try
            POD.Text = "POD-Name" + vbTab + ": " + StartMenu.AuftTab.Fields("POD_Name").Value + vbCr + _
                "POD-Datum" + vbTab + ": " + StartMenu.AuftTab.Fields("POD_Datum").Value + vbCr + _
                "POD-Zeit" + "   " + vbTab + ": " + Format(StartMenu.AuftTab.Fields("POD_Zeit").Value, "HH:mm") + vbCr + _
                "POD-Status" + vbTab + ": " + StartMenu.AuftTab.Fields("POD_Status").Value

        Catch ex As Exception
            POD.Text = "keine POD-Daten"
        End Try
        POD.Visible = True
        Auft_anz.ClearSelection()
    End Sub
    ''' <summary>
    ''' Asks once, then deletes every selected order. The matching Abholung record is deleted at
    ''' once through ADODB, and the Auftrag rows are deleted through the dataset and written back in
    ''' one Update call.
    ''' </summary>
    Private Sub SendungLoeschen()
        Dim answer As Integer
        Dim i As Integer
        Dim myMEXNr As String
        Dim myrows As Integer
        myrows = Auft_anz.SelectedRows.Count
        Dim temp(myrows - 1) As Integer
        If Auft_anz.Rows.Count = 0 Then Exit Sub
        answer = MsgBox("Auftrag wirklich löschen ?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
        If answer <> MsgBoxResult.Yes Then Exit Sub
        'Datensatz im Auftrag und Abholauftrag löschen
        If myrows > 0 Then
            ' Walks from the last row to the first because RemoveAt shifts the rows after the
            ' removed one. Removing row 2 before row 5 would change which row index 5 points to.
            ' This relies on grid row i being binding position i.
            For i = Auft_anz.Rows.Count - 1 To 0 Step -1
                If Auft_anz.Rows(i).Selected = True Then
                    myMEXNr = Auft_anz.Rows(i).Cells("AuftragMEX").Value
                    With StartMenu
                        If .AbholTab.State = ADODB.ObjectStateEnum.adStateOpen Then .AbholTab.Close()
                        .AbholTab.Open("Select * from Abholung where MEXNr='" & Replace(myMEXNr, "'", "''") & "'")
                        If Not .AbholTab.EOF Then .AbholTab.Delete(AffectEnum.adAffectCurrent)
                    End With
                    AuftragBindingSource.RemoveAt(i)
                End If
            Next
            AuftragBindingSource.EndEdit()
            Try
                AuftragTableAdapter.Update(Me.Db_auf_off.Auftrag)
            Catch ex As Exception
                ' If the Update fails, the dataset's pending deletions are undone so the Auftrag
                ' rows appear in the grid again.
                Db_auf_off.Auftrag.RejectChanges()
                MsgBox("Fehler beim Löschen: " & ex.Message)
            End Try
            ' With the "######" format a count of zero gives an empty string, so an empty list
            ' leaves the counter blank.
            ZaeSend.Text = Format(Auft_anz.Rows.Count, "######")
        End If
        Auft_anz.ClearSelection()

    End Sub

    Private Sub such1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles such1.LostFocus
        such1.BackColor = Color.White
    End Sub

    Private Sub such1_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles such1.GotFocus
        such1.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Every keystroke re-filters the list.
    ''' </summary>
    Private Sub such1_such(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles such1.TextChanged
        Suche_Click()
    End Sub

    Private Sub such3_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles such3.GotFocus
        such3.BackColor = Color.Yellow
    End Sub
    Private Sub Such3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles such3.SelectedIndexChanged
        If such3.Focused Then Suche_Click()
    End Sub


    Private Sub such3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles such3.LostFocus
        such3.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Builds the binding-source filter from the chosen field, search text, date range and flag
    ''' checkboxes, and keeps the grid cursor close to where it was.
    ''' </summary>
    Public Sub Suche_Click()

        ' A range from the search text up to the text followed by many 'z' characters roughly
        ' matches values that begin with the text. For example, "AB" matches from 'AB' to
        ' 'ABzzz…'.
        Dim Umax As String = "zzzzzzzzzzzzzzzzzzzzzzzzzzzzzz"
        Dim suchbis As String

        Dim Bed1 As String
        Dim suchvon As String
        Dim X As Integer
        Dim Y As Integer
        ' A grid with no current cell reports -1, so both coordinates are clamped to 0 for the
        ' restore below.
        X = Auft_anz.CurrentCellAddress.X
        If X < 0 Then X = 0
        Y = Auft_anz.CurrentCellAddress.Y
        If Y < 0 Then Y = 0

        'we need to explicitly give the focus 
        'to a control to leave an editing control
        such1.Focus()
        such3.Focus()
        suchvon = such1.Text
        suchbis = such1.Text & Umax
        Bed1 = "MEXNr"
        Select Case Feld_Name.SelectedIndex
            Case 0
                Bed1 = "MEXNr"
            Case 1
                Bed1 = "Ref1"
            Case 2
                Bed1 = "VArt"
                suchvon = such3.Text
                ' VArt values use a shorter upper bound of 20 'z' characters.
                suchbis = such3.Text & Umax.Substring(0, 20)
            Case 3
                Bed1 = "EName"
            Case 4
                Bed1 = "AName"
        End Select

        Dim mySkz As Boolean = False
        Dim myskz2 As Boolean = False
        ' The two flags form the condition "Sendkz=a or Sendkz=b". With both boxes checked it
        ' reads True or False, so every row shows. With only AKzSend checked it reads True or
        ' True, so only sent rows show. With only AKzneu checked it reads False or False, so only
        ' unsent rows show.
        If AKzSend.Checked = True Then mySkz = True
        If AKzneu.Checked = False Then myskz2 = True

        Dim strg As String
        ' Dates go inside # in month/day/year form. The escaped slash stays a literal slash
        ' whatever the culture's date separator is.
        strg = Bed1 & ">='" & Replace(suchvon, "'", "''") & "' and " & _
                Bed1 & "<='" & Replace(suchbis, "'", "''") & _
                "' and AuftDat>=#" & Format(tsuchvon, "MM\/dd\/yyyy") & "# and AuftDat<=#" & Format(tsuchbis, "MM\/dd\/yyyy") & _
                "# and (Sendkz=" & mySkz.ToString & " or " & _
                "Sendkz=" & myskz2.ToString & ")"
        If Fehler Then strg = strg & " and MEXNr>'Gener' and MEXNr<'Gener9'"
        AuftragBindingSource.Filter = strg

        ' If the filter leaves fewer rows, the cursor goes back to row 0. For example, a cursor on
        ' row 7 with only 3 rows left moves to row 0, in the same column.
        If Y > Auft_anz.RowCount - 1 Then Y = 0
        If Auft_anz.Rows.Count > 0 Then Auft_anz.CurrentCell = Auft_anz.Item(X, Y)
        ZaeSend.Text = Format(Auft_anz.Rows.Count, "######")
    End Sub

    ''' <summary>
    ''' Runs after each rebind, including every filter change, and colours red each row whose
    ''' AuftragMEX contains "Gener".
    ''' </summary>
    Private Sub AuftAnzShow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auft_anz.DataBindingComplete
        Dim i As Integer
        If Fehler Then
            Exit Sub
        Else
            For i = 0 To Auft_anz.RowCount - 1
                If Auft_anz.Item("AuftragMEX", i).Value.ToString().IndexOf("Gener") >= 0 Then
                    Auft_anz.Rows(i).DefaultCellStyle.BackColor = Color.Red
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Together with AKzneu_CheckedChanged, this keeps at least one of the two flag boxes checked.
    ''' </summary>
    Private Sub AKzSend_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AKzSend.Click
        If AKzSend.Checked = False Then
            AKzneu.Checked = True
        End If
        Suche_Click()
    End Sub

    Private Sub AKzneu_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AKzneu.Click
        If AKzneu.Checked = False Then
            AKzSend.Checked = True
        End If
        Suche_Click()
    End Sub

    ''' <summary>
    ''' From "Alle" the first click goes to yesterday. Otherwise it steps back one day from tsuchvon
    ''' and reduces the range to that single day. TVor_Click does the same forwards.
    ''' </summary>
    Private Sub Tzrueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tzrueck.Click
        If TermAnz.Text = "Alle" Then tsuchvon = Date.Today
        tsuchvon = tsuchvon.AddDays(-1)
        tsuchbis = tsuchvon
        TermAnz.Text = tsuchvon
        Suche_Click()
    End Sub

    Private Sub TVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVor.Click
        If TermAnz.Text = "Alle" Then tsuchvon = Date.Today
        tsuchvon = tsuchvon.AddDays(1)
        tsuchbis = tsuchvon
        TermAnz.Text = tsuchvon
        Suche_Click()
    End Sub

    Public Sub THeute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles THeute.Click
        tsuchvon = Date.Today
        tsuchbis = Date.Today
        TermAnz.Text = "Heute"
        Suche_Click()
    End Sub

    ''' <summary>
    ''' From "Alle" or a single-day range it starts at the current month. Otherwise it moves to the
    ''' first day of the previous month. The end date is one month later minus one day; for example,
    ''' 1 Feb gives 1 Mar minus a day, the last day of February. TermAnz shows the month and year of
    ''' that end date.
    ''' </summary>
    Private Sub TMoRue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMoRue.Click
        If TermAnz.Text = "Alle" Or tsuchvon = tsuchbis Then
            tsuchvon = "01." & Format(Date.Today.Month, "00") & "." & Format(Date.Today.Year, "0000")
        Else
            tsuchvon = New Date(tsuchvon.Year, tsuchvon.Month, 1).AddMonths(-1)
        End If
        tsuchbis = tsuchvon.AddMonths(1)
        tsuchbis = tsuchbis.AddDays(-1)
        TermAnz.Text = Format(tsuchbis, "MMM yyyy")
        Suche_Click()
    End Sub

    ''' <summary>
    ''' Mirror of TMoRue_Click that steps one month forward.
    ''' </summary>
    Private Sub TMoVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMoVor.Click
        If TermAnz.Text = "Alle" Or tsuchvon = tsuchbis Then
            tsuchvon = "01." & Format(Date.Today.Month, "00") & "." & Format(Date.Today.Year, "0000")
        Else
            tsuchvon = New Date(tsuchvon.Year, tsuchvon.Month, 1).AddMonths(1)
        End If
        tsuchbis = tsuchvon.AddMonths(1)
        tsuchbis = tsuchbis.AddDays(-1)
        TermAnz.Text = Format(tsuchbis, "MMM yyyy")
        Suche_Click()
    End Sub

    ''' <summary>
    ''' A range from the year 2000 to 2999, so the date condition lets effectively every order
    ''' through.
    ''' </summary>
    Public Sub TAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAlle.Click
        tsuchvon = "01.01.2000"
        tsuchbis = "31.12.2999"
        TermAnz.Text = "Alle"
        Suche_Click()
    End Sub

    Private Sub KalSuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KalSuch.Click
        Kalender.Visible = True
    End Sub
    ''' <summary>
    ''' A single selected day is shown as that date. A range of several days is shown as "frei".
    ''' </summary>
    Private Sub Kalender_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles Kalender.DateSelected
        tsuchvon = Kalender.SelectionRange.Start
        tsuchbis = Kalender.SelectionRange.End
        TermAnz.Text = tsuchvon
        If tsuchvon <> tsuchbis Then TermAnz.Text = "frei"
        Suche_Click()
        Kalender.Visible = False
    End Sub

    Private Sub DruckTL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckTL.Click
        StartMenu.DruckTag(True, False, False)
    End Sub

    ''' <summary>
    ''' Toggles between selecting all rows and selecting none. The button caption shows which action
    ''' comes next.
    ''' </summary>
    Private Sub Markier_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Markier.Click
        If Auft_anz.Rows.Count = 0 Then Exit Sub
        If Markier.Text = "Markieren an" Then
            Markier.Text = "Markieren aus"
            Auft_anz.SelectAll()
        Else
            Markier.Text = "Markieren an"
            Auft_anz.ClearSelection()
        End If
    End Sub

    ''' <summary>
    ''' Each close button reports a different DialogResult (OK, Abort or No) for the caller to act
    ''' on.
    ''' </summary>
    Private Sub Senden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Senden.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Private Sub Abbruch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abbruch.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Abort
    End Sub
    Private Sub Beenden_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Beenden.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.No
    End Sub

    ''' <summary>
    ''' From the year 2000 up to today.
    ''' </summary>
    Public Sub TBis_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TBis.Click
        tsuchvon = "01.01.2000"
        tsuchbis = Format(Date.Today, "dd.MM.yyyy")
        TermAnz.Text = "Bis"
        Suche_Click()
    End Sub

    ''' <summary>
    ''' Sets the search field to the header of the sorted column. When no column is sorted,
    ''' SortedColumn is Nothing, the access throws, and the second entry in the field list is chosen
    ''' instead.
    ''' </summary>
    Private Sub Auft_anz_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Auft_anz.CellContentClick
        Try
            Feld_Name.SelectedItem = Auft_anz.SortedColumn.HeaderText
            ssuchfeld()
        Catch ex As Exception
            Feld_Name.SelectedIndex = 1
        End Try
    End Sub

    ''' <summary>
    ''' Clears both search boxes, re-applies the default newest-first sort and refreshes the filter.
    ''' </summary>
    Private Sub AuftragsBearbeitung_Focus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        such1.Text = ""
        such3.Text = ""
        AuftragBindingSource.Sort = "AuftDat Desc"
        oldcolumn = Auft_anz.Columns("Datum")
        Suche_Click()
    End Sub

    Private Sub AuftragsBearbeitung_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        such1.Text = ""
        such3.Text = ""

        ' Loads the whole Auftrag table into the dataset. Filtering and sorting then happen in
        ' memory through the binding source.
        Me.AuftragTableAdapter.Fill(Me.Db_auf_off.Auftrag)
        AuftragBindingSource.Sort = "AuftDat Desc"
        oldcolumn = Auft_anz.Columns("Datum")
        Auft_anz.Refresh()
    End Sub
End Class
