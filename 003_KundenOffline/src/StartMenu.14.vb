' Builds the day's shipment export: unsent orders from the Auftrag table become Order elements in
' one XML file, the file is uploaded by FTP (skipped in demo mode), the orders are flagged as
' sent, and the pickup form is filled. A first pass over AuftTab settles orders dated before
' today, and a second pass exports only orders dated today. A third pass, after a successful
' upload, moves the SendKZ2 mark to SendKZ. Three parallel arrays of 59 entries (wh, x0, typX)
' give each Order child's element name, source field and format, and computed values come from w0.
' The shared recordset AuftTab is closed and reopened with a new query between stages, while A and
' B carry the order count and package total to the end.
Imports System.Text
Imports System.IO
Imports System.Xml

Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    Sub tagabschlXML()

        '08.09.2022
        'Export in XML
        Dim A, B As Integer
        ' The dialog is never shown; it only carries the file name and folder used for writing,
        ' uploading and deleting the export.
        Dim SaveDlg As New SaveFileDialog
        A = 0
        Dim i, q, x As Integer
        ' Computed values are indexed by the number after "w" in an x0 entry; for example "w12" at
        ' position 30 (POD) reads w0(12), which is set to the same value as w0(2).
        Dim w0(17) As String
        Dim Rs As New ADODB.Recordset
        Dim xmlDoc As New XmlDocument
        Dim cw As XmlElement
        Dim xt As XmlText
        Dim ZuAbs, ok As Boolean

        'Array Exportfelder
        Dim wh() As String = {"QType", "QVersion", "Versandnummer", "Ref1", "Ref2", "Kundennummer", "Name", "Name2", "Versender", "VersStrasse1",
                              "VersStrasse2", "VersHausnummer", "VersLandcode", "VersPLZ", "VersOrt", "VersTelefon", "ENr", "EmpfName", "EmpfName2", "EmpfAnsprechpartner",
                              "EmpfStrasse1", "EmpfHausnummer", "EmpfStrasse2", "EmpfLandCode", "EmpfPLZ", "EmpfOrt", "EmpfTelefon", "ETermin", "EVon", "EBis",
                              "POD", "PODArt", "PODMeld", "EPerszu", "EZustell", "EBestschick", "ENachn", "ENachnWert", "ENachnArt", "EZuVers",
                              "EZuWert", "Inhalt", "Rechan", "Briefkasten", "Gewicht", "Packstueck", "VArt", "VProd", "AuftDat", "NotizK",
                              "NotizE", "NotizI", "DDP", "AbDatum", "AbVon", "AbBis", "Kurier", "UmstText1", "UmstText2"}

        'Array Exportfelder Packstuecke
        Dim wg() As String = {"Collinummer", "Gewicht", "Lang", "Breit", "Hoch"}

        'Array Importfelder (MEXNr = Auftragsbestätigung, w.. = berechnete Werte)
        Dim x0() As String = {"", "", "MEXNr", "Ref1", "Ref2", "Anr", "w0", "w0", "w0", "w0",
                              "w0", "w0", "w0", "w0", "w0", "w0", "ENr", "EName", "EName2", "EAnspr",
                              "EStrasse", "EHnr", "EAdr2", "ELKZ", "EPLZ", "EOrt", "ETelefon", "w1", "EVon", "EBis",
                              "w12", "PODArt", "PODMeld", "w3", "EZustell", "w4", "w5", "ENachnWert", "w17", "w6",
                              "EZuWert", "Inhalt", "w7", "w13", "Gewicht", "PackStueck", "VArt", "VProd", "AuftDat", "NotizK",
                              "NotizE", "w8", "w9", "w10", "w11", "w14", "w15", "UmstText1", "UmstText2"}

        'Array Importfelder Packstück
        Dim x1() As String = {"", "Gewicht", "Laenge", "Breite", "Hoehe"}

        'Adressfeldinhalte
        Dim xx() As String = {"AName", "AName2", "AAnspr", "AStrasse", "AHNr", "ALKZ", "APLZ", "AOrt", "ATelefon"}

        'Feldtypen Importfelder
        Dim typX() As String = {"Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z",
                                "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z",
                                "Z", "Z", "Z", "Z", "Z", "Z", "Z", "D", "DZ", "DZ",
                                "Z", "Z", "Z", "Z", "Z", "Z", "Z", "N2", "Z", "Z",
                                "N2", "Z", "Z", "Z", "N2", "N0", "Z", "Z", "D", "Z",
                                "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z"}

        'Feldtypen Packstück
        Dim typW() As String = {"N0", "N2", "N0", "N0", "N0"}

        'Daten einrichten
        B = 0
        ' An order still loaded in the entry form must be saved or deleted first, because the form
        ' and this export work on the same Auftrag records.
        If MEXNr.Text <> "" Then
            MsgBox("Bitte erst Auftrag speichern/löschen")
            Exit Sub
        End If
        If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
        AuftTab.ActiveConnection = conDb
        ' Only orders never finally sent (SendKZ false or null) and carrying an order date are
        ' considered; with none, the code falls through to the "nothing to send" message.
        AuftTab.Open("Select * from Auftrag where (SendKz=False or Sendkz is null) and not AuftDat is null")
        If AuftTab.RecordCount > 0 Then
            'Datums-bl prüfen und Autodat.
            AuftTab.MoveFirst()
            ZuAbs = False : ok = False
            ' The declaration and the single MEXKupoOrder root are created once; every exported
            ' order is appended under this root.
            Dim xmlDeclaration As XmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
            xmlDoc.AppendChild(xmlDeclaration)
            Dim root As XmlElement = xmlDoc.CreateElement("MEXKupoOrder")
            xmlDoc.AppendChild(root)
            Do While Not AuftTab.EOF
                ' Orders dated in the future are left untouched and are not exported today.
                If AuftTab.Fields("Auftdat").Value > Date.Today Then
                Else
                    ' The length check guards Substring(0, 5), which would throw on shorter
                    ' values; records whose MEXNr starts with "Gener" are skipped here and in the
                    ' later passes.
                    If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 Then
                        If AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then
                            GoTo 20
                        End If
                    End If
                    If AuftTab.Fields("AuftDat").Value < Date.Today Then
                        ' The question is asked at most once per run: Yes sets ok, so every later
                        ' past-dated order is moved to today silently; No stops this pass, and
                        ' those orders keep their old date.
                        If ok = False Then                'Datumsbl nur 1 mal anbzeigen
                            i = MsgBox("Auftragsdatum für ein/oder mehrere Sendungen < " + Date.Today + Chr(13) + Chr(10) + "Datum automatisch aktualisieren ?", MsgBoxStyle.Question + vbYesNo)
                            If i = MsgBoxResult.Yes Then
                                ok = True
                            ElseIf i = MsgBoxResult.No Then
                                MsgBox("Aufträge mit Datum < " + Date.Today + " werden nicht gesendet", MsgBoxStyle.Critical)
                                ZuAbs = True
                                Exit Do
                            End If
                        End If
                        ' The second pass tests AuftDat for equality with Date.Today, so only
                        ' dates set here or already equal to today's date at midnight are
                        ' exported.
                        If ok Then AuftTab.Fields("AuftDat").Value = Date.Today 'DateTime angleichen
                        AuftTab.Update()
                    End If
                End If
