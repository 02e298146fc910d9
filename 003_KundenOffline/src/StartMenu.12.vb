' Runs the end-of-day close for shipping orders. It first brings overdue order dates forward to
' today, after asking once. It then writes each of today's unsent orders to a semicolon-separated
' .cs2 export file, one line per package. Unless in demo mode, it uploads the file over FTP. After
' a good transfer it marks the exported orders as sent and starts the pickup order. All passes
' share the AuftTab recordset on conDb and file number 1: SendKZ2 marks orders written in this
' run, and SendKZ is set only after the transfer succeeds.
Imports ADODB

Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counters: i is the number of orders written to the file, and j is the sum of their
    ''' Packstueck fields, which later fills the pickup form.
    ''' </summary>
    Sub tagabschl()
        Dim TA As Boolean
        Dim AB As Boolean
        Dim i As Integer
        Dim j As Integer
        Dim JAA As Integer
        Dim sendStatus As Integer
        Dim RechAbs As String
        Dim abwk2 As String
        Dim abwk4 As String
        Dim et4 As String
        Dim et3 As String
        Dim et5 As String
        Dim et6 As String
        Dim et8 As String
        Dim wholeText As String
        Dim Ablzoll2 As String
        Dim NNpos As New ADODB.Recordset
        Dim zz As Integer
        Dim CS2 As New SaveFileDialog
        i = 0
        j = 0
        ' A non-empty MEXNr box means an order is still open in the form, so the close refuses to
        ' run until that order is saved or deleted.
        If MEXNr.Text <> "" Then
            MsgBox("Bitte erst Auftrag speichern/löschen")
            Exit Sub
        End If
        If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
        AuftTab.ActiveConnection = conDb
        ' First pass: only orders never marked sent (SendKz False or null) that have an order
        ' date.
        AuftTab.Open("Select * from Auftrag where (SendKz=False or Sendkz is null) and not AuftDat is null")
        If AuftTab.RecordCount > 0 Then
            AuftTab.MoveFirst()
            TA = False
            AB = False
            Do Until AuftTab.EOF = True
                ' Orders dated in the future are skipped and stay unsent for a later close.
                If AuftTab.Fields("Auftdat").Value > Today Then GoTo rrr
                ' Orders whose MEXNr starts with "Gener" are never exported. The length check
                ' keeps Substring(0, 5) from throwing on shorter values.
                If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 Then
                    If AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then GoTo rrr
                End If
                If AuftTab.Fields("AuftDat").Value < Today Then
                    ' The question is asked at most once per run, and AB remembers a Yes. For
                    ' example, with three orders dated yesterday and Yes at the first, all three
                    ' get today's date without further prompts. A No ends this pass, so the
                    ' remaining overdue orders keep their dates.
                    If AB = False Then
                        JAA = MsgBox("Auftragsdatum für ein/oder mehrere Sendungen < " & Today & vbCrLf & "Datum automatisch aktualisieren ?", MsgBoxStyle.YesNo + vbQuestion)
                        If JAA = vbYes Then
                            AB = True
                        ElseIf JAA = vbNo Then
                            MsgBox("Aufträge mit Datum < " & Today & " werden nicht gesendet", MsgBoxStyle.Critical)
                            TA = True
                            Exit Do
                        End If
                    End If
                    If AB = True Then
                        AuftTab.Fields("AuftDat").Value = Today
                    End If
                    AuftTab.Update()
                End If
