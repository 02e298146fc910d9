' Imports lines of a delimited text file as new rows of the Auftrag table through a four-tab
' wizard form. On show, the target field list is read from the Auftrag recordset and a preview of
' up to 11 lines is read from file number 1. That file number stays open until one of the exit
' buttons closes it. The user maps source columns onto target fields in the Quelle and Ziel lists,
' by hand, by name match or from saved settings, or gives a target a fixed value. vorschau2_list
' then rereads the whole file into Vorschau2 with one column per mapped field, and Import_Click
' turns each Vorschau2 row into an Auftrag record with defaults, number assignment and checks. The
' separator, quote choice, column names and counters are fields shared by these steps, so every
' preview must be rebuilt after they change.
Imports ADODB
Imports ADODB.DataTypeEnum
Imports System.Runtime.InteropServices
Public Class ImportAuft
    ''' <summary>
    ''' Both recordsets are opened with a dynamic, optimistic cursor in ImportAuft_Load and closed
    ''' by every exit handler; AuftTab receives the new orders, and VersArt supplies product codes
    ''' and running numbers.
    ''' </summary>
    Dim AuftTab, VersArt As New ADODB.Recordset
    Dim ImpDatei As String
    ''' <summary>
    ''' True only while file number 1 is open and the last preview split without a field-count
    ''' error; tabcontrol1_select keeps the wizard on the first tab while it is False.
    ''' </summary>
    Dim fopen As Boolean = False
    ''' <summary>
    ''' Set by vorschau2_list when any line has the wrong field count or a number that will not
    ''' convert, so Import_Click asks before importing.
    ''' </summary>
    Dim ErrKz As Boolean
    Dim sep As Char = ";"
    ''' <summary>
    ''' Index of the last line held in satz, or -1 before anything was read; the read loop stops at
    ''' 10, so at most 11 lines are kept.
    ''' </summary>
    Dim szz As Integer = -1
    ''' <summary>
    ''' anzs is the index of the last Vorschau2 data row, so the row count is anzs + 1; anzf is the
    ''' number of source columns; anzzg counts assigned targets and gates the import tab.
    ''' </summary>
    Dim anzs, anzf, anzzg As Integer
    ''' <summary>
    ''' Index of the last target field, one less than the Auftrag column count.
    ''' </summary>
    Dim AnzZfelder As Integer
    ''' <summary>
    ''' Name of the source column last clicked in Quelle, waiting to be placed on a Ziel row;
    ''' emptied after each placement.
    ''' </summary>
    Dim feldname As String
    Dim satz(10) As String
    ''' <summary>
    ''' felder holds the column names, either from the header line or "Spalte n"; inhalt holds the
    ''' fields of the line being split; zfelder and zfeldertyp are parallel, with entry i naming
    ''' Auftrag column i and its type text.
    ''' </summary>
    Public felder(), inhalt(), zfelder(100), zfeldertyp(100) As String
    Dim DBName, DBPfad, ImpPfad As String
    Dim wt() As String = {"", "So", "Mo", "Di", "Mi", "Do", "Fr", "Sa"}
    ''' <summary>
    ''' Chosen in ImportAuft_Load from the LabelDr setting and passed on to
    ''' StartMenu.Dru_Versschein.
    ''' </summary>
    Dim print1 As String
    Dim expl1 As Integer
    ''' <summary>
    ''' Holds the fourth tab page while it is removed in automatic mode, so the exit handlers can
    ''' add it back.
    ''' </summary>
    Dim Tab3 As TabPage
    ''' <summary>
    ''' Passing -1 for both sizes asks Windows to trim the process working set as far as it can.
    ''' </summary>
    Private Declare Function SetProcessWorkingSetSize Lib _
 "kernel32.dll" (ByVal hProcess As IntPtr _
  , ByVal dwMinimumWorkingSetSize As Integer _
 , ByVal dwMaximumWorkingSetSize As Integer) _
   As Integer

    ''' <summary>
    ''' Returns the Win32 result, which is nonzero on success.
    ''' </summary>
    Public Function SaveMemory() As Integer
        Return SetProcessWorkingSetSize(Process.GetCurrentProcess.Handle, _
                                       -1, -1)
    End Function
    ''' <summary>
    ''' Runs on Shown, and the order matters: AuftTab must be open before its fields fill zfelder,
    ''' and Ziel must be filled before ImportDatOpen, because vorschau_list resets every Ziel row up
    ''' to AnzZfelder.
    ''' </summary>
    Public Sub ImportAuft_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim i As Integer
        Dim fa As Object
        DBName = My.Computer.Registry.GetValue(StartMenu.hkey, "DatenDB", Nothing)
        DBPfad = My.Computer.Registry.GetValue(StartMenu.hkey, "DatenPfad", Nothing)
        TabControl1.SelectedIndex = 0
        AuftTab.ActiveConnection = StartMenu.conDb
        AuftTab.CursorType = CursorTypeEnum.adOpenDynamic
        AuftTab.LockType = LockTypeEnum.adLockOptimistic
        AuftTab.Open("Select * from Auftrag")
        VersArt.ActiveConnection = StartMenu.conDb
        VersArt.CursorType = CursorTypeEnum.adOpenDynamic
        VersArt.LockType = LockTypeEnum.adLockOptimistic
        VersArt.Open("Select * from VersArt")
        anzzg = 0
        anzf = 0
        ' Clears all 101 slots so names left from an earlier showing do not survive past the
        ' current field count.
        For i = 0 To 100
            zfelder(i) = ""
            zfeldertyp(i) = ""
        Next
        i = 0
        If My.Settings.LabelDr = False Then
            print1 = StartMenu.print1
        Else
            print1 = StartMenu.print3
        End If
        ' i counts the fields in table order, so the table may have at most 101 columns, the size
        ' of the two arrays.
        For Each fa In AuftTab.Fields
            zfelder(i) = fa.Name
            ' Any other type leaves the type text empty.
            Select Case AuftTab.Fields(fa.name).Type
                Case adBoolean
                    zfeldertyp(i) = "J/N"
                Case adDouble, adInteger, adDecimal, adNumeric
                    zfeldertyp(i) = "Zahl"
                Case adDate
                    zfeldertyp(i) = "Datum"
                Case adVarChar
                    zfeldertyp(i) = "Text"
            End Select
            i = i + 1
        Next
        Ziel.Clear()
        ' For example, 25 columns leave i at 25 and AnzZfelder at 24, the last valid index.
        AnzZfelder = i - 1
        ' In automatic mode the wizard only edits the saved mapping: the file is always deleted
        ' after import, the load and save buttons are hidden, the import tab is taken out, and
        ' Weiter3 ends the dialog.
        If StartMenu.ImpAuto = False Then
            ImportDatei.Text = My.Settings.ImpDatei
            ImpLoesch.Checked = My.Settings.ImpLoesch
        Else
            ImportDatei.Text = My.Settings.ImpDateiAuto
            ImpLoesch.Checked = True
            FeldLad.Visible = False
            FeldSpei.Visible = False
            Tab3 = TabControl1.TabPages(3)
            TabControl1.TabPages.RemoveAt(3)
            Weiter3.Text = "Beenden"
        End If


        With Ziel
            .Columns.Clear()
            .Columns.Add("Feld", 100, HorizontalAlignment.Left)
            .Columns.Add("zugeordnet", 100, HorizontalAlignment.Left)
            .Columns.Add("Typ", 70, HorizontalAlignment.Left)
            .Columns.Add("QIndex", 30, HorizontalAlignment.Center)
            Dim it As ListViewItem
            For i = 0 To AnzZfelder
                it = .Items.Add(zfelder(i).ToString)
                ' These four rows are marked "gesperrt", and every handler checks for that text,
                ' so they can never take a mapping or fixed value. Import_Click sets MEXNr,
                ' AuftDat and VProd itself.
                If zfelder(i).ToString = "MEXNr" Or zfelder(i).ToString = "SendKZ" Or zfelder(i).ToString = "AuftDat" Or zfelder(i).ToString = "VProd" Then _
                it.SubItems.Add("gesperrt") Else it.SubItems.Add("")
                it.SubItems.Add(zfeldertyp(i).ToString)
                ' A QIndex of -1 marks a target with no source column.
                it.SubItems.Add(-1)
            Next
        End With
        Ziel.LabelEdit = False
        ' False makes a failed open silent and clears the remembered path instead of showing a
        ' message.
        ImportDatOpen(False)
    End Sub

    Private Sub SuchDat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SuchDat.Click
        Dim ofd As OpenFileDialog
        Try
            ' File number 1 may still be open from an earlier preview, and FileOpen cannot reuse a
            ' number that is in use.
            FileClose(1)
        Catch ex As Exception
        End Try
        ofd = New OpenFileDialog()
        ofd.Filter = "Import-Datei (*.CSV)|*.CSV"
        ofd.ShowDialog()
        ' The dialog returns an empty file name when it is cancelled.
        If ofd.FileName = "" Then
            ImportDatei.Text = ""
            fopen = False
        Else
            ImportDatei.Text = ofd.FileName.ToString
            ImportDatOpen(True)
        End If
        ' The path is remembered under a separate key for manual and for automatic mode.
        If StartMenu.ImpAuto = False Then
            My.Settings.ImpDatei = ImportDatei.Text
        Else
            My.Settings.ImpDateiAuto = ImportDatei.Text
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' sch = True reports a read failure in a message box; sch = False forgets the path quietly. On
    ''' success the file stays open for vorschau2_list, which rewinds it.
    ''' </summary>
    Private Sub ImportDatOpen(ByVal sch As Boolean)
        If ImportDatei.Text = "" Then
            fopen = False
            Exit Sub
        End If
        Try
            FileOpen(1, ImportDatei.Text, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            szz = -1
            fopen = True
            ' For example, a 5-line file ends with szz = 4, and a long file stops after 11 lines
            ' with szz = 10.
            While Not EOF(1) And szz <= 9
                satz(szz + 1) = LineInput(1)
                szz = szz + 1
            End While
            vorschau_list(True)
        Catch ex As Exception
            fopen = False
            If sch = False Then
                ImportDatei.Text = ""
                If StartMenu.ImpAuto = False Then
                    My.Settings.ImpDatei = ""
                Else
                    My.Settings.ImpDateiAuto = ""
                End If
                Exit Sub
            End If
            MsgBox("Lesefehler Datei '" & ImportDatei.Text)
        End Try
    End Sub

    ''' <summary>
    ''' Every tab change passes through here, so the later tabs are rebuilt from the current state
    ''' each time they are entered.
    ''' </summary>
    Private Sub tabcontrol1_select(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If fopen = False Then
            TabControl1.SelectedIndex = 0
            Exit Sub
        End If
        Select Case TabControl1.SelectedIndex
            Case 0
            Case 1
                If fopen Then
                End If
            Case 2
                ' In automatic mode the saved mapping is applied each time the mapping tab opens.
                If StartMenu.ImpAuto = True Then FeldLad_Click(sender, e)
                If anzf > 0 Then
                    QBox.Enabled = True
                    ZBox.Enabled = True
                    ZuoBox.Enabled = True
                    Weiter3.Enabled = True
                    Feldzuo()
                Else
                    QBox.Enabled = False
                    ZBox.Enabled = False
                    ZuoBox.Enabled = False
                    Weiter3.Enabled = False
                End If
            Case 3
                ' Vorschau2 is rebuilt from the whole file only when at least one target is
                ' assigned; otherwise the import button stays disabled.
                If anzzg > 0 Then
                    Import.Enabled = True
                    vorschau2_list()
                Else
                    Import.Enabled = False
                End If

        End Select
        TabControl1.Refresh()
    End Sub

    ''' <summary>
    ''' Splits the preview lines into Vorschau and, with sch = True, rebuilds Quelle and clears
    ''' every Ziel mapping except the locked rows. A separator inside quotes is first swapped for
    ''' Chr(5) so Split keeps it inside its field, and it is put back afterwards.
    ''' </summary>
    Private Sub vorschau_list(ByVal sch As Boolean)
        Dim v, i, ix, ia As Integer
        Dim mtf As Boolean
        Dim kennz As String
        For v = 0 To Vorschau.Columns.Count - 1
            Vorschau.Columns.RemoveAt(0)
        Next
        kennz = ""
        If Doppelt.Checked = True Then kennz = Chr(34)
        If Einfach.Checked = True Then kennz = Chr(39)
        ' A quote opens a quoted field and closes it only when the separator or the line end
        ' follows. With ";" and double quotes, "a;b";c masks the ";" at position 2 and keeps the
        ' one at position 5, so the line splits into a;b and c.
        For i = 0 To szz
            If kennz <> "" Then
                mtf = False
                For ix = 0 To satz(i).Length - 1
                    If satz(i).Substring(ix, 1) = kennz Then
                        If mtf = False Then
                            mtf = True
                        ElseIf ix < satz(i).Length - 1 Then
                            If satz(i).Substring(ix + 1, 1) = sep Then mtf = False
                        Else
                            mtf = False
                        End If

                    End If
                    If satz(i).ToString.Substring(ix, 1) = sep Then
                        If mtf = True Then
                            satz(i) = satz(i).Remove(ix, 1)
                            satz(i) = satz(i).Insert(ix, Chr(5))
                        End If
                    End If
                Next
            End If
        Next
        ' The first line always sets the column count, even when it is data and its texts are
        ' replaced below.
        felder = satz(0).Split(sep)
        If mFeldName.Checked = True Then
            ia = 1
            For v = 0 To felder.Length - 1
                If Doppelt.Checked Then felder(v) = felder(v).Replace(Chr(34), "")
                If Einfach.Checked Then felder(v) = felder(v).Replace("'", "")
            Next
        Else
            ia = 0
            ' Without a header line, the columns are named "Spalte 1", "Spalte 2" and so on,
            ' numbered from 1. The count comes from the fields of the first line.
            For v = 0 To felder.Length - 1 'feldnamen vergeben
                If Doppelt.Checked Then felder(v) = felder(v).Replace(Chr(34), "")
                If Einfach.Checked Then felder(v) = felder(v).Replace("'", "")
                felder(v) = "Spalte " & Format((v + 1), "#0")
            Next
        End If
        For v = 0 To felder.Length - 1
            Vorschau.Columns.Add("Column" & Format(v, "00"), felder(v).ToString)
        Next
        ' With a header line (ia = 1) and szz = 10, the loop shows satz(1) to satz(10).
        Vorschau.Rows.Add(szz - ia + 1)
        For i = 0 To szz - 1
            inhalt = satz(i + ia).Split(sep)
            ' Every preview line must have the header's field count; the message gives the 1-based
            ' line number, and fopen = False locks the later tabs.
            If inhalt.Length <> felder.Length Then
                MsgBox("Fehler Anzahl Felder in Zeile: " & Format((i + ia + 1), "###0") & vbCrLf & "Import nicht möglich.")
                fopen = False
                Exit Sub
            End If
            For v = 0 To inhalt.Length - 1
                If Doppelt.Checked Then inhalt(v) = inhalt(v).Replace(Chr(34), "")
                If Einfach.Checked Then inhalt(v) = inhalt(v).Replace("'", "")
                inhalt(v) = inhalt(v).Replace(Chr(5), sep)
                Try
                    ' A failure writing a cell is ignored so the rest of the preview still fills.
                    Vorschau.Item(v, i).Value = inhalt(v).ToString
                Catch ex As Exception
                End Try

            Next
        Next
        anzf = felder.Length
        If fopen Then
            If sch Then
                With Quelle
                    .Columns.Clear()
                    .Columns.Add("Erl.", 30, HorizontalAlignment.Center)
                    .Columns.Add("Feld", 120, HorizontalAlignment.Left)
                    .Columns.Add("Wert", 120, HorizontalAlignment.Left)
                    .Items.Clear()
                    Dim it As ListViewItem
                    For v = 0 To anzf - 1
                        it = .Items.Add("")
                        it.SubItems.Add(felder(v).ToString)
                        ' The Wert column shows the values of the last previewed line, which is
                        ' still in inhalt after the loop.
                        If v <= inhalt.Length - 1 Then it.SubItems.Add(inhalt(v).ToString)

                    Next
                End With
                ' Locked rows keep their "gesperrt" text; every other row loses its source name
                ' and QIndex.
                For v = 0 To AnzZfelder
                    If Ziel.Items.Item(v).SubItems(1).Text <> "gesperrt" Then Ziel.Items.Item(v).SubItems(1).Text = ""
                    Ziel.Items.Item(v).SubItems(3).Text = -1
                Next
            Else
                For v = 0 To anzf - 1
                    Quelle.Items.Item(v).SubItems(1).Text = felder(v).ToString
                Next
                For v = 0 To AnzZfelder
                    ix = Ziel.Items.Item(v).SubItems(3).Text
                    If ix > 0 Then Ziel.Items.Item(v).SubItems(1).Text = Quelle.Items.Item(ix).SubItems(1).Text
                Next
            End If
        End If
        ' Puts the masked separators back so a rerun with another separator or quote choice starts
        ' from the file's own text.
        For i = 0 To szz
            satz(i) = satz(i).Replace(Chr(5), sep)
        Next
    End Sub

    Private Sub weiter1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles weiter1.Click
        If fopen = True Then TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' Shared cancel handler for three tabs: closes the file and both recordsets, and in automatic
    ''' mode puts back the removed import tab before the dialog ends.
    ''' </summary>
    Private Sub abbruch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abbruch1.Click, _
        Abbruch3.Click, abbruch2.Click
        Try
            FileClose(1)
        Catch ex As Exception
        End Try
        AuftTab.Close()
        VersArt.Close()
        If StartMenu.ImpAuto Then TabControl1.TabPages.Add(Tab3)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub zurueck2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zurueck2.Click
        TabControl1.SelectedIndex = 0
    End Sub

    Private Sub weiter2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles weiter2.Click
        TabControl1.SelectedIndex = 2
    End Sub

    Private Sub Zurueck3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zurueck3.Click
        TabControl1.SelectedIndex = 1
    End Sub

    ''' <summary>
    ''' In automatic mode this button saves the mapping and ends the dialog without importing.
    ''' </summary>
    Private Sub Weiter3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Weiter3.Click
        If StartMenu.ImpAuto = False Then
            TabControl1.SelectedIndex = 3
        Else
            FeldSpei_Click(sender, e)
            TabControl1.TabPages.Add(Tab3)
            If fopen Then FileClose(1)
            AuftTab.Close()
            VersArt.Close()
            Me.DialogResult = Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub Zurueck4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Zurueck4.Click
        TabControl1.SelectedIndex = 2
    End Sub

    ''' <summary>
    ''' Writes one new Auftrag record per Vorschau2 row. Each row gets a type default first, then an
    ''' order number, then the mapped values and checks; a flagged row is saved or dropped by the
    ''' user's answer or the ImpSch setting.
    ''' </summary>
    Private Sub Import_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Import.Click
        Dim i As Integer = 0
        Dim typ, r As String
        Dim k, sa As Integer
        Dim wt As String
        Dim fehl As Boolean
        Dim fdatum As Date
        Dim n, nummer As Integer
        Dim ebmsg As Integer

        If ErrKz Then
            ebmsg = MsgBox("Datenfehler vorhanden, importieren Ja/Nein", MsgBoxStyle.Question + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel)
            If ebmsg <> MsgBoxResult.Yes Then Exit Sub
        End If
        ' One progress step per row, with anzs + 1 rows in total.
        PBar1.Visible = True
        PBar1.Minimum = 0
        PBar1.Maximum = anzs + 1
        PBar1.Value = 0
        PBar1.Step = 1
        Label5.Text = "1"
        Label6.Text = Format((anzs + 1), "##0")
        n = 0
        ' n starts as the number of existing orders, found by walking the recordset, and then
        ' grows by one per imported row. With 42 existing orders the first row gets "Gener00043"
        ' if it needs a generated number.
        If AuftTab.RecordCount > 0 Then
            Try
                AuftTab.MoveFirst()
            Catch ex As Exception
            End Try
            Do Until AuftTab.EOF
                AuftTab.MoveNext()
                n += 1
            Loop
        End If
        For sa = 0 To anzs
            AuftTab.AddNew()
            AuftTab.Fields("AuftDat").Value = Date.Today
            n += 1
            ' Every typed field starts with a default so no column is left null: False, 0, today
            ' for AuftDat, a fixed date for other dates, and an empty text. Other column types are
            ' left untouched.
            For k = 0 To AnzZfelder
                typ = zfeldertyp(k)
                r = zfeldertyp(k)
                Select Case r
                    Case "J/N"
                        AuftTab.Fields(zfelder(k)).Value = False
                    Case "Zahl"
                        AuftTab.Fields(zfelder(k)).Value = 0
                    Case "Datum"
                        If zfelder(k) = "AuftDat" Then
                            AuftTab.Fields(zfelder(k)).Value = Date.Today
                        Else
                            AuftTab.Fields(zfelder(k)).Value = "01.01.2000 00:00"
                        End If
                    Case "Text"
                        AuftTab.Fields(zfelder(k)).Value = ""
                End Select
            Next
            AuftTab.Fields("VProd").Value = "10000001"
            Dim bt As Integer
            Dim vart As Boolean
            vart = False
            ' Numbers can come from VersArt only when a VArt column is mapped.
            For bt = 0 To Vorschau2.Columns.Count - 1 'prüft ob Versandart im Datensatz übergeben wird
                If Vorschau2.Columns(bt).HeaderText = "VArt" Then
                    vart = True
                    Exit For
                End If
            Next
            If GenANR.Checked = False Or vart = False Then
                AuftTab.Fields("MEXNr").Value = "Gener" & Format(n, "00000")
            Else
                ' Finds the VersArt row whose Bez equals the row's VArt value. MEXNr takes
                ' Nr_frei, and Nr_frei moves on by keeping its first 8 characters and adding one
                ' to the counter after them. For example, a counter of 0041 is used as is and the
                ' stored value becomes ...0042. Without a matching row the number is generated.
                VersArt.MoveFirst()
                Do Until VersArt.EOF = True
                    If Vorschau2.Item("VArt", sa).Value = VersArt.Fields("Bez").Value Then
                        AuftTab.Fields("VProd").Value = VersArt.Fields("VKProd").Value
                        If Not TypeOf VersArt.Fields("Nr_frei").Value Is System.DBNull Then
                            nummer = CInt(VersArt.Fields("Nr_frei").Value.ToString.Substring(8)) + 1
                            AuftTab.Fields("MEXNr").Value = VersArt.Fields("Nr_frei").Value
                            VersArt.Fields("Nr_frei").Value = AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 8) & Format(nummer, "0000")
                            VersArt.Update()
                        Else
                            AuftTab.Fields("MEXNr").Value = "Gener" & Format(n, "00000")
                        End If
                        AuftTab.Fields("EBis").Value = CDate("23:59")
                        GoTo sprung
                    End If
                    VersArt.MoveNext()
                Loop
                AuftTab.Fields("MEXNr").Value = "Gener" & Format(n, "00000")
sprung:
            End If
            fehl = False
            ' Copies each mapped cell into the column of the same name, converted by the column
            ' type. MEXNr is skipped so the number chosen above stays, AuftDat is always today,
            ' and text longer than DefinedSize is cut, so 35 characters into a size-30 field keep
            ' the first 30.
            For k = 0 To Vorschau2.ColumnCount - 1
                wt = Vorschau2.Columns.Item(k).HeaderText
                If wt = "MEXNr" Then Continue For
                Try
                    If AuftTab.Fields(wt).Type = ADODB.DataTypeEnum.adBoolean Then
                        ' A value counts as true when it equals one of the entries in this list,
                        ' case-insensitive, so "ja", "y" or "true" all give True.
                        If Array.IndexOf("J,Y,JA,YES,WAHR,TRUE".Split(","c), Vorschau2.Item(k, sa).Value.ToString.ToUpper) <> -1 Then
                            AuftTab.Fields(wt).Value = True
                        Else
                            AuftTab.Fields(wt).Value = False
                        End If
                    Else
                        ' An empty cell becomes DBNull for every column that is not adVarChar.
                        If Vorschau2.Item(k, sa).Value = "" And AuftTab.Fields(wt).Type <> adVarChar Then
                            AuftTab.Fields(wt).Value = DBNull.Value
                        ElseIf AuftTab.Fields(wt).Type = adDecimal Then
                            AuftTab.Fields(wt).Value = CDec(Vorschau2.Item(k, sa).Value)
                        ElseIf AuftTab.Fields(wt).Type = adInteger Then
                            AuftTab.Fields(wt).Value = CInt(Vorschau2.Item(k, sa).Value)
                        ElseIf AuftTab.Fields(wt).Type = adDouble Then
                            AuftTab.Fields(wt).Value = CDbl(Vorschau2.Item(k, sa).Value)
                        ElseIf AuftTab.Fields(wt).Type = adDate Then
                            If wt = "AuftDat" Then
                                AuftTab.Fields(wt).Value = Date.Today
                            Else
                                AuftTab.Fields(wt).Value = CDate(Vorschau2.Item(k, sa).Value)
                            End If
                        Else
                            i = AuftTab.Fields(wt).DefinedSize
                            If i < Vorschau2.Item(k, sa).Value.ToString.Length Then
                                AuftTab.Fields(wt).Value = Vorschau2.Item(k, sa).Value.ToString.Substring(0, i)
                            Else
                                AuftTab.Fields(wt).Value = Vorschau2.Item(k, sa).Value
                            End If
                        End If
                    End If
                Catch ex As Exception
                    ' Any failed conversion flags the row and puts the type default into the
                    ' column instead.
                    fehl = True
                    Select Case AuftTab.Fields(wt).Type
                        Case adBoolean
                            AuftTab.Fields(wt).Value = False
                        Case adDecimal
                            AuftTab.Fields(wt).Value = CDec(0)
                        Case adDouble
                            AuftTab.Fields(wt).Value = CDbl(0)
                        Case adInteger
                            AuftTab.Fields(wt).Value = 0
                        Case adDate
                            If wt = "AuftDat" Then
                                AuftTab.Fields(wt).Value = Date.Today
                            Else
                                AuftTab.Fields(wt).Value = CDate("01.01.2000 00:00")
                            End If
                        Case adVarChar
                            AuftTab.Fields(wt).Value = ""
                    End Select
                End Try
            Next k
            Me.PBar1.PerformStep()
            ' A decimal point in Gewicht is turned into a comma before testzahl checks it, and a
            ' null weight becomes 0.
            If Not TypeOf AuftTab.Fields("Gewicht").Value Is System.DBNull Then
                AuftTab.Fields("Gewicht").Value = AuftTab.Fields("Gewicht").Value.ToString.Replace(".", ",")
                testzahl(AuftTab.Fields("Gewicht"), fehl)
            Else
                AuftTab.Fields("Gewicht").Value = 0
            End If
            If Not TypeOf AuftTab.Fields("Packstueck").Value Is System.DBNull Then
                AuftTab.Fields("Packstueck").Value = AuftTab.Fields("Packstueck").Value.ToString.Replace(".", ",")
            Else
                AuftTab.Fields("Packstueck").Value = 0
            End If
            ' Packstueck must convert to an integer above 0; otherwise it is set to 0 and the row
            ' is flagged.
            Try
                If CInt(AuftTab.Fields("Packstueck").Value) <= 0 Then
                    AuftTab.Fields("Packstueck").Value = 0
                    fehl = True
                End If
            Catch ex As Exception
                AuftTab.Fields("Packstueck").Value = 0
                fehl = True
            End Try
            If TypeOf AuftTab.Fields("AuftDat").Value Is System.DBNull Then AuftTab.Fields("AuftDat").Value = Date.Today
            If TypeOf AuftTab.Fields("Etermin").Value Is System.DBNull Then AuftTab.Fields("ETermin").Value = Date.Today
            ' A delivery date not after the order date moves to the next working day. Weekday with
            ' Sunday first gives 1 for Sunday and 7 for Saturday, so from a Friday tomorrow is a
            ' Saturday and the date becomes today + 3, a Monday; from a Saturday it becomes today
            ' + 2.
            If AuftTab.Fields("ETermin").Value <= AuftTab.Fields("AuftDat").Value Then
                fdatum = DateAdd(DateInterval.Day, 1, Date.Today)
                If Weekday(fdatum, FirstDayOfWeek.Sunday) = 1 Then
                    fdatum = DateAdd(DateInterval.Day, 2, Date.Today)
                ElseIf Weekday(fdatum, FirstDayOfWeek.Sunday) = 7 Then
                    fdatum = DateAdd(DateInterval.Day, 3, Date.Today)
                End If
                AuftTab.Fields("ETermin").Value = fdatum
            End If
            TestLeer(AuftTab.Fields("VArt"), fehl)
            testzahl(AuftTab.Fields("ENachnWert"), fehl)
            testzahl(AuftTab.Fields("EZuWert"), fehl)
            ' A weight of 0 also flags the row, including a weight defaulted above.
            If AuftTab.Fields("Gewicht").Value = 0 Then fehl = True
            TestLeer(AuftTab.Fields("EName"), fehl)
            TestLeer(AuftTab.Fields("EStrasse"), fehl)
            TestLeer(AuftTab.Fields("EHnr"), fehl)
            TestLeer(AuftTab.Fields("ELKZ"), fehl)
            TestLeer(AuftTab.Fields("EPLZ"), fehl)
            TestLeer(AuftTab.Fields("EOrt"), fehl)
            ' A flagged row turns red in Vorschau2. If its number came from VersArt, Nr_frei is
            ' set back to the number just used, nummer - 1, so the next row reuses it, and this
            ' row gets a generated number. Any answer but Yes discards the new record.
            If fehl Then
                Vorschau2.Rows.Item(sa).DefaultCellStyle.BackColor = Color.Red
                If ImpSch.Checked = False Then
                    ebmsg = MsgBox("Datenfehler erkannt, als Auftrag speichern", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "Fehler")
                Else
                    ebmsg = MsgBoxResult.Yes
                End If
                If AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) <> "Gener" Then
                    VersArt.Fields("Nr_frei").Value = AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 8) & Format(nummer - 1, "0000")
                    VersArt.Update()
                    AuftTab.Fields("MEXNr").Value = "Gener" & Format(n, "00000")
                End If
                If ebmsg <> MsgBoxResult.Yes Then
                    AuftTab.CancelUpdate()
                    Continue For
                End If
            End If
            ' Empty sender fields are filled from the Absender row chosen by
            ' StartMenu.Absend.SelectedIndex.
            If AuftTab.Fields("ANr").Value.ToString = "" Then AuftTab.Fields("ANr").Value = Absender.AAdr_Anz.Item("KdNr", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("AName").Value.ToString = "" Then AuftTab.Fields("AName").Value = Absender.AAdr_Anz.Item("Name1", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("AName2").Value.ToString = "" Then AuftTab.Fields("AName2").Value = Absender.AAdr_Anz.Item("Name2", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("AAnspr").Value.ToString = "" Then AuftTab.Fields("AAnspr").Value = Absender.AAdr_Anz.Item("Ansprech", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("AStrasse").Value.ToString = "" Then AuftTab.Fields("AStrasse").Value = Absender.AAdr_Anz.Item("Strasse", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("AHnr").Value.ToString = "" Then AuftTab.Fields("AHnr").Value = Absender.AAdr_Anz.Item("HNr", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("ALKZ").Value.ToString = "" Then AuftTab.Fields("ALKZ").Value = Absender.AAdr_Anz.Item("LKZ", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("APLZ").Value.ToString = "" Then AuftTab.Fields("APLZ").Value = Absender.AAdr_Anz.Item("PLZ", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("AOrt").Value.ToString = "" Then AuftTab.Fields("AOrt").Value = Absender.AAdr_Anz.Item("Ort", StartMenu.Absend.SelectedIndex).Value
            If AuftTab.Fields("ATelefon").Value.ToString = "" Then AuftTab.Fields("ATelefon").Value = Absender.AAdr_Anz.Item("Telefon", StartMenu.Absend.SelectedIndex).Value
            ' The shipping note is printed only for numbers taken from VersArt, and only when both
            ' print options are set.
            If Not (AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener") And DruEin.VSDruck.Checked = True And DruVor.Checked = True Then
                Call StartMenu.Dru_Versschein(AuftTab, Nothing, DruVor.Checked, My.Settings.LabelDr, print1, expl1)
            End If
            AuftTab.Update()
        Next sa
        ' The "Ende" text tells Abbruch4_Click that an import has run, and anzzg = 0 keeps the
        ' import button off when the tab is entered again.
        Abbruch4.Text = "Ende"
        anzzg = 0
        Abbruch4.Focus()
    End Sub
    '

    Private Sub blatt_leer()
        For k = 0 To 14
            For i = 0 To 50
                For l = 0 To 10
                    pz(l, k, i) = 0
                    pt(l, k, i) = ""
                    psp(l, k, i) = 0
                    pfont(l, k, i) = 9
                    pstyle(l, k, i) = FontStyle.Regular
                Next
            Next
        Next
    End Sub

    Private Sub kopf_leer()
        For j = 0 To 9
            For s = 0 To 10
                kfont(s, j) = 12
                kstyle(s, j) = FontStyle.Bold
                kt(s, j) = ""
                ksp(s, j) = 0
                kz(s, j) = 0
            Next
        Next

    End Sub

    Private Sub InLeer(ByVal namefld As String, ByRef wert As String)
        If TypeOf AuftTab.Fields(namefld).Value Is System.DBNull Then
            wert = ""
        Else
            wert = AuftTab.Fields(namefld).Value
        End If
    End Sub
    '


    Private Sub Abbruch4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abbruch4.Click
        ' The path and delete option are saved under the manual-mode keys on this exit.
        My.Settings.ImpDatei = ImportDatei.Text
        My.Settings.ImpLoesch = ImpLoesch.Checked
        My.Settings.Save()
        ' The file is deleted only after an import has run and the delete option is set; it is
        ' closed first so the delete is not blocked by the open file.
        If Abbruch4.Text = "Ende" And ImpLoesch.Checked = True Then
            If fopen = True Then
                Try
                    FileClose(1)
                    Kill(ImportDatei.Text)
                Catch ex As Exception
                End Try
            End If
        End If
        Try
            FileClose(1)
        Catch ex As Exception
        End Try
        AuftTab.Close()
        VersArt.Close()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Feldzuo()
        ' Entering the mapping tab drops any source name picked earlier.
        feldname = ""
    End Sub


    Private Sub Quelle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Quelle.Click
        Dim coll As ListView.SelectedListViewItemCollection = Quelle.SelectedItems
        ' Store which Field has been selected to move to Ziel
        For Each item As ListViewItem In coll
            feldname = item.SubItems(1).Text
        Next
    End Sub

    ''' <summary>
    ''' A click on a Ziel row places the pending source name there. Locked rows are left as they
    ''' are, and fixed-value rows return at once, keeping the pending name. If the row already had a
    ''' source, anzzg goes down, and that source loses its "@" mark in Quelle when this was its only
    ''' target. A click with no pending name simply unassigns the row.
    ''' </summary>
    Private Sub Ziel_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ziel.Click
        Dim i, cnt As Integer
        If Ziel.SelectedItems(0).SubItems(1).Text = "gesperrt" Then
            ' Do nothing
        ElseIf Ziel.SelectedItems(0).SubItems(2).Text = "Festwert" Then
            Exit Sub
        Else
            If Ziel.SelectedItems(0).SubItems(1).Text = "" Then
                ' Do nothing
            Else
                cnt = 0
                anzzg = anzzg - 1
                For i = 0 To AnzZfelder
                    ' The count includes the selected row itself, so cnt = 1 means no other target
                    ' uses this source.
                    If Ziel.Items(i).SubItems(1).Text = Ziel.SelectedItems(0).SubItems(1).Text Then
                        cnt = cnt + 1
                    End If
                Next
                If cnt = 1 Then
                    Quelle.Items(CInt(Ziel.SelectedItems(0).SubItems(3).Text)).SubItems(0).Text = ""
                End If
            End If

            Ziel.SelectedItems(0).SubItems(1).Text = feldname
            Ziel.SelectedItems(0).SubItems(3).Text = -1
            If feldname = "" Then Exit Sub
            ' QIndex stores the source column position, which vorschau2_list uses to pick the
            ' field out of each split line.
            Ziel.SelectedItems(0).SubItems(3).Text = Quelle.SelectedIndices(0).ToString
            Quelle.SelectedItems(0).SubItems(0).Text = "@"
            anzzg = anzzg + 1
        End If
        feldname = ""
    End Sub

    ''' <summary>
    ''' Runs on double-click and toggles a fixed value. The first double-click asks for the value
    ''' and writes "Festwert" in place of the type text; the next restores the type from zfeldertyp
    ''' by the row's index and clears the value.
    ''' </summary>
    Private Sub Ziel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ziel.DoubleClick
        If Ziel.SelectedItems(0).SubItems(1).Text = "gesperrt" Then
            Return
        End If
        If Ziel.SelectedItems(0).SubItems(2).Text = "Festwert" Then
            Ziel.SelectedItems(0).SubItems(1).Text = ""
            Ziel.SelectedItems(0).SubItems(2).Text = zfeldertyp(Ziel.SelectedItems(0).Index)
        Else
            Ziel.SelectedItems(0).SubItems(1).Text = InputBox("Festwert für Datenfeld eingeben")
            Ziel.SelectedItems(0).SubItems(2).Text = "Festwert"
        End If
    End Sub

    Private Sub mFeldName_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mFeldName.CheckedChanged
        ' Before any line was read there is nothing to re-split.
        If szz = -1 Then Exit Sub
        vorschau_list(True)
    End Sub

    ''' <summary>
    ''' Each separator button sets sep, turns off the custom separator box, stores the choice in the
    ''' settings and rebuilds the preview with the new split.
    ''' </summary>
    Private Sub Tab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab.Click
        sep = Chr(9)
        SepAnd.Enabled = False
        SepAnd.BackColor = Color.White
        SepAnd.Text = ""
        My.Settings.Separ = sep
        vorschau_list(True)
    End Sub

    Private Sub Semi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Semi.Click
        sep = Chr(59)
        SepAnd.Enabled = False
        SepAnd.BackColor = Color.White
        SepAnd.Text = ""
        My.Settings.Separ = sep
        vorschau_list(True)
    End Sub

    Private Sub Komma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Komma.Click
        sep = Chr(44)
        SepAnd.Enabled = False
        SepAnd.BackColor = Color.White
        SepAnd.Text = ""
        ' A comma separator forces the decimal-point option, so number fields are read with "." as
        ' the decimal mark.
        DezPunkt.Checked = True
        My.Settings.Separ = sep
        vorschau_list(True)
    End Sub

    Private Sub Leerzeichen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Leerzeichen.Click
        sep = Chr(32)
        SepAnd.Enabled = False
        SepAnd.BackColor = Color.White
        SepAnd.Text = ""
        My.Settings.Separ = sep
        vorschau_list(True)
    End Sub

    Private Sub Anderes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Anderes.Click
        ' sep stays Chr(0) until a character is typed into SepAnd.
        sep = Chr(0)
        SepAnd.Enabled = True
        SepAnd.Focus()
        SepAnd.BackColor = Color.Yellow
    End Sub

    Private Sub SepAnd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SepAnd.TextChanged
        If SepAnd.Text = "" Then Exit Sub
        ' CChar takes only the first character of the box.
        sep = CChar(SepAnd.Text)
        My.Settings.Separ = sep
        vorschau_list(True)
    End Sub

    Private Sub SepAnd_lostfocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SepAnd.LostFocus
        SepAnd.BackColor = Color.White
    End Sub

    Private Sub DezKomm_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DezKomm.CheckedChanged
        ' Keeps the decimal-point option on while the comma separator is chosen.
        If Komma.Checked = True Then DezPunkt.Checked = True
    End Sub

    ''' <summary>
    ''' Changing the quote choice changes how separators are masked, so the preview is rebuilt.
    ''' </summary>
    Private Sub Kennz_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Doppelt.Click
        vorschau_list(True)
    End Sub

    Private Sub Kennz2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Einfach.Click
        vorschau_list(True)
    End Sub

    Private Sub Kennz3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Keine.Click
        vorschau_list(True)
    End Sub

    ''' <summary>
    ''' Rereads the whole file into Vorschau2 with one column per assigned Ziel row, in Ziel order.
    ''' zc advances in that same order for rows with a QIndex of 0 or more and for fixed values, so
    ''' each value lands in its own column. Bad field counts and numbers that will not convert mark
    ''' cells red and set ErrKz.
    ''' </summary>
    Private Sub vorschau2_list()
        Dim k, zr, zc, zk As Integer
        Dim mtf As Boolean
        Dim buf As Double
        Dim kennz As String
        Dim inh As String

        For k = 0 To Vorschau2.Columns.Count - 1
            Vorschau2.Columns.RemoveAt(0)
        Next
        ErrKz = False
        kennz = ""
        If Doppelt.Checked = True Then kennz = Chr(34)
        If Einfach.Checked = True Then kennz = Chr(39)
        For i = 0 To Ziel.Items.Count - 1
            If Ziel.Items(i).SubItems(1).Text <> "gesperrt" And Ziel.Items(i).SubItems(1).Text <> "" Then
                Vorschau2.Columns.Add(zfelder(i).ToString, zfelder(i).ToString)
            End If
        Next
        ' Seek back to byte 1 rereads the file from its start, past the preview lines read
        ' earlier, and the header line is skipped when mFeldName is checked.
        Seek(1, 1)
        If mFeldName.Checked = True Then inh = LineInput(1)
        anzs = -1
        While Not EOF(1)
            inh = LineInput(1)
            mtf = False
            ' Same quote masking as in vorschau_list, applied to each line of the file.
            If Not (kennz = "") Then
                mtf = False
                For ix = 0 To inh.Length - 1
                    If inh.Substring(ix, 1) = kennz Then
                        If mtf = False Then
                            mtf = True
                        ElseIf ix < inh.Length - 1 Then
                            If inh.Substring(ix + 1, 1) = sep Then mtf = False
                        Else
                            mtf = False
                        End If
                    End If
                    If inh.ToString.Substring(ix, 1) = sep Then
                        If mtf = True Then
                            inh = inh.Remove(ix, 1)
                            inh = inh.Insert(ix, Chr(5))
                        End If
                    End If
                Next
            End If
            Vorschau2.Rows.Add(1)
            anzs = anzs + 1
            inhalt = inh.Split(sep)
            anzf = felder.Length
            ' A line with a different field count is marked but still shown; the cells it lacks
            ' are left empty, because zc has already advanced before the check on zr.
            If inhalt.Length <> anzf Then
                If anzf > inhalt.Length Then anzf = inhalt.Length
                Vorschau2.Rows.Item(anzs).DefaultCellStyle.BackColor = Color.Red
                Vorschau2.Item(0, anzs).ToolTipText = "Fehler Anzahl Felder"
                ErrKz = True
            End If
            zc = -1
            For zk = 0 To Ziel.Items.Count - 1
                zr = Ziel.Items(zk).SubItems(3).Text
                If zr >= 0 Then
                    zc = zc + 1
                    If zr >= inhalt.Length Then Continue For
                    If Doppelt.Checked Then inhalt(zr) = inhalt(zr).Replace(Chr(34), "")
                    If Einfach.Checked Then inhalt(zr) = inhalt(zr).Replace(Chr(39), "")
                    If Ziel.Items(zk).SubItems(2).Text = "Zahl" Then
                        ' With the decimal-point option, "12.5" becomes "12,5" before the CDbl
                        ' test, and that is the text shown in the cell.
                        If DezPunkt.Checked Then inhalt(zr) = inhalt(zr).Replace(".", ",")
                        Try
                            buf = CDbl(inhalt(zr))
                        Catch ex As Exception
                            Vorschau2.Item(zc, anzs).Style.BackColor = Color.Red
                            Vorschau2.Item(zc, anzs).ToolTipText = "Datenfehler"
                            ErrKz = True
                        End Try

                    End If
                    Try
                        If inhalt(zr).Length > 0 Then inhalt(zr) = inhalt(zr).Replace(Chr(5), sep)
                    Catch ex As Exception
                    End Try

                    Try
                        Vorschau2.Item(zc, anzs).Value = inhalt(zr).ToString
                    Catch ex As Exception
                        Vorschau2.Item(zc, anzs).Style.BackColor = Color.Red
                        Vorschau2.Item(zc, anzs).ToolTipText = "Datenfehler"
                        ErrKz = True
                    End Try
                ElseIf Ziel.Items(zk).SubItems(2).Text = "Festwert" Then
                    zc = zc + 1
                    Vorschau2.Item(zc, anzs).Value = Ziel.Items(zk).SubItems(1).Text
                End If
            Next
        End While
    End Sub

    ''' <summary>
    ''' Assigns every target whose name matches a source column name, ignoring case. Locked rows,
    ''' MEXNr and SendKZ end the inner loop at once and stay unassigned.
    ''' </summary>
    Private Sub AutoZuo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutoZuo.Click
        Dim i, a As Integer
        For i = 0 To AnzZfelder
            For a = 0 To felder.Length - 1
                ' Locked fields, MEXNr and SendKZ are never assigned automatically. Other names
                ' match regardless of case.
                If Ziel.Items(i).SubItems(1).Text = "gesperrt" Then Exit For
                If zfelder(i).ToUpper = "MEXNR" Then Exit For
                If zfelder(i).ToUpper = "SENDKZ" Then Exit For
                If felder(a).ToUpper = zfelder(i).ToUpper Then
                    Quelle.Items(a).SubItems(0).Text = "@"
                    Ziel.Items(i).SubItems(1).Text = felder(a)
                    Ziel.Items(i).SubItems(3).Text = Format(a, "##0")
                    anzzg = anzzg + 1
                End If
            Next a
        Next i
    End Sub

    ''' <summary>
    ''' Resets the assignment and QIndex of every Ziel row, clears all "@" marks and sets anzzg back
    ''' to 0.
    ''' </summary>
    Private Sub FeldZuDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeldZuDel.Click
        Dim i As Integer
        For i = 0 To AnzZfelder
            Ziel.Items(i).SubItems(1).Text = ""
            Ziel.Items(i).SubItems(3).Text = -1
        Next
        For i = 0 To felder.Length - 1
            Quelle.Items(i).SubItems(0).Text = ""
        Next
        anzzg = 0
    End Sub

    ''' <summary>
    ''' Saves the mapping as two parallel lists, with entry j of the source list belonging to entry
    ''' j of the target list; fixed values are saved the same way, with the value in place of a
    ''' source name. Locked rows are left out, and manual and automatic mode keep separate lists.
    ''' </summary>
    Private Sub FeldSpei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeldSpei.Click
        Dim k As Integer
        Dim q, z As String
        If StartMenu.ImpAuto = False Then
            q = "Quellname2"
            z = "Zielname2"
        Else
            q = "Quellname2Auto"
            z = "Zielname2Auto"
        End If
        My.Settings.Item(q).clear()
        My.Settings.Item(z).Clear()
        For k = 0 To AnzZfelder
            If Ziel.Items(k).SubItems(1).Text = "gesperrt" Then Continue For
            If Ziel.Items(k).SubItems(1).Text <> "" Then
                My.Settings.Item(q).Add(Ziel.Items(k).SubItems(1).Text)
                My.Settings.Item(z).Add(Ziel.Items(k).SubItems(0).Text)
            End If
        Next
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Applies the saved pairs. The target row is found by name; a source column of the saved name
    ''' becomes the mapping, and otherwise the saved text becomes a fixed value. For example, a
    ''' saved pair ("Name", "EName") maps EName to a column "Name" if the file has one, and
    ''' otherwise gives EName the fixed value "Name".
    ''' </summary>
    Private Sub FeldLad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FeldLad.Click
        Dim j, r As Integer
        Dim q, z As String
        anzzg = 0
        If StartMenu.ImpAuto = False Then
            q = "Quellname2"
            z = "Zielname2"
        Else
            q = "Quellname2Auto"
            z = "Zielname2Auto"
        End If
        For j = 0 To My.Settings.Item(q).Count - 1
            For r = 0 To AnzZfelder
                If My.Settings.Item(z)(j) = Ziel.Items(r).SubItems(0).Text Then
                    For k = 0 To felder.Length - 1
                        If Quelle.Items(k).SubItems(1).Text = My.Settings.Item(q)(j) Then
                            Ziel.Items(r).SubItems(1).Text = My.Settings.Item(q)(j)
                            Ziel.Items(r).SubItems(3).Text = Format(k, "##0")
                            Quelle.Items(k).SubItems(0).Text = "@"
                            anzzg = anzzg + 1
                            ' Jumps out of both inner loops once the pair is placed.
                            GoTo gefunden
                        End If
                    Next
                    Ziel.Items(r).SubItems(1).Text = My.Settings.Item(q)(j)
                    If My.Settings.Item(q)(j) <> "" Then Ziel.Items(r).SubItems(2).Text = "Festwert"
                    anzzg = anzzg + 1
                    Exit For
                End If
            Next
gefunden:
            Continue For
        Next
    End Sub

    Private Sub GenANR_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GenANR.CheckedChanged
        ' The print option is only offered when numbers can come from VersArt, matching the print
        ' condition in Import_Click.
        DruVor.Visible = GenANR.Checked
    End Sub

    Private Sub ImpLoesch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImpLoesch.CheckedChanged
        ' The delete choice is stored under the key of the current mode.
        If StartMenu.ImpAuto = False Then
            My.Settings.ImpLoesch = ImpLoesch.Checked
        Else
            My.Settings.ImpLoeschAuto = ImpLoesch.Checked
        End If
    End Sub

End Class
