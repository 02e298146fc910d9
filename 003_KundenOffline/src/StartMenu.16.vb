' Handlers for the start form: they open and close an input panel, start a remote-support program,
' and run an automatic shipment import driven by a timer. The import scans a folder for files that
' match a mask. Each line becomes an order record with sender data, product data and mapped
' columns; the record is checked, numbered, saved, printed and logged. SendImport and Timer1_Tick
' form a cycle: when the import ends it sets the countdown TimerZ and starts the timer. The tick
' handler counts down, stops the timer and calls SendImport again, so only one import runs at a
' time.
Imports System.Data.OleDb
Imports sftp
Imports System.Data.SqlClient
Imports ADODB

Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    Private Sub WBezUmst_Click(sender As Object, e As EventArgs) Handles WBezUmst.Click
        ' The panel is treated as modal by turning off every other input area until
        ' UmstZurueck_Click turns them back on; both handlers must list the same controls.
        ZUmst.Visible = True
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        TabControl1.Enabled = False
        Navi.Enabled = False
        UmstText1.Focus()
    End Sub


    Private Sub UmstText1_focus(sender As Object, e As EventArgs) Handles UmstText1.GotFocus
        ' The yellow background marks the field with the keyboard focus, and the LostFocus handler
        ' resets it.
        UmstText1.BackColor = Color.Yellow
    End Sub

    Private Sub UmstText1_lostfocus(sender As Object, e As EventArgs) Handles UmstText1.LostFocus
        UmstText1.BackColor = Color.White
    End Sub

    Private Sub UmstText2_focus(sender As Object, e As EventArgs) Handles UmstText2.GotFocus
        UmstText2.BackColor = Color.Yellow
    End Sub


    Private Sub UmstText2_lostfocus(sender As Object, e As EventArgs) Handles UmstText2.LostFocus
        UmstText2.BackColor = Color.White
    End Sub



    Private Sub UmstZurueck_Click(sender As Object, e As EventArgs) Handles UmstZurueck.Click
        ' Undoes WBezUmst_Click, which enabled the same six controls and showed the panel.
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        TabControl1.Enabled = True
        Navi.Enabled = True
        ZUmst.Visible = False
    End Sub

    Private Sub Fernwartung_Click(sender As Object, e As EventArgs) Handles Fernwartung.Click
        Dim teamviewerProcess As New System.Diagnostics.Process()
        Try
            ' The program is started from the application's own folder, so it must be installed
            ' next to the executable; any start failure is reported with a message only.
            teamviewerProcess.StartInfo.FileName = Application.StartupPath & "\TeamViewerQS_de-YOUR_CUSTOM_MODULE_ID.exe"
            teamviewerProcess.Start()
        Catch ex As Exception
            MsgBox("Fehler beim Start der Fernwartung mit Teamviewer")
        End Try
    End Sub

    Private Sub AutoSendungsimport_Click(sender As Object, e As EventArgs) Handles AutoSendungsimport.Click
        ' A 1000 ms interval makes each timer tick one second, so TimerZ counts seconds between
        ' import runs.
        TimeInt = 1000
        Timer1.Interval = TimeInt
        ' The first import runs at once, before the status text is set and the form is minimized;
        ' later runs come from Timer1_Tick.
        SendImport()
        Status.Text = "Automatischer Sendungsimport"
        ' GroupBox2 stays enabled while automatic import is active.
        GroupBox1.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        TabControl1.Enabled = False
        WindowState = FormWindowState.Minimized
    End Sub
    Private Sub SendImport()
        Dim assitab As New ADODB.Recordset
        Dim anzsatz, AnrInd As Integer
        Dim datnam As String
        ' If the setting has no separator, indpos is -1 and Pfad is empty, so the mask below is
        ' matched relative to the current directory.
        Dim indpos As Integer = My.Settings.ImpDateiAuto.LastIndexOfAny("\/")
        ' Keeps the folder part of ImpDateiAuto including the trailing separator.
        Dim Pfad As String = My.Settings.ImpDateiAuto.Substring(0, indpos + 1)
        Dim kopfzeile() As String
        Dim Zeile As String
        Dim ncols As Integer
        Dim p As Integer
        Dim satz() As String
        Dim NewId As Integer
        Dim Zeitpunkt As DateTime

        ' Dir with a pattern starts the search and returns "" when nothing matches; the Dir() call
        ' with no arguments at the end of the loop returns the next match.
        datnam = Dir(Pfad & My.Settings.ImpDateiMask)
        Do Until datnam = ""

            Dim filename = Pfad & datnam
            Try
                ' File number 1 is held for the whole file and is closed in the Finally block even
                ' when a row throws.
                FileOpen(1, filename, OpenMode.Input, OpenAccess.Read, OpenShare.Shared)
            Catch ex As Exception
                MsgBox("Fehler beim Öffnen der Importdatei <" & filename & ">")
                Exit Do
            End Try

            Try
            ' With no field mappings the message is shown once per file, yet the file is still
            ' closed and, if ImpLoeschAuto is set, deleted.
            If My.Settings.Quellname2Auto.Count < 1 Then
                MsgBox("Fehler Import. Keine Feldzuordnung. Bitte mit Import Einstellungen vornehmen!")
            Else
                Try
                    Zeile = LineInput(1)
                    ' The first line is a header; the positions of the VArt and ANr columns are
                    ' kept, and IndexOf returns -1 when a column is missing.
                    kopfzeile = Zeile.Split(My.Settings.Separ)
                    ncols = kopfzeile.Length - 1
                    p = Array.IndexOf(kopfzeile, "VArt")
                    AnrInd = Array.IndexOf(kopfzeile, "ANr")
                Catch ex As Exception

                End Try
                assitab.ActiveConnection = conDb

                ' The current row count of Auftrag is the starting value for the numbers given to
                ' invalid rows further down.
                SQL = "select count(*) as anz from Auftrag"
                assitab.Open(SQL)
                assitab.MoveFirst()
                anzsatz = assitab.Fields("anz").Value
                assitab.Close()
                Do While Not EOF(1)
                    Dim eleminvalid As Boolean = False
                    Zeile = LineInput(1)
                    ' Blank lines are skipped before AddNew, so they create no record.
                    If Trim(Zeile) = "" Then
                        GoTo loopende1
                    End If
                    satz = Zeile.Split(My.Settings.Separ)
                    AuftTab.AddNew()
                    AuftTab.Fields("AuftDat").Value = Date.Today

                    ' Without an ANr column, the first sender address is used for every row. An
                    ' unknown customer number cancels only this row.
                    If AnrInd < 0 Then
                        AbsInd = 0
                    Else
                        ' BindingSource.Find gives the row index of the matching KdNr, or -1 when
                        ' there is none.
                        AbsInd = Absender.AAdressenBindingSource.Find("KdNr", satz(AnrInd))
                    End If
                    If AbsInd >= 0 Then
                        AuftTab.Fields("ANr").Value = Absender.AAdr_Anz("KdNr", AbsInd).Value
                        AuftTab.Fields("AName").Value = Absender.AAdr_Anz("Name1", AbsInd).Value
                        AuftTab.Fields("AName2").Value = Absender.AAdr_Anz("Name2", AbsInd).Value
                        AuftTab.Fields("AAnspr").Value = Absender.AAdr_Anz("Ansprech", AbsInd).Value
                        AuftTab.Fields("AStrasse").Value = Absender.AAdr_Anz("Strasse", AbsInd).Value
                        AuftTab.Fields("AHnr").Value = Absender.AAdr_Anz("HNr", AbsInd).Value
                        AuftTab.Fields("ALKZ").Value = Absender.AAdr_Anz("LKZ", AbsInd).Value
                        AuftTab.Fields("APLZ").Value = Absender.AAdr_Anz("PLZ", AbsInd).Value
                        If AuftTab.Fields("APLZ").Value = "." Then
                            AuftTab.Fields("APLZ").Value = "01187"
                        End If
                        AuftTab.Fields("AOrt").Value = Absender.AAdr_Anz("Ort", AbsInd).Value
                        AuftTab.Fields("ATelefon").Value = Absender.AAdr_Anz("Telefon", AbsInd).Value
                    Else
                        MsgBox("Kundennummer (ANr) fehlt. Satz übersprungen.")
                        AuftTab.CancelUpdate()
                        GoTo loopende1
                    End If
                    ' ADO Find searches forward from the current record, so the recordset is moved
                    ' to the first record before each lookup; the product is matched on Bez, with
                    ' single quotes doubled for the filter string.
                    VersTab.MoveFirst()
                    If p >= 0 Then
                        VersTab.Find("Bez='" & satz(p).ToString.Trim().Replace("'", "''") & "'")
                    End If
                    ' EOF after Find means no product matched. The new record is cancelled, and
                    ' the row ends because everything else is in the Else branch.
                    If p < 0 OrElse VersTab.EOF Then
                        MsgBox("Ausgewähltes Produkt nicht vorhanden <" & If(p < 0, "", satz(p)) & ">")
                        AuftTab.CancelUpdate()
                    Else
                        AuftTab.Fields("EVon").Value = VersTab.Fields("Von").Value
                        AuftTab.Fields("EBis").Value = VersTab.Fields("Bis").Value
                        AuftTab.Fields("VProd").Value = VersTab.Fields("VKProd").Value
                        ' For each configured source name, the header is searched for the column
                        ' of that name, and the value is written to the target column with the
                        ' same index in Zielname2Auto.
                        For i = 0 To My.Settings.Quellname2Auto.Count - 1
                            For j = 0 To ncols
                                If kopfzeile(j).ToString = My.Settings.Quellname2Auto(i) Then
                                    Dim Zielspaltname = My.Settings.Zielname2Auto(i)
                                    ' Columns of any other type are left unset.
                                    Try
                                    Select Case AuftTab.Fields(Zielspaltname).Type
                                        Case DataTypeEnum.adBoolean
                                            ' Only the exact text "J" gives True; every other
                                            ' value, including an empty one, gives False.
                                            If satz(j) = "J" Then
                                                AuftTab.Fields(Zielspaltname).Value = True
                                            Else
                                                AuftTab.Fields(Zielspaltname).Value = False
                                            End If
                                        Case DataTypeEnum.adDecimal
                                            ' Each '.' becomes ',' before conversion, so "12.5" is
                                            ' read as "12,5", as a culture with a comma decimal
                                            ' separator expects.
                                            AuftTab.Fields(Zielspaltname).Value = CDec(satz(j).ToString.Replace(".", ","))
                                        Case DataTypeEnum.adInteger
                                            AuftTab.Fields(Zielspaltname).Value = CInt(satz(j))
                                        Case DataTypeEnum.adNumeric
                                            AuftTab.Fields(Zielspaltname).Value = CDec(satz(j).ToString.Replace(".", ","))
                                        Case DataTypeEnum.adDouble
                                            AuftTab.Fields(Zielspaltname).Value = CDbl(satz(j).ToString.Replace(".", ","))
                                        Case DataTypeEnum.adDate
                                            AuftTab.Fields(Zielspaltname).Value = CDate(satz(j))
                                        Case DataTypeEnum.adVarWChar
                                            ' Text longer than the column is cut to the defined
                                            ' size: a 45-character value for a 40-character column
                                            ' keeps its first 40 characters.
                                            If AuftTab.Fields(Zielspaltname).DefinedSize < Len(satz(j)) Then
                                                AuftTab.Fields(Zielspaltname).Value = satz(j).ToString.Substring(0, AuftTab.Fields(Zielspaltname).DefinedSize)
                                            Else
                                                AuftTab.Fields(Zielspaltname).Value = satz(j)
                                            End If

                                    End Select
                                    Catch ex As Exception
                                        ' A failed conversion marks the row invalid but does not
                                        ' stop it; the row is still saved below, with a generated
                                        ' number.
                                        eleminvalid = True
                                    End Try
                                    ' Only the first header column with a matching name is used
                                    ' for each mapping.
                                    Exit For
                                End If
                            Next
                        Next

                        ' Empty weight and piece count become 0 so the number comparisons below do
                        ' not meet DBNull; a count of 0 or less then marks the row invalid.
                        If AuftTab.Fields("Gewicht").Value Is System.DBNull.Value Then
                            AuftTab.Fields("Gewicht").Value = 0
                        End If
                        If AuftTab.Fields("Packstueck").Value Is System.DBNull.Value Then
                            AuftTab.Fields("Packstueck").Value = 0
                        End If
                        Try
                            If AuftTab.Fields("Packstueck").Value <= 0 Then
                                AuftTab.Fields("Packstueck").Value = 0
                                eleminvalid = True
                            End If
                        Catch ex As Exception
                            AuftTab.Fields("Packstueck").Value = 0
                            eleminvalid = True
                        End Try
                        If AuftTab.Fields("AuftDat").Value Is System.DBNull.Value Then
                            AuftTab.Fields("AuftDat").Value = Date.Today
                        End If
                        If AuftTab.Fields("VArt").Value.ToString = "EXPRESS INTERNATIONAL" Then
                            If AuftTab.Fields("ETermin").Value Is System.DBNull.Value Then
                                AuftTab.Fields("ETermin").Value = Date.Today
                            End If

                            ' A due date on or before the order date is moved to the next weekday
                            ' counting from today. Weekday returns 1 for Sunday and 7 for
                            ' Saturday: on a Friday, tomorrow is Saturday, so 3 days give Monday;
                            ' on a Saturday, tomorrow is Sunday, so 2 days also give Monday.
                            If AuftTab.Fields("ETermin").Value <= AuftTab.Fields("AuftDat").Value Then
                                Zeitpunkt = DateAdd(DateInterval.Day, 1, Date.Today)
                                If Weekday(Zeitpunkt) = 1 Then
                                    Zeitpunkt = DateAdd(DateInterval.Day, 2, Date.Today)
                                ElseIf Weekday(Zeitpunkt) = 7 Then
                                    Zeitpunkt = DateAdd(DateInterval.Day, 3, Date.Today)
                                End If

                                AuftTab.Fields("ETermin").Value = Zeitpunkt
                            End If
                        End If
                        If VersTab.Fields("ZEmpfBest").Value = False Then
                        End If
                        If VersTab.Fields("ZPersZu").Value = False Then
                        End If
                        If VersTab.Fields("ZNachName").Value = False Then
                        End If
                        If VersTab.Fields("ZZuVers").Value = False Then
                        End If
                        If VersTab.Fields("ZRechAn").Value = False Then
                        End If
                        If VersTab.Fields("TerminAE").Value = False Then
                        End If
                        TestLeer(AuftTab.Fields("VArt"), eleminvalid)
                        If AuftTab.Fields("ENachn").Value = True Then
                            testzahl(AuftTab.Fields("ENachnWert"), eleminvalid)
                            TestLeer(AuftTab.Fields("ENachnArt"), eleminvalid)
                        End If
                        If AuftTab.Fields("EZuVers").Value = True Then
                            testzahl(AuftTab.Fields("EZuWert"), eleminvalid)
                        End If
                        If AuftTab.Fields("VArt").Value = "EXPRESS NATIONAL WUNSCHTERMIN" Then
                            TestLeer(AuftTab.Fields("EVon"), eleminvalid)
                            TestLeer(AuftTab.Fields("EBis"), eleminvalid)
                            ' The start and end of the time window are compared as text, and a
                            ' start later than the end marks the row invalid.
                            If AuftTab.Fields("EVon").Value.ToString() > AuftTab.Fields("EBis").Value.ToString Then
                                eleminvalid = True
                            End If
                        End If
                        If AuftTab.Fields("Gewicht").Value = 0 Then
                            eleminvalid = True
                        End If
                        TestLeer(AuftTab.Fields("EName"), eleminvalid)
                        TestLeer(AuftTab.Fields("EStrasse"), eleminvalid)
                        TestLeer(AuftTab.Fields("EHnr"), eleminvalid)
                        TestLeer(AuftTab.Fields("ELKZ"), eleminvalid)
                        TestLeer(AuftTab.Fields("EPLZ"), eleminvalid)
                        ' Contact person and phone are required only when the recipient country
                        ' code is not "D".
                        If AuftTab.Fields("ELKZ").Value.ToString <> "D" Then
                            TestLeer(AuftTab.Fields("EAnspr"), eleminvalid)
                            TestLeer(AuftTab.Fields("ETelefon"), eleminvalid)
                        End If
                        TestLeer(AuftTab.Fields("EOrt"), eleminvalid)
                        ' The product's Nat and INat flags decide whether it may ship to "D" or to
                        ' other countries; a destination the product does not allow marks the row
                        ' invalid.
                        If VersTab.Fields("Nat").Value = False And AuftTab.Fields("ELKZ").Value.ToString = "D" Then
                            eleminvalid = True
                        End If
                        If VersTab.Fields("INat").Value = False And Not AuftTab.Fields("ELKZ").Value.ToString = "D" Then
                            eleminvalid = True
                        End If
                        If Not eleminvalid Then
                            ' The order gets the product's current free number, and the product's
                            ' counter is advanced: the text after the first eight characters is
                            ' read as an integer and raised by one. For example, "ABCDEFGH0041"
                            ' gives MEXNr "ABCDEFGH0041" and leaves "ABCDEFGH0042" as the next
                            ' free number.
                            If Not (VersTab.Fields("Nr_frei").Value Is System.DBNull.Value) Then
                                NewId = CInt(VersTab.Fields("Nr_frei").Value.ToString.Substring(8)) + 1
                                AuftTab.Fields("MEXNr").Value = VersTab.Fields("Nr_frei").Value
                                VersTab.Fields("Nr_frei").Value = AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 8) &
                                Format(NewId, "0000")
                                VersTab.Update()
                            End If
                        Else
                            ' Invalid rows get a number from the running count instead: with
                            ' anzsatz 120 the row becomes "Gener00121".
                            anzsatz = anzsatz + 1
                            AuftTab.Fields("MEXNr").Value = "Gener" & Format(anzsatz, "00000")
                            MsgBox("Importfehler Sendung <" & AuftTab.Fields("MEXNr").Value & ">")
                        End If
                        ' Invalid rows are saved too, but only valid ones are printed.
                        AuftTab.Update()
                        If Not eleminvalid Then
                            If My.Settings.LabelDr Then
                                Call Dru_Vers_Label(0, 0)
                            Else
                                Call Dru_Vers(0, 0)
                            End If
                        End If
                        ' Auftragsnummer aufzeichnen.
                        FileOpen(2, Pfad & "Mex" & Format(Now, "yyyyMMddHHmmss") & ".log", OpenMode.Append, OpenAccess.Default, OpenShare.Shared)
                        ' Each saved row appends its Ref1 and MEXNr, separated by ';', to a log
                        ' whose name carries the time to the second; file number 2 is opened and
                        ' closed for each row.
                        PrintLine(2, AuftTab.Fields("Ref1").Value.ToString & ";" & AuftTab.Fields("MEXNr").Value.ToString)
                        FileClose(2)
                    End If
