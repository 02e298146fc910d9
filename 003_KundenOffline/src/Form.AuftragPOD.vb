' Lists sent orders from the local Auftrag table in a grid and narrows them by a text prefix on a
' chosen column and by a date window. Each search path (typing, choosing a column, the day, month,
' today and all buttons, or the calendar) first updates the search text or the shared fields
' tsuchvon and tsuchbis. It then calls Suche_Click, which rebuilds the binding source filter and
' the row count. A context menu built once offers editing, which loads the order into StartMenu's
' ADODB recordset, deletion through the table adapter, and a web tracking lookup.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports ADODB

Public Class AuftragPOD
    ''' <summary>
    ''' Start and end of the date window that every filter applies to AuftDat. Both are set to the
    ''' same day when a single day is shown, and the month buttons test for that.
    ''' </summary>
    Private tsuchvon As Date
    Private tsuchbis As Date
    ''' <summary>
    ''' One menu instance serves both the whole grid and each cell request; Auft_anz_Context creates
    ''' it on first use.
    ''' </summary>
    Public strip As ContextMenuStrip
    Dim oldcolumn As DataGridViewColumn
    ''' <summary>
    ''' Direction last reapplied by a column header click.
    ''' </summary>
    Public SortMode As System.ComponentModel.ListSortDirection
    Private Sub AuftragsPOD_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        ' The start string is converted to a date by the current culture's rules.
        Dim beginn As DateTime = "01.01.2000"
        Dim ende As DateTime = DateTime.Today
        tsuchvon = beginn
        tsuchbis = ende
        such1.Text = ""
        such3.Text = ""
        ' Rows are loaded unfiltered; the filter only takes effect once Suche_Click runs.
        Me.AuftragTableAdapter.Fill(Me.Db_auf_off.Auftrag)
        Me.AuftragBindingSource.Sort = "AuftDat DESC"
        oldcolumn = Auft_anz.Columns.Item("Datum")
        ZaeSend.Text = Format(Auft_anz.Rows.Count, "######")
        such1.Focus()
        ' Mono never asks for the cell's menu; the grid shows the same menu as its own.
        Auft_anz_Context(Auft_anz, New DataGridViewCellContextMenuStripNeededEventArgs(0, 0))
        Auft_anz.ContextMenuStrip = strip

    End Sub

    Private Sub zurueck2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zurueck2.Click
        such1.Focus()

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Items are added only when the menu is first created, so repeated requests reuse the same
    ''' four items instead of adding them again.
    ''' </summary>
    Private Sub Auft_anz_Context(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles Auft_anz.CellContextMenuStripNeeded

        If strip Is Nothing Then

            strip = New ContextMenuStrip
            SendAnzeigen.Text = "Bearbeiten"
            SendLoeschen.Text = "Löschen"
            PodWeb.Text = "Sendungsverfolgung im WEB"
            SendZurueck.Text = "Zurück"
            strip.Items.Add(SendAnzeigen)
            strip.Items.Add(SendLoeschen)
            strip.Items.Add(PodWeb)


            strip.Items.Add(SendZurueck)

        End If

        e.ContextMenuStrip = strip

    End Sub

    Private Sub Feld_Name_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Feld_Name.SelectedIndexChanged
        ' Reacts only to user selection, so setting SelectedItem from code (as the cell click
        ' handler does) does not re-sort the grid or clear the search texts.
        If Feld_Name.Focused Then
            Auft_anz.Focus()
            such1.Text = ""
            such3.Text = ""
            Dim Sortfeldname As String
            Sortfeldname = Feld_Name.SelectedItem
            ' The list shows "Versand-Nr", but the grid column for it is named MEXNr.
            If Sortfeldname = "Versand-Nr" Then
                Sortfeldname = "MEXNr"
            End If
            Auft_anz.Sort(Auft_anz.Columns(Sortfeldname), System.ComponentModel.ListSortDirection.Ascending)
            ssuchfeld()
        End If
    End Sub
    ''' <summary>
    ''' Runs the search with the current texts, then brings back the text box and hides the
    ''' drop-down search field.
    ''' </summary>
    Public Sub ssuchfeld()
        Suche_Click()
        such1.Visible = True
        such3.Visible = False
        such1.Focus()
    End Sub

    Private Sub Auft_anz_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Auft_anz.CellContentDoubleClick
        POD.Visible = False
        AnzAlt()

    End Sub

    ''' <summary>
    ''' Matches the column choice to whatever column the grid is sorted by. When no column is
    ''' sorted, SortedColumn is Nothing and the catch falls back to index 1.
    ''' </summary>
    Private Sub Auft_anz_CellContentClick_1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Auft_anz.CellContentClick
        Try
            Feld_Name.SelectedItem = Auft_anz.SortedColumn.HeaderText()
            ssuchfeld()
        Catch ex As Exception
            Feld_Name.SelectedIndex = 1

        End Try
    End Sub

    ''' <summary>
    ''' Reads the grid's own sort column and direction after the header click and applies that same
    ''' sort again.
    ''' </summary>
    Private Sub Auft_anz_Sort(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Auft_anz.ColumnHeaderMouseClick

        oldcolumn = Auft_anz.SortedColumn()
        If Auft_anz.SortOrder = SortOrder.Ascending Then
            SortMode = ComponentModel.ListSortDirection.Ascending
        Else
            SortMode = ComponentModel.ListSortDirection.Descending
        End If
        Auft_anz.Sort(oldcolumn, SortMode)

    End Sub

    Private Sub Auft_anz_lostfocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Auft_anz.LostFocus
        POD.Visible = False
    End Sub

    Private Sub Auft_anz_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Auft_anz.Click
        POD.Visible = False
    End Sub

    Public WithEvents SendAnzeigen As New ToolStripMenuItem

    Public WithEvents SendLoeschen As New ToolStripMenuItem

    Public WithEvents SendZurueck As New ToolStripMenuItem
    Public WithEvents PodWeb As New ToolStripMenuItem


    Private Sub PodWeb_Click(sender As Object, e As EventArgs) Handles PodWeb.Click
        ' The shipment number comes from column 1 of the current row. xdg-open passes the URL to
        ' the desktop's default handler.
        Dim path As String = "http://www.pelvario.de/tracktrace.php?SendNr=" + Auft_anz.Item(1, Auft_anz.CurrentCell.RowIndex).Value
        System.Diagnostics.Process.Start("xdg-open", path)

    End Sub

    Private Sub SendAnz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendAnzeigen.Click
        AnzAlt()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    ''' <summary>
    ''' Acts only when exactly one row is selected. It reopens StartMenu.AuftTab on the order whose
    ''' MEXNr matches that row; single quotes are doubled so the number stays inside the SQL
    ''' literal.
    ''' </summary>
    Private Sub AnzAlt()
        Dim AuftAlt As String
        If Not (Auft_anz.Rows.Count = 0) Then
            If Auft_anz.SelectedRows.Count = 1 Then
                AuftAlt = Auft_anz.Item(1, Auft_anz.CurrentCell.RowIndex).Value
                With StartMenu
                    ' The recordset is closed first because Open cannot be called on one that is
                    ' already open.
                    If .AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then
                        .AuftTab.Close()
                    End If
                    .AuftTab.Open("Select * from Auftrag where MEXNr='" & Replace(AuftAlt, "'", "''") & "'", , -1, -1)
                    If Not .AuftTab.EOF Then
                        .aend = True
                        ' aend_alt is only ever set to True here and never cleared, so it keeps
                        ' any earlier value when SendKz is false.
                        If .AuftTab.Fields("SendKz").Value = True Then
                            .aend_alt = True
                        End If
                        .Eingabe_Sperren()
                        .Einlesen()
                        .Navi.Visible = False
                        .Loeschen.Enabled = False
                    End If
                End With
            End If
        End If
    End Sub
    Private Sub Sendzurück_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendZurueck.Click
        zurueck2_Click(sender, e)
    End Sub
    Private Sub SendLoesch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SendLoeschen.Click

        Dim ich As Integer
        Dim geloescht As Integer
        Dim mehr As Integer
        mehr = Auft_anz.SelectedRows.Count()
        ' With no selection mehr is 0, so the array gets upper bound -1 and is empty.
        Dim zeilen(mehr - 1) As Integer
        ich = MsgBox("Auftrag wirklich löschen ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If ich = MsgBoxResult.Yes Then 'Löschabfrage abbrechen oder starten

            If mehr > 0 Then
                For geloescht = 0 To mehr - 1
                    zeilen(geloescht) = -1
                Next
                For ich = 0 To mehr - 1
                    zeilen(ich) = Auft_anz.SelectedRows(ich).Index

                Next
                ' Indexes are removed from highest to lowest so each removal leaves the remaining
                ' positions valid. For selected rows 2, 5 and 3, the order becomes 5, 3, 2;
                ' removing 2 first would shift rows 3 and 5 down to 2 and 4.
                Array.Sort(zeilen)
                Array.Reverse(zeilen)
                For ich = 0 To mehr - 1
                    AuftragBindingSource.RemoveAt(zeilen(ich))


                Next
                AuftragBindingSource.EndEdit()
                Try


                    ' Writes the removed rows to the database as deletes. On any exception the
                    ' error is shown and the rows not yet deleted are restored.
                    AuftragTableAdapter.Update(Db_auf_off.Auftrag)



                Catch ex As Exception


                    Db_auf_off.Auftrag.RejectChanges()
                    MsgBox("Fehler beim Löschen: " & ex.Message)
                End Try
                ' Count is refreshed after the update, so it also reflects rows put back by
                ' RejectChanges.
                ZaeSend.Text = Format(Me.Auft_anz.Rows.Count, "######")
            End If
        End If
    End Sub
    Private Sub such1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles such1.LostFocus
        such1.BackColor = Color.White
    End Sub
    Private Sub such1_Focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles such1.GotFocus
        such1.BackColor = Color.Yellow
    End Sub
    Private Sub such1_such(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles such1.TextChanged
        Suche_Click()
    End Sub
    Private Sub such3_Focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles such3.GotFocus
        such3.BackColor = Color.Yellow
    End Sub

    Private Sub Such3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles such3.SelectedIndexChanged
        If such3.Focused Then
            Suche_Click()
        End If
    End Sub
    Private Sub such3_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles such3.LostFocus
        such3.BackColor = Color.White
    End Sub
    Private Sub Suche_Click()
        ' Upper bound suffix. Text plus thirty z's sorts after most values that begin with the
        ' text, giving a prefix match. For example, "AB" keeps "AB123", because "AB123" lies
        ' between "AB" and "ABzzz…". An empty text keeps every value from "" up to thirty z's.
        Dim ende As String = "zzzzzzzzzzzzzzzzzzzzzzzzzzzzzz"
        Dim siz As Integer
        Dim feld As String
        Dim sucheab As String
        Dim sucheauf As String
        'sucht
        such1.Focus()
        such3.Focus()
        sucheab = such1.Text
        sucheauf = such1.Text + ende
        ' Index -1 (nothing chosen) and any index above 3 both search MEXNr.
        siz = Feld_Name.SelectedIndex
        Select Case siz
            Case -1
                feld = "MEXNr"
            Case 0
                feld = "MEXNr"
            Case 1
                feld = "Ref1"
            Case 2
                feld = "EName"
            Case 3
                feld = "EOrt"
            Case Else
                feld = "MEXNr"

        End Select
        ' DataColumn expression syntax: string values go in single quotes with quotes doubled, and
        ' dates go between # in month/day/year order regardless of culture. Only rows with Sendkz
        ' true are ever shown.
        Me.AuftragBindingSource.Filter = feld & ">='" & Replace(sucheab, "'", "''") & "' and " & feld & "<='" &
                                        Replace(sucheauf, "'", "''") & "' and AuftDat>=#" & Format(tsuchvon, "MM\/dd\/yyyy") & "# and " &
                                        "AuftDat<=#" & Format(tsuchbis, "MM\/dd\/yyyy") & "# and Sendkz=true"
        ZaeSend.Text = Format(Me.Auft_anz.Rows.Count, "######")
    End Sub

    Private Sub Tzrueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tzrueck.Click

        ' When all dates are shown, the step starts from today, so the first click shows
        ' yesterday. Otherwise it moves from the current start day and shrinks the window to that
        ' single day.
        If TermAnz.Text = "Alle" Then
            tsuchvon = DateTime.Today
        End If
        tsuchvon = tsuchvon.AddDays(-1)
        tsuchbis = tsuchvon
        TermAnz.Text = CStr(tsuchvon)
        Suche_Click()

    End Sub

    Private Sub TVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TVor.Click
        If TermAnz.Text = "Alle" Then
            tsuchvon = DateTime.Today
        End If
        tsuchvon = tsuchvon.AddDays(1)
        tsuchbis = tsuchvon
        TermAnz.Text = CStr(tsuchvon)
        Suche_Click()
    End Sub

    Private Sub THeute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles THeute.Click
        tsuchvon = DateTime.Today
        tsuchbis = DateTime.Today
        TermAnz.Text = "Heute"
        Suche_Click()
    End Sub

    Private Sub TMoRue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMoRue.Click

        ' From "Alle" or a single day, the window jumps to the current month. Otherwise it steps
        ' back from the first of the month that holds tsuchvon.
        If TermAnz.Text = "Alle" Or tsuchvon = tsuchbis Then
            tsuchvon = "01." & Format(DateTime.Today.Month, "00") & "." & Format(DateTime.Today.Year, "0000")
        Else
            tsuchvon = New Date(tsuchvon.Year, tsuchvon.Month, 1).AddMonths(-1)
        End If
        ' The end is one day before the first of the next month. A start on the 1st of month M
        ' gives an end on the last day of month M, whatever its length.
        tsuchbis = tsuchvon.AddMonths(1)
        tsuchbis = tsuchbis.AddDays(-1)
        TermAnz.Text = Format(tsuchbis, "MMM yyyy")
        Suche_Click()

    End Sub

    Private Sub TMoVor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TMoVor.Click
        ' Same rule as TMoRue_Click, stepping forward one month.
        If TermAnz.Text = "Alle" Or tsuchvon = tsuchbis Then
            tsuchvon = "01." & Format(DateTime.Today.Month, "00") & "." & Format(DateTime.Today.Year, "0000")
        Else
            tsuchvon = New Date(tsuchvon.Year, tsuchvon.Month, 1).AddMonths(1)
        End If
        tsuchbis = tsuchvon.AddMonths(1)
        tsuchbis = tsuchbis.AddDays(-1)
        TermAnz.Text = Format(tsuchbis, "MMM yyyy")
        Suche_Click()

    End Sub

    Public Sub TAlle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TAlle.Click

        ' These bounds wide enough to count as "all" are again converted from strings by the
        ' current culture.
        tsuchvon = "01.01.2000"
        tsuchbis = "31.12.2999"
        TermAnz.Text = "Alle"
        Suche_Click()

    End Sub

    Private Sub KalSuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KalSuch.Click
        Kalender.Visible = True
    End Sub

    Private Sub Kalender_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles Kalender.DateSelected
        tsuchvon = Kalender.SelectionRange.Start
        tsuchbis = Kalender.SelectionRange.End
        TermAnz.Text = CStr(tsuchvon)
        ' A range of several days has no single date to show, so the label reads "frei".
        If Not tsuchvon = tsuchbis Then
            TermAnz.Text = "frei"
        End If

        Suche_Click()
        Kalender.Visible = False
    End Sub

End Class