20:             AuftTab.MoveNext()
            Loop
            ' The name is "Mex" + Kunde + yyMMdd_HHmmss + ".xml", so 14:05:09 becomes "140509".
            SaveDlg.FileName = "Mex" + Kunde + Format(Date.Today, "yyMMdd_") + Format(TimeOfDay, "HHmmss") + ".xml"
            SaveDlg.InitialDirectory = ExpPfad
            ' The recordset is rewound for the export pass over the same rows.
            AuftTab.MoveFirst()
            'Daten Einlesen
            Do Until AuftTab.EOF
                ' Orders already marked with SendKZ2 are skipped, so an order appears at most once
                ' in the file; the mark stays until the final pass after a successful upload.
                If AuftTab.Fields("AuftDat").Value <> Date.Today Then
                ElseIf TypeOf AuftTab.Fields("SendKz2").Value Is DBNull OrElse AuftTab.Fields("SendKZ2").Value = False Then
                    If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 Then
                        If AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then
                            GoTo 40
                        End If
                    End If
                    ' A counts the exported orders, and a zero count ends the method with a
                    ' message after the file step.
                    A = A + 1
                    ' The pickup total adds the Packstueck field, as tagabschl does.
                    B = B + AuftTab.Fields("Packstueck").Value
                    ' The mark is set in the current row and saved by the Update after the
                    ' packages are written.
                    AuftTab.Fields("SendKZ2").Value = True
                    ' The flag defaults are "J" and are lowered to "N" below for each boolean
                    ' field that is False.
                    w0(0) = "" : w0(2) = "J" : w0(3) = "J" : w0(4) = "J" : w0(5) = "J" : w0(6) = "J"
                    If AuftTab.Fields("Rechan").Value.ToString = "J" Then w0(7) = "Empfänger" Else w0(7) = "Versender"
                    Select Case AuftTab.Fields("Zoll").Value.ToString
                        Case "Absender" : w0(9) = "DDP"
                        Case Else : w0(9) = "DDU"
                    End Select
                    ' w0(8) (NotizI) joins an optional "Kunden-Termin" prefix with the nine
                    ' address fields of xx, each preceded by "|", and adds a closing "|". For
                    ' example, with no ETermin and only AName = "ABC" it gives "|ABC|||||||||",
                    ' nine bars after the name.
                    If TypeOf AuftTab.Fields("ETermin").Value Is DBNull Then  'Adresse kombinieren + Kunden-Termin
                        w0(1) = "" : w0(8) = ""
                    Else
                        w0(1) = FormatDateTime(AuftTab.Fields("ETermin").Value, DateFormat.ShortDate) : w0(8) = "Kunden-Termin"
                    End If
                    For i = 0 To xx.Length - 1
                        ' Bars inside values become "/" so the separators stay unambiguous;
                        ' characters such as < and & are escaped by the XML writer when the
                        ' document is saved.
                        w0(8) = w0(8) + "|" + System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetBytes(AuftTab.Fields(xx(i)).Value.ToString.Replace("|", "/")))      'xml-Zeichen in Text einzelne Zeichen behandeln
                    Next
                    w0(8) = w0(8) + "|"
                    If AuftTab.Fields("EBest").Value = False Then w0(2) = "N"              'Besonderheiten 
                    If AuftTab.Fields("EPerszu").Value = False Then w0(3) = "N"
                    If AuftTab.Fields("EBestschick").Value = False Then w0(4) = "N"
                    If AuftTab.Fields("ENachn").Value = False Then w0(5) = "N"
                    If AuftTab.Fields("EZuVers").Value = False Then w0(6) = "N"
                    w0(12) = w0(2)
                    ' Briefkasten is "J" when EZustell contains the word, otherwise empty text.
                    If InStr(AuftTab.Fields("EZustell").Value, "Briefkasten") > 0 Then w0(13) = "J" Else w0(13) = ""
                    ' The pickup date is the order date, with a fixed window of 15:00 to 17:00.
                    w0(10) = FormatDateTime(AuftTab.Fields("AuftDat").Value, DateFormat.ShortDate) : w0(11) = "15:00" : w0(14) = "17:00"
                    w0(16) = AuftTab.Fields("PODMeld").Value.ToString
                    Select Case AuftTab.Fields("ENachnArt").Value.ToString
                        Case "Bar"
                            w0(17) = "B"
                        Case "Scheck"
                            w0(17) = "V"
                        Case Else
                            w0(17) = ""
                    End Select

                    ' Adressdaten erzeugen
                    'Top Element erzeugen
                    Dim XmlRoot As XmlElement = xmlDoc.CreateElement("Order")
                    ' Each exported order gets its own Order element directly under the root.
                    root.AppendChild(XmlRoot)

                    cw = xmlDoc.CreateElement(wh(0))
                    xt = xmlDoc.CreateTextNode("Kundenmodul")
                    XmlRoot.AppendChild(cw)
                    cw.AppendChild(xt)

                    cw = xmlDoc.CreateElement(wh(1))
                    xt = xmlDoc.CreateTextNode(Version)
                    XmlRoot.AppendChild(cw)
                    cw.AppendChild(xt)

                    ' The loop starts at 2 because QType and QVersion are written above with fixed
                    ' values, and their x0 entries are empty strings that Substring(0, 1) could
                    ' not read.
                    For i = 2 To wh.Length - 1
                        cw = xmlDoc.CreateElement(wh(i))
                        If x0(i).Substring(0, 1) = "w" Then
                            ' The rest of the name is converted implicitly to an index, so "w17"
                            ' gives q = 17 and the ENachnArt letter from w0(17).
                            q = x0(i).Substring(1)
                            xt = xmlDoc.CreateTextNode(w0(q))
                        Else
                            Try
                                ' typX chooses the format: Z is text, D a short date, DZ a short
                                ' time, N0 a whole number and N2 two decimals. For example,
                                ' Gewicht 2.5 becomes "2.50", with the decimal separator taken
                                ' from the current culture.
                                Select Case typX(i)
                                    Case "Z"
                                        xt = xmlDoc.CreateTextNode(System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetBytes(AuftTab.Fields(x0(i)).Value.ToString)))       'xml-Zeichen in Text einzelne Zeichen behandeln
                                    Case "D"
                                        xt = xmlDoc.CreateTextNode(FormatDateTime(AuftTab.Fields(x0(i)).Value, DateFormat.ShortDate))
                                    Case "DZ"
                                        xt = xmlDoc.CreateTextNode(FormatDateTime(AuftTab.Fields(x0(i)).Value, DateFormat.ShortTime))
                                    Case "N0"
                                        xt = xmlDoc.CreateTextNode(Format(AuftTab.Fields(x0(i)).Value, "###0"))
                                    Case "N2"
                                        xt = xmlDoc.CreateTextNode(Format(AuftTab.Fields(x0(i)).Value, "####0.00"))
                                End Select
                            Catch ex As Exception
                                ' A value that cannot be formatted, such as a null date, becomes
                                ' an empty element instead of stopping the export.
                                xt = xmlDoc.CreateTextNode("")
                            End Try
                        End If
                        XmlRoot.AppendChild(cw)
                        cw.AppendChild(xt)
                    Next

                    'Collidaten
                    Rs.ActiveConnection = conDb
                    Rs.CursorType = ADODB.CursorTypeEnum.adOpenForwardOnly
                    ' Packages are matched on the order's MEXNr, and single quotes are doubled so
                    ' the value stays one SQL string literal; Rs is closed after each order so it
                    ' can be reopened for the next.
                    Rs.Open("Select * from Packstuecke where SendNr='" + AuftTab.Fields("MEXNr").Value.ToString.Replace("'", "''") + "'")
                    ' Collinummer is the running position within the order, not a stored number,
                    ' so the third package row is written as "3".
                    x = 1
                    Do While Not Rs.EOF
                        'xml-Elemente anlegen + parent zuordnen
                        Dim xChild As XmlElement = xmlDoc.CreateElement("ColliData")
                        XmlRoot.AppendChild(xChild)

                        'Child 1
                        cw = xmlDoc.CreateElement(wg(0))
                        xt = xmlDoc.CreateTextNode(Format(x, "##0"))
                        xChild.AppendChild(cw)
                        cw.AppendChild(xt)
                        'Child 2-5
                        For i = 1 To x1.Length - 1
                            cw = xmlDoc.CreateElement(wg(i))
                            Select Case typW(i)
                                Case "N0"
                                    xt = xmlDoc.CreateTextNode(Format(Rs.Fields(x1(i)).Value, "###0"))
                                Case "N2"
                                    xt = xmlDoc.CreateTextNode(Format(Rs.Fields(x1(i)).Value, "####0.00"))
                            End Select
                            xChild.AppendChild(cw)
                            cw.AppendChild(xt)
                        Next
                        x = x + 1
                        Rs.MoveNext()
                    Loop
                    Rs.Close()
                    AuftTab.Update()
                End If