loopende1:
                Loop
            End If
            Finally
                FileClose(1)
            End Try
            ' The import file is deleted only after it has been read and closed.
            If My.Settings.ImpLoeschAuto Then
                Kill(filename)
            End If
            datnam = Dir()
        Loop
        ' This restart is reached when SendImport completes, and also after a failed file open
        ' ends the run early.
        TimerZ = My.Settings.ImportTakt
        Timer1.Start()
    End Sub
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' With ImportTakt set to 5 the counter goes 4, 3, 2, 1, 0 and reaches -1 on the sixth
        ' tick, so the next import starts six seconds after the last one ended.
        TimerZ = TimerZ - 1
        Me.Refresh()
        If TimerZ = -1 Then
            ' The timer is stopped before the import so no tick runs during a long import;
            ' SendImport starts it again when it finishes.
            Timer1.Stop()
            SendImport()
        End If
        SaveMemory()
    End Sub
    Public Function SaveMemory() As Integer

        ' Passing -1 for both sizes asks Windows to trim the process working set. This runs on
        ' every timer tick. Outside Windows the call is missing and nothing is trimmed.
        On Error Resume Next
        ' If the call raises an error, On Error Resume Next skips it and the function returns 0.
        Return SetProcessWorkingSetSize(Process.GetCurrentProcess.Handle, -1, -1)
    End Function

End Class
