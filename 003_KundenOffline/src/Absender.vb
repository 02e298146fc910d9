''' <summary>
''' Lets the user search, add, change and delete sender addresses in the AAdressen table, and keeps
''' the main form's sender list in step with them. Asuchfeld is the hub: the search box, the field
''' chooser, loading and changing all call it to filter the binding source to a prefix range on one
''' column and sort the grid by that column. The buttons and the grid's context menu share the same
''' handlers. New and changed entries go through the AAdrNeu dialog, with Abs_sch marking which case
''' applies, while deletion writes back through the table adapter directly. After deleting or on
''' leaving, KorrAbs rebuilds StartMenu's Absend list and its KundNr/KundName arrays from the grid's
''' current rows.
''' </summary>
Public Class Absender
    ''' <summary>
    ''' Set True by AAend_Click (change an existing row) and False by aNeu_Click (new row) just
    ''' before AAdrNeu is shown.
    ''' </summary>
    Public Abs_sch As Boolean
    Public Abs_neu As Boolean
    ''' <summary>
    ''' Holds what the last AAdrNeu.ShowDialog returned.
    ''' </summary>
    Public result As DialogResult

    ' Mono's ShowDialog leaves a form disabled that was shown and hidden before
    Private Sub Absender_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' BeginInvoke queues the enabling so it runs after the current event has been handled.
        If Visible Then BeginInvoke(Sub() Enabled = True)
    End Sub

    Private Sub Absender_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ASWert.Text = ""
        ASFeld.SelectedIndex = 0
        Abs_neu = False
        Me.AAdressenTableAdapter.Fill(Me.Db_auf_off.AAdressen)
        Asuchfeld()
        ' Column 0 stays hidden; Asuchfeld keeps the current cell off it by clamping the column to
        ' 1 or more.
        Me.AAdr_Anz.Columns(0).Visible = False

    End Sub
    Private Sub AAdr_Anz_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles AAdr_Anz.CellMouseDown
        If e.Button = MouseButtons.Right And e.RowIndex >= 0 Then 'Rechte Maustaste und Position nicht in Titelzeile
            ' Moves the binding source's current row to the clicked row before the context menu
            ' opens; the header row (index -1) is ignored.
            Me.AAdressenBindingSource.Position = e.RowIndex ' Zeile in das BindingSource einstellen
        End If
    End Sub


    Dim htext As String = "zzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzzz"
    Public strip As ContextMenuStrip
    Private Sub AAdr_anz_Context(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles AAdr_Anz.CellContextMenuStripNeeded
        ' Built once and reused for every cell; its items are the WithEvents fields below, whose
        ' Click handlers forward to the same handlers as the form's buttons.
        If strip Is Nothing Then
            strip = New ContextMenuStrip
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

    Public WithEvents NeuAdr As New ToolStripMenuItem
    Private Sub NeuAdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NeuAdr.Click
        Me.aNeu_Click(sender, e)
    End Sub
    Public WithEvents AendAdr As New ToolStripMenuItem
    Private Sub AendAdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AendAdr.Click
        Me.AAend_Click(sender, e)

    End Sub
    Public WithEvents LoeAdr As New ToolStripMenuItem
    Private Sub LoeAdr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LoeAdr.Click
        Me.ALoesch_Click(sender, e)
    End Sub
    Public WithEvents Zurueck As New ToolStripMenuItem
    Private Sub zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zurueck.Click
        Me.Azurueck_Click(sender, e)
    End Sub

    Sub ASWert_Focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASWert.GotFocus
        ASWert.BackColor = Color.Yellow
    End Sub
    Sub ASWert_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ASWert.LostFocus
        ASWert.BackColor = Color.White
    End Sub
    Private Sub ASWert_TextChanged(sender As Object, e As EventArgs) Handles ASWert.TextChanged
        Asuchfeld()
    End Sub
    Public Sub ASFeld_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ASFeld.SelectedIndexChanged
        ' Acts only when the user changed the choice in the focused combo, so programmatic changes
        ' such as those in AAdr_Anz_CellContentClick don't refilter. Clearing the text fires
        ' TextChanged, which filters already; the direct call still filters when the text was
        ' empty.
        If ASFeld.Focused = True Then
            Me.AAdr_Anz.Focus()
            Me.ASWert.Text = ""
            Asuchfeld()
        End If

    End Sub
    Sub Asuchfeld()
        Dim sfeld As String

        Dim chosen() As Integer = {1, 2, 4, 5, 9, 10}
        Dim Kab(5) As String
        Dim Kat(5) As String
        Dim minnr As Integer
        Dim minzl As Integer

        Dim ltext As String
        Dim wert As String


        ' Single quotes are doubled so the text can sit inside the filter's quoted literals, e.g.
        ' O'Neil becomes O''Neil.
        wert = ASWert.Text.Replace("'", "''")
        ltext = ASWert.Text.Replace("'", "''") + StrDup(10, "z")
        ' Maps the chooser's index to a column; -1 (nothing chosen) and any unknown index fall
        ' back to KdNr.
        Select Case ASFeld.SelectedIndex
            Case -1, 0
                sfeld = "KdNr"
            Case 1
                sfeld = "Name1"
            Case 2
                sfeld = "Ansprech"
            Case 3
                sfeld = "Strasse"
            Case 4
                sfeld = "PLZ"
            Case 5
                sfeld = "Ort"

            Case Else
                sfeld = "KdNr"

        End Select
        ' Remembers the current cell so the cursor stays on the same column and, where it still
        ' exists, row after refiltering.
        minnr = Me.AAdr_Anz.CurrentCellAddress.X
        If minnr < 1 Then minnr = 1
        minzl = Me.AAdr_Anz.CurrentCellAddress.Y
        If minzl < 0 Then minzl = 0

        ' Prefix range: Ort with text "Ber" gives Ort>='Ber' and Ort<='Berzzzzzzzzzz', keeping
        ' Berlin and dropping Bonn.
        Me.AAdressenBindingSource.Filter = sfeld & ">='" & wert & "' and " & sfeld & "<='" & ltext & "'"
        Me.AAdressenBindingSource.Sort = (sfeld & " ASC")
        ' Mono's grid doesn't take the list's sort for its SortedColumn, which CellContentClick reads
        Me.AAdr_Anz.Sort(Me.AAdr_Anz.Columns(sfeld), System.ComponentModel.ListSortDirection.Ascending)

        ' After filtering the old row may lie past the end, so it falls back to row 0; with no
        ' rows no current cell is set.
        If minzl >= Me.AAdr_Anz.RowCount Then minzl = 0
        If AAdr_Anz.Rows.Count > 0 Then AAdr_Anz.CurrentCell = AAdr_Anz.Item(minnr, minzl)
        ASWert.Focus()

    End Sub


    Public Sub ALoesch_Click(sender As Object, e As EventArgs) Handles ALoesch.Click
        Dim ires As Integer
        Dim ily As Integer
        Dim ilx As Integer
        Dim el_imax As Integer
        Dim nr_Anzahl As Integer
        Dim ip() As Integer
        ' Nothing selected: nothing happens, not even the question.
        If Me.AAdr_Anz.SelectedCells.Count = 0 Then Exit Sub

        nr_Anzahl = Me.AAdr_Anz.SelectedCells.Count
        ' ReDim ip(n) gives n+1 slots; the first n are marked -1 as free.
        ReDim ip(nr_Anzahl)
        For ilx = 0 To nr_Anzahl - 1
            ip(ilx) = -1
        Next

        ires = MsgBox("Ausgewählte Adressen wirklich löschen?", vbQuestion + vbYesNo)
        If ires = vbYes Then                 'Löschung in der DB
            ' Collects each distinct row of the selected cells: a row goes into the first free
            ' slot unless a slot already holds it, and el_imax ends as the last filled slot.
            ' Example: cells in rows 4, 4 and 2 give ip = {4, 2, -1, …} and el_imax = 1.
            For ily = 0 To nr_Anzahl - 1
                For ilx = 0 To nr_Anzahl - 1
                    If ip(ilx) = -1 Then
                        ip(ilx) = Me.AAdr_Anz.SelectedCells.Item(ily).RowIndex
                        el_imax = ilx
                        Exit For
                    End If
                    If ip(ilx) = Me.AAdr_Anz.SelectedCells.Item(ily).RowIndex Then
                        Exit For
                    End If

                Next
            Next

            ' Removing from the highest index down keeps the lower indices pointing at their rows;
            ' the example removes row 4, then row 2.
            Array.Sort(ip, 0, el_imax + 1)
            For ires = el_imax To 0 Step -1
                Me.AAdressenBindingSource.RemoveAt(ip(ires))
            Next

            ' Edits are ended and the deletions written to the database before the main form's
            ' list is rebuilt from the remaining rows.
            Me.AAdressenBindingSource.EndEdit()

            Me.AAdressenTableAdapter.Update(Me.Db_auf_off.AAdressen)

            KorrAbs()
        End If

    End Sub

    Public Sub AAend_Click(sender As Object, e As EventArgs) Handles AAend.Click
        'Vorbereitung: Absender zum Bearbeiten
        If Me.AAdr_Anz.SelectedCells.Count = 0 Then Exit Sub

        Abs_sch = True
        ' The first selected cell decides the row; with several rows selected only that one is
        ' loaded into the dialog.
        AAdr_ind = Me.AAdr_Anz.SelectedCells.Item(0).RowIndex
        Dim id As Object = Me.AAdr_Anz.Item("ID", AAdr_ind).Value
        Dim i As Integer
        AAdrNeu.ANummer.Text = Me.AAdr_Anz.Item("KdNr", AAdr_ind).Value


        ' Each column is copied into its dialog field, DBNull becoming an empty text.
        If IsDBNull(Me.AAdr_Anz.Item("Name1", AAdr_ind).Value) Then

            AAdrNeu.AName.Text = ""
        Else
            AAdrNeu.AName.Text = Me.AAdr_Anz.Item("Name1", AAdr_ind).Value
        End If
        If IsDBNull(Me.AAdr_Anz.Item("Name2", AAdr_ind).Value) Then

            AAdrNeu.AName2.Text = ""
        Else
            AAdrNeu.AName2.Text = Me.AAdr_Anz.Item("Name2", AAdr_ind).Value
        End If
        If IsDBNull(Me.AAdr_Anz.Item("Ansprech", AAdr_ind).Value) Then

            AAdrNeu.AAnspr.Text = ""
        Else
            AAdrNeu.AAnspr.Text = Me.AAdr_Anz.Item("Ansprech", AAdr_ind).Value
        End If
        If IsDBNull(Me.AAdr_Anz.Item("Strasse", AAdr_ind).Value) Then

            AAdrNeu.AAdr.Text = ""
        Else
            AAdrNeu.AAdr.Text = Me.AAdr_Anz.Item("Strasse", AAdr_ind).Value
        End If
        If IsDBNull(Me.AAdr_Anz.Item("HNr", AAdr_ind).Value) Then

            AAdrNeu.ANr.Text = ""
        Else
            AAdrNeu.ANr.Text = Me.AAdr_Anz.Item("HNr", AAdr_ind).Value
        End If
        If IsDBNull(Me.AAdr_Anz.Item("LKZ", AAdr_ind).Value) Then

            AAdrNeu.ALKZ.Text = ""
        Else
            ' Shows the country description from StartMenu's LaenderKz. If no code matches, ALKZ
            ' stays empty.
            AAdrNeu.ALKZ.Text = ""
            For i = 0 To StartMenu.Db_auf_off.LaenderKz.Count - 1
                If StartMenu.Db_auf_off.LaenderKz.Item(i).LKZ = Me.AAdr_Anz.Item("LKZ", AAdr_ind).Value Then
                    AAdrNeu.ALKZ.Text = StartMenu.Db_auf_off.LaenderKz.Item(i).Bezeich
                    Exit For
                End If
            Next
        End If
        If IsDBNull(Me.AAdr_Anz.Item("PLZ", AAdr_ind).Value) Then

            AAdrNeu.APLZ.Text = ""
        Else
            AAdrNeu.APLZ.Text = Me.AAdr_Anz.Item("PLZ", AAdr_ind).Value
        End If
        If IsDBNull(Me.AAdr_Anz.Item("Ort", AAdr_ind).Value) Then

            AAdrNeu.AOrt.Text = ""
        Else
            AAdrNeu.AOrt.Text = Me.AAdr_Anz.Item("Ort", AAdr_ind).Value
        End If
        If IsDBNull(Me.AAdr_Anz.Item("Telefon", AAdr_ind).Value) Then

            AAdrNeu.ATele.Text = ""
        Else
            AAdrNeu.ATele.Text = Me.AAdr_Anz.Item("Telefon", AAdr_ind).Value
        End If
        If IsDBNull(Me.AAdr_Anz.Item("Email", AAdr_ind).Value) Then

            AAdrNeu.AEmail.Text = ""
        Else
            AAdrNeu.AEmail.Text = Me.AAdr_Anz.Item("Email", AAdr_ind).Value
        End If
        Asuchfeld()
        ' Asuchfeld may sort the list anew: the row being changed is found again by its ID
        AAdr_ind = Me.AAdressenBindingSource.Find("ID", id)

        ' The dialog opens 230 to the right of and 170 below this form's corner.
        AAdrNeu.SetDesktopLocation(Me.Location.X + 230, Me.Location.Y + 170)
        Me.ASWert.Focus()
        result = AAdrNeu.ShowDialog

    End Sub

    Public Sub aNeu_Click(sender As Object, e As EventArgs) Handles ANeu.Click

        Abs_sch = False
        Me.ASWert.Focus()
        AAdrNeu.SetDesktopLocation(Me.Location.X + 230, Me.Location.Y + 170)
        result = AAdrNeu.ShowDialog

    End Sub
    Private Sub Azurueck_Click(sender As Object, e As EventArgs) Handles AZurueck.Click
        Me.ASWert.Focus()
        Me.AAdressenTableAdapter.Fill(Me.Db_auf_off.AAdressen)
        ' the whole list, and the main form's senders in its order
        Me.ASWert.Text = ""
        AAdr_Anz.Sort(AAdr_Anz.Columns("ID"), System.ComponentModel.ListSortDirection.Ascending)
        KorrAbs()
        StartMenu.Absend.SelectedIndex = 0
        StartMenu.ANr.Text = ""
        StartMenu.AOrt.Text = ""
        ' Setting DialogResult hides a form shown with ShowDialog and returns Cancel to its
        ' caller.
        Me.DialogResult = DialogResult.Cancel
    End Sub
    Public Sub KorrAbs()
        'Absenderauswahlliste korrigieren
        Dim ireords As Integer = 0
        Dim ir1 As Integer
        Dim ir2 As Integer
        ' Absend gets one "Name1 - Ansprech" entry per grid row in grid order, while
        ' KundNr/KundName only gain each KdNr not found in them.
        StartMenu.Absend.Items.Clear()
        For ir1 = 0 To Me.AAdr_Anz.Rows.Count - 1
            ' A matching KdNr jumps to Eintragen without storing, an empty slot ends the scan
            ' there, and a full scan leaves ir2 = ireords + 1. Example: KundNr {"100", "", …} with
            ' KdNr 200: slot 0 differs and isn't empty, so ir2 = 1 and 200 is stored there.
            For ir2 = 0 To ireords
                If StartMenu.KundNr(ir2) = Me.AAdr_Anz.Item("KdNr", ir1).Value Then GoTo Eintragen
                If StartMenu.KundNr(ir2) = "" Then Exit For
            Next
            ' When the slot would be 21 the user is told and the rebuild stops, so the remaining
            ' rows get no Absend entry.
            If ir2 = 21 Then
                MsgBox("Anzahl KundenNummern > 20" & vbNewLine & "Bitte mit PELVARIO Kontakt aufnehmen")
                Exit For
            End If
            StartMenu.KundNr(ir2) = Me.AAdr_Anz.Item("KdNr", ir1).Value
            StartMenu.KundName(ir2) = Me.AAdr_Anz.Item("Name1", ir1).Value
            ireords = ir2
Eintragen:
            ' Reached for every stored or already known row, so Absend's index ir1 matches the
            ' grid row.
            StartMenu.Absend.Items.Insert(ir1, Me.AAdr_Anz.Item("Name1", ir1).Value + " - " + Me.AAdr_Anz.Item("Ansprech", ir1).Value)

        Next


    End Sub


    Private Sub AAdr_Anz_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles AAdr_Anz.CellContentClick
        Try
            ' Kept to restore the choice when the header text matches no item.
            Dim feld As Integer = Me.ASFeld.SelectedIndex
            ' Syncs ASFeld to the grid's sorted column; with no sorted column SortedColumn is
            ' Nothing, the access throws, and the Catch picks index 1 (Name1).
            Select Case Me.AAdr_Anz.SortedColumn.Name
                Case "KdNr"
                    Me.ASFeld.SelectedIndex = 0
                Case "Strasse"
                    Me.ASFeld.SelectedIndex = 3
                Case Else
                    Me.ASFeld.SelectedItem = Me.AAdr_Anz.SortedColumn.HeaderText
            End Select
            ' Mono's ComboBox drops its choice for a header not in the list ("LKZ", "Telefon"); Windows keeps it
            If Me.ASFeld.SelectedIndex = -1 Then Me.ASFeld.SelectedIndex = feld
            Me.ASWert.Focus()
        Catch ex As Exception
            Me.ASFeld.SelectedIndex = 1

        End Try
    End Sub
End Class