40:             AuftTab.MoveNext()
            Loop

            ' UTF8Encoding(False) writes no byte order mark, matching the UTF-8 declaration, and
            ' False as the second argument overwrites any file with the same name.
            Dim writer As New StreamWriter(SaveDlg.InitialDirectory + "/" + SaveDlg.FileName, False, New UTF8Encoding(False))
            xmlDoc.Save(writer)
            writer.Close()
        End If

        If A = 0 Then
            MsgBox("Keine Aufträge zu senden")
            Exit Sub
        End If
        If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close() 'Tabelle neu einlesen
        AuftTab.ActiveConnection = conDb
        ' AuftTab is reopened on all dated orders before the upload, so the form sees the saved
        ' SendKZ2 marks.
        AuftTab.Open("Select * from Auftrag where not AuftDat is null")

        FileClose(1) 'Logdatei schließen
        'FTP-Transfer
        If demo = False Then
            ' If the connection cannot be opened, the local file is deleted and the orders are not
            ' flagged as sent.
            If mcl.FtpOpen(ftp_u, ftp_s, ftp_p) = False Then
                Try
                    Kill(SaveDlg.InitialDirectory + "/" + SaveDlg.FileName)
                Catch ex As Exception
                End Try
                MsgBox("Tagesabschluss z.Zt. nicht möglich. Bitte später erneut versuchen.")
                auftskz()
                Exit Sub
            Else
                ' DateiSenden returns 0 on failure, but the success branch below needs exactly 1,
                ' so any other value also leads to the transfer error message.
                i = mcl.DateiSenden(FtpPfad, ExpPfad, SaveDlg.FileName)
                If i = 0 Then
                    mcl.FtpClose()
                    MsgBox("Daten nicht gesendet. FTP-Übertragungsfehler")
                    auftskz()
                    Exit Sub
                Else
                    mcl.FtpClose()
                End If
            End If
        Else
            MsgBox("Demo-Version. Es wurden keine Daten an PELVARIO gesendet!")
            ' Demo mode sets i to 1 so the same success path runs without any upload.
            i = 1
        End If


        If i = 1 Then
            docname = "Tagesabschlussprotokoll"
            ' i now holds the answer to the print question, so it is no longer the upload result.
            i = MsgBox(docname + " drucken", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If i = MsgBoxResult.Yes Then DruckTag(True, True, True)
            Kill(ExpPfad + "/" + SaveDlg.FileName)
            If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close() 'Tabelle neu einlesen
            AuftTab.ActiveConnection = conDb
            ' Orders marked SendKZ2 and still unsent are the ones just exported; each one dated
            ' today becomes final with SendKZ set and SendKZ2 cleared.
            AuftTab.Open("Select * from Auftrag where (SendKZ=false or Sendkz is null) and SendKZ2=true and not AuftDat is null")
            If AuftTab.RecordCount > 0 Then
                AuftTab.MoveFirst()
                'Daten Einlesen
                Do Until AuftTab.EOF
                    If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 Then
                        If AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then GoTo 50
                    End If
                    If AuftTab.Fields("AuftDat").Value = Date.Today Then
                        ' Email tracking runs before the row is changed, and only when the setting
                        ' is on.
                        If My.Settings.EMailSch Then EMailTrack(AuftTab)               'EMailtracking Sendung löschen
                        AuftTab.Fields("SendKZ").Value = True
                        AuftTab.Fields("SendKZ2").Value = False
                        AuftTab.Update()
                    End If
50:                 AuftTab.MoveNext()
                Loop
            End If

            If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
            AuftTab.ActiveConnection = conDb
            AuftTab.Open("Select * from Auftrag where not AuftDat is null")

            'Abholauftrag
            With AbholAuftrag
                .AG_Nr.DataSource = Absend.Items
                .OrteD.DataSource = OrteD.DataSource
                .AG_Nr.Text = Absend.Text
                .su_abs2()
                ' Taking the first ten characters assumes a short date pattern such as dd.MM.yyyy,
                ' which fills exactly ten characters.
                .Abdat.Text = Date.Today.ToString.Substring(0, 10)
                ' B is the package total summed during the export, so 7 packages give "7".
                .Anzpak.Text = Format(B, "##0")
            End With

            'Abholauftrag senden
            If My.Settings.Abholung = "1" Then 'Abholung
                Status.Text = "Abholauftrag senden"
                FormPos()
                AbholAuftrag.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY) 'DialogBox zentrieren       
                result = AbholAuftrag.ShowDialog()
                If result = Windows.Forms.DialogResult.Cancel Then AbholAuftrag.Senden3_Click()
                Status.Text = "Auftragserfassung"
            Else
                AbholAuftrag.Senden3_Click()
            End If
        Else
            MsgBox("Fehler bei der Datenübertragung zur PELVARIO Logistik GmbH." + Chr(13) + Chr(10) + "Bitte Internetverbindung prüfen und Tagesabschluss wiederholen.")
            Exit Sub
        End If

    End Sub

End Class