rrr:
                AuftTab.MoveNext()
            Loop
            ' The file name is "Mex" plus the customer value, then the date as yyMMdd_, the time
            ' as HHmmss, and ".cs2". The dialog is never shown; it only holds the name and the
            ' export folder.
            CS2.FileName = "Mex" + Kunde + Format(Date.Today, "yyMMdd_") + Format(TimeOfDay, "HHmmss") + ".cs2"
            CS2.InitialDirectory = ExpPfad
            AuftTab.MoveFirst()
            Do Until AuftTab.EOF = True
                ' Second pass: only orders dated today are written, so overdue orders the user
                ' declined to redate are left out.
                If AuftTab.Fields("AuftDat").Value <> Today Then GoTo rr
                ' A SendKZ2 that is null or False means the order is not yet in an export file.
                ' Setting it True here lets the third pass pick exactly the orders written in this
                ' run.
                If AuftTab.Fields("SendKz2").Value Is DBNull.Value OrElse AuftTab.Fields("SendKZ2").Value = False Then
                    If AuftTab.Fields("MEXNr").Value.ToString().Length >= 5 Then
                        If AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then GoTo rr
                    End If
                    i += 1
                    AuftTab.Fields("SendKZ2").Value = True
                    ' The file is opened and the header written only at the first qualifying
                    ' order, so no file exists when nothing qualifies.
                    If i = 1 Then
                        FileOpen(1, CS2.InitialDirectory + "/" + CS2.FileName, OpenMode.Output, OpenAccess.Default, OpenShare.Shared)
                        PrintLine(1, "Version;MEXNr;Ref1;Ref2;Anr;AName;AName2;AAnspr;AStrasse;AHnr;ALKZ;APLZ;AOrt;ATelefon;ENr;EName;ENAme2;EAnspr;EStrasse;EHnr;EAdr2;ELKZ;EPLZ;EOrt;ETelefon;ETermin;EVon;EBis;EBest;PODArt;PODMeld;EPerszu;EZustell;EBestschick;ENachn;ENachnWert;ENachnArt;EZuVers;EZuWert;Inhalt;Rechan;Gewicht;Packstueck;VArt;VProd;AuftDat;NotizK;NotizE;NotizI;DDP;PakNr;PakGew;Laenge;Breite;Hoehe;UmstText1;UmstText2")
                    End If
                    ' Each flag starts as "J" and becomes "N" when its Boolean field (EBest,
                    ' EPerszu, EBestschick, ENachn, EZuVers) is False.
                    et4 = "J"
                    et3 = "J"
                    et5 = "J"
                    et6 = "J"
                    et8 = "J"
                    RechAbs = AuftTab.Fields("Rechan").Value.ToString
                    ' Rechan "J" writes "Empfänger" into the Rechan column, and any other value
                    ' writes "Versender".
                    If RechAbs = "J" Then
                        wholeText = "Empfänger"
                    Else
                        wholeText = "Versender"
                    End If
                    Dim Ablzoll1 As String = AuftTab.Fields("Zoll").Value.ToString
                    ' Zoll "Absender" gives "DDP". Any other value, including null (ToString gives
                    ' ""), gives "DDU".
                    If Ablzoll1 = "Absender" Then
                        Ablzoll2 = "DDP"
                    Else
                        Ablzoll2 = "DDU"
                    End If
                    ' Without an ETermin, the ETermin column and abwk4 stay empty. With one, the
                    ' short date is written and "Kunden-Termin" goes into the NotizI column, since
                    ' abwk4 follows NotizE in each line.
                    If AuftTab.Fields("ETermin").Value Is DBNull.Value Then
                        abwk2 = ""
                        abwk4 = ""
                    Else
                        abwk2 = FormatDateTime(AuftTab.Fields("ETermin").Value, DateFormat.ShortDate)
                        abwk4 = "Kunden-Termin"
                    End If
                    If AuftTab.Fields("EBest").Value = False Then et4 = "N"
                    If AuftTab.Fields("EPerszu").Value = False Then et3 = "N"
                    If AuftTab.Fields("EBestschick").Value = False Then et5 = "N"
                    If AuftTab.Fields("ENachn").Value = False Then et6 = "N"
                    If AuftTab.Fields("EZuVers").Value = False Then et8 = "N"
                    NNpos.ActiveConnection = conDb
                    NNpos.CursorType = ADODB.CursorTypeEnum.adOpenForwardOnly
                    ' Loads the package rows whose SendNr equals the order's MEXNr. Single quotes
                    ' are doubled so the value stays one SQL string literal.
                    NNpos.Open("Select * from Packstuecke where SendNr='" + AuftTab.Fields("MEXNr").Value.ToString.Replace("'", "''") + "'")
                    ' With no package rows, one line is written per counted package, numbered by
                    ' zz. PakGew is Gewicht divided by Packstueck, and ";;;;" leaves Laenge,
                    ' Breite and Hoehe empty. For example, Gewicht 12.5 and Packstueck 2 give two
                    ' lines with PakNr 1 and 2, each with PakGew 6.25. Packstueck 0 writes no
                    ' line, but the order still counts in i.
                    If NNpos.EOF Then
                        For zz = 1 To AuftTab.Fields("Packstueck").Value
                            PrintLine(1, Version + ";" + AuftTab.Fields("MEXNr").Value + ";" + AuftTab.Fields("Ref1").Value + ";" _
                                + AuftTab.Fields("Ref2").Value + ";" + AuftTab.Fields("ANr").Value + ";" + AuftTab.Fields("AName").Value _
                                + ";" + AuftTab.Fields("AName2").Value + ";" + AuftTab.Fields("AAnspr").Value + ";" + AuftTab.Fields("AStrasse").Value _
                                + ";" + AuftTab.Fields("AHnr").Value + ";" + AuftTab.Fields("ALKZ").Value + ";" + AuftTab.Fields("APLZ").Value _
                                + ";" + AuftTab.Fields("AOrt").Value + ";" + AuftTab.Fields("ATelefon").Value + ";" + AuftTab.Fields("ENr").Value _
                                + ";" + AuftTab.Fields("EName").Value + ";" + AuftTab.Fields("EName2").Value + ";" + AuftTab.Fields("EAnspr").Value _
                                + ";" + AuftTab.Fields("EStrasse").Value + ";" + AuftTab.Fields("EHnr").Value + ";" + AuftTab.Fields("EAdr2").Value _
                                + ";" + AuftTab.Fields("ELKZ").Value + ";" + AuftTab.Fields("EPLZ").Value + ";" + AuftTab.Fields("EOrt").Value _
                                + ";" + AuftTab.Fields("ETelefon").Value + ";" + abwk2 + ";" + FormatDateTime(AuftTab.Fields("EVon").Value, DateFormat.ShortTime) + ";" _
                                + FormatDateTime(AuftTab.Fields("EBis").Value, DateFormat.ShortTime) + ";" + et4 + ";" + AuftTab.Fields("PODArt").Value + ";" + AuftTab.Fields("PODMeld").Value _
                                + ";" + et3 + ";" + AuftTab.Fields("EZustell").Value + ";" + et5 + ";" + et6 _
                                + ";" + Format(AuftTab.Fields("ENachnWert").Value, "0.00") + ";" + AuftTab.Fields("ENachnArt").Value _
                                + ";" + et8 + ";" + Format(AuftTab.Fields("EZuWert").Value, "0.00") _
                                + ";" + AuftTab.Fields("Inhalt").Value + ";" + wholeText _
                                + ";" + Format(AuftTab.Fields("Gewicht").Value, "0.00") + ";" + Format(AuftTab.Fields("Packstueck").Value, "0") + ";" _
                                + AuftTab.Fields("VArt").Value + ";" + AuftTab.Fields("VProd").Value + ";" + AuftTab.Fields("AuftDat").Value + ";" + AuftTab.Fields("NotizK").Value _
                                + ";" + AuftTab.Fields("NotizE").Value _
                                + ";" + abwk4 + ";" + Ablzoll2 + ";" + zz.ToString _
                                + ";" + Format(AuftTab.Fields("Gewicht").Value / AuftTab.Fields("Packstueck").Value, "####0.00") _
                                + ";;;;" + AuftTab.Fields("UmstText1").Value.ToString + ";" + AuftTab.Fields("UmstText2").Value.ToString)
                        Next
                    Else
                        ' With package rows, each row gives one line carrying its own weight and
                        ' dimensions, and zz numbers the rows from 1. The Packstueck column still
                        ' holds the order's own count.
                        zz = 1
                        Do Until NNpos.EOF
                            PrintLine(1, Version + ";" + AuftTab.Fields("MEXNr").Value + ";" + AuftTab.Fields("Ref1").Value + ";" _
                                + AuftTab.Fields("Ref2").Value + ";" + AuftTab.Fields("ANr").Value + ";" + AuftTab.Fields("AName").Value _
                                + ";" + AuftTab.Fields("AName2").Value + ";" + AuftTab.Fields("AAnspr").Value + ";" + AuftTab.Fields("AStrasse").Value _
                                + ";" + AuftTab.Fields("AHnr").Value + ";" + AuftTab.Fields("ALKZ").Value + ";" + AuftTab.Fields("APLZ").Value _
                                + ";" + AuftTab.Fields("AOrt").Value + ";" + AuftTab.Fields("ATelefon").Value + ";" + AuftTab.Fields("ENr").Value _
                                + ";" + AuftTab.Fields("EName").Value + ";" + AuftTab.Fields("EName2").Value + ";" + AuftTab.Fields("EAnspr").Value _
                                + ";" + AuftTab.Fields("EStrasse").Value + ";" + AuftTab.Fields("EHnr").Value + ";" + AuftTab.Fields("EAdr2").Value _
                                + ";" + AuftTab.Fields("ELKZ").Value + ";" + AuftTab.Fields("EPLZ").Value + ";" + AuftTab.Fields("EOrt").Value _
                                + ";" + AuftTab.Fields("ETelefon").Value + ";" + abwk2 + ";" + FormatDateTime(AuftTab.Fields("EVon").Value, DateFormat.ShortTime) + ";" _
                                + FormatDateTime(AuftTab.Fields("EBis").Value, DateFormat.ShortTime) + ";" + et4 + ";" + AuftTab.Fields("PODArt").Value + ";" + AuftTab.Fields("PODMeld").Value _
                                + ";" + et3 + ";" + AuftTab.Fields("EZustell").Value + ";" + et5 + ";" + et6 _
                                + ";" + Format(AuftTab.Fields("ENachnWert").Value, "0.00") + ";" + AuftTab.Fields("ENachnArt").Value _
                                + ";" + et8 + ";" + Format(AuftTab.Fields("EZuWert").Value, "0.00") _
                                + ";" + AuftTab.Fields("Inhalt").Value + ";" + wholeText _
                                + ";" + Format(AuftTab.Fields("Gewicht").Value, "0.00") + ";" + Format(AuftTab.Fields("Packstueck").Value, "0") + ";" _
                                + AuftTab.Fields("VArt").Value + ";" + AuftTab.Fields("VProd").Value + ";" + AuftTab.Fields("AuftDat").Value + ";" + AuftTab.Fields("NotizK").Value _
                                + ";" + AuftTab.Fields("NotizE").Value _
                                + ";" + abwk4 + ";" + Ablzoll2 + ";" + zz.ToString _
                                + ";" + Format(NNpos.Fields("Gewicht").Value, "###0.00") _
                                + ";" + Format(NNpos.Fields("Laenge").Value, "###0") _
                                + ";" + Format(NNpos.Fields("Breite").Value, "###0") _
                                + ";" + Format(NNpos.Fields("Hoehe").Value, "###0") + ";" + AuftTab.Fields("UmstText1").Value.ToString + ";" + AuftTab.Fields("UmstText2").Value.ToString)
                            zz += 1
                            NNpos.MoveNext()
                        Loop
                    End If
                    ' NNpos is closed here so it can be reopened with the next order's query.
                    NNpos.Close()
                    ' j adds the order's Packstueck value, not the number of lines written. For
                    ' example, an order with Packstueck 3 but two package rows adds 3.
                    j += AuftTab.Fields("Packstueck").Value
                    ' Saves SendKZ2 = True for this order.
                    AuftTab.Update()
                End If
rr:
                AuftTab.MoveNext()
            Loop
        End If
        ' i = 0 means no order qualified and the export file was never opened.
        If i = 0 Then
            MsgBox("Keine Aufträge zu senden")
            Exit Sub
        End If
        ' Reopens AuftTab over every dated order before the file is closed and uploaded.
        If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
        AuftTab.ActiveConnection = conDb
        AuftTab.Open("Select * from Auftrag where not AuftDat is null")
        ' Closing file 1 writes all buffered lines before the upload reads the file.
        FileClose(1)
        If demo = False Then
            ' If the FTP connection fails, the local file is deleted, auftskz is called and the
            ' close stops. SendKZ stays unset for these orders.
            If mcl.FtpOpen(ftp_u, ftp_s, ftp_p) = False Then
                '***
                '*** kill file 
                '***
                Try
                    Kill(CS2.InitialDirectory + "/" + CS2.FileName)
                Catch ex As Exception

                End Try
                MsgBox("Tagesabschluss z.Zt. nicht möglich. Bitte später erneut versuchen.", MsgBoxStyle.OkOnly)
                auftskz()
                Exit Sub
            End If
            ' DateiSenden returning 0 is handled as a failed transfer, and 1 as success. Any other
            ' value falls through to the error message at the end.
            sendStatus = mcl.DateiSenden(FtpPfad, ExpPfad, CS2.FileName)
            If sendStatus = 0 Then
                mcl.FtpClose()
                MsgBox("Daten nicht gesendet. FTP-Übertragungsfehler")
                auftskz()
                Exit Sub
            End If
            mcl.FtpClose()
        Else
            MsgBox("Demo-Version. Es wurden keine Daten an PELVARIO gesendet!")
            ' In demo mode nothing is uploaded, but status 1 lets the marking and the pickup order
            ' run as after a real transfer.
            sendStatus = 1
        End If
        If sendStatus = 1 Then
            docname = "Tagesabschlussprotokoll"
            ' sendStatus is reused for the answer.
            sendStatus = MsgBox(docname & " drucken", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If sendStatus = MsgBoxResult.Yes Then DruckTag(True, True, True)
            ' After a good transfer the export file is deleted from the export folder.
            Kill(ExpPfad + "/" + CS2.FileName)
            If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
            AuftTab.ActiveConnection = conDb
            ' Third pass: orders written in this run (SendKZ2 True) that are still unsent. It
            ' skips "Gener" orders and orders not dated today, the same as the second pass.
            AuftTab.Open("Select * from Auftrag where (SendKZ=false or Sendkz is null) and SendKZ2=true and not AuftDat is null")
            If AuftTab.RecordCount > 0 Then
                AuftTab.MoveFirst()
                Do Until AuftTab.EOF = True
                    If AuftTab.Fields("MEXNr").Value.ToString().Length >= 5 Then
                        If AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then GoTo RRRR
                    End If
                    If AuftTab.Fields("AuftDat").Value = Today Then
                        ' With the EMailSch setting on, EMailTrack receives the recordset
                        ' positioned on this order before its flags change.
                        If My.Settings.EMailSch = True Then Module1.EMailTrack(AuftTab)
                        ' The order is now final: SendKZ True keeps it out of later closes, and
                        ' SendKZ2 is cleared.
                        AuftTab.Fields("SendKZ").Value = True
                        AuftTab.Fields("SendKZ2").Value = False
                        AuftTab.Update()
                    End If
RRRR:
                    AuftTab.MoveNext()
                Loop
            End If
            If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
            AuftTab.ActiveConnection = conDb
            AuftTab.Open("Select * from Auftrag where not AuftDat is null")
            ' Fills the pickup form with the sender list and sender, the place data, today's date
            ' and the package total j.
            With AbholAuftrag
                .AG_Nr.DataSource = Absend.Items
                .OrteD.DataSource = OrteD.DataSource
                .AG_Nr.Text = Absend.Text
                .su_abs2()
                ' Takes the first ten characters of the culture's date-time string, which is the
                ' date alone for a format such as dd.MM.yyyy.
                .Abdat.Text = Date.Today.ToString.Substring(0, 10)
                .Anzpak.Text = Format(j, "##0")
            End With
            ' With the Abholung setting "1", the pickup form is shown beside the main window. A
            ' Cancel result still calls Senden3_Click. Any other setting sends directly without
            ' showing the form.
            If My.Settings.Abholung = "1" Then
                Status.Text = "Abholauftrag senden"
                Call FormPos()
                AbholAuftrag.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
                result = AbholAuftrag.ShowDialog()
                If result = DialogResult.Cancel Then AbholAuftrag.Senden3_Click()
                Status.Text = "Auftragserfassung"
            Else
                AbholAuftrag.Senden3_Click()
            End If
        Else
            ' Reached when sendStatus is neither 1 nor 0, since a 0 has already ended the method
            ' above.
            MsgBox("Fehler bei der Datenübertragung zur PELVARIO Logistik GmbH." & vbCrLf & "Bitte Internetverbindung prüfen und Tagesabschluss wiederholen.", MsgBoxStyle.OkOnly)
        End If
    End Sub

End Class
