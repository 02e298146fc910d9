' Builds a pickup order as XML from the current rows of AuftTab and AbholTab, saves it in ExpPfad
' and, outside demo mode, uploads it through mcl's FTP calls. Three parallel 60-entry arrays drive
' the output. tag names each element, typ gives either the AuftTab field to read or "w" plus an
' xmlvar index, and wert picks how an AuftTab field is formatted. xmlvar is filled first with
' derived values (J/N flags, dates, pickup times, a pipe-joined note), so it must be complete
' before the element loops run. Elements are written in tag order under MEXKupoOrder/Order.
Imports System.Xml
Imports System.Text
Imports System.IO
Imports Microsoft.VisualBasic.FileIO
Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads whatever rows AuftTab and AbholTab currently stand on, so both must be positioned on
    ''' the order to send before the call.
    ''' </summary>
    Sub SendenPUXML()
        Dim xmlname As New SaveFileDialog
        Dim tag() As String = {"QType", "QVersion", "Versandnummer", "Ref1", "Ref2", "Kundennummer", _
            "AbName", "AbName2", "AbAnspr", "AbStrasse1", "AbStrasse2", "AbHausnummer", "AbLandcode", "AbPLZ", "AbOrt", "AbTelefon", _
            "ENr", "EmpfName", "EmpfName2", "EmpfAnsprechpartner", "EmpfStrasse1", "EmpfHausnummer", "EmpfStrasse2", "EmpfLandCode", "EmpfPLZ", "EmpfOrt", "EmpfTelefon", _
            "ETermin", "EVon", "EBis", "EBest", "POD", "PODArt", "PODMeld", "EPerszu", "EZustell", "EBestschick", "ENachn", "ENachnWert", "ENachnArt", _
            "EZuVers", "EZuWert", "Inhalt", "Rechan", "Briefkasten", "Gewicht", "Packstueck", "VArt", "VProd", "AuftDat", _
            "NotizK", "NotizE", "NotizI", "DDP", "AbDatum", "AbVon", "AbBis", "Kurier", "UmstText1", "UmstText2"}
        ' Format codes are Z for text as is, D for short date, DZ for short time, N0 for a whole
        ' number and N2 for two decimals. They are consulted only when the typ entry is not a "w"
        ' reference; index 45 (Gewicht), for example, is N2.
        Dim wert() As String = {"Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", _
            "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", _
            "Z", "Z", "Z", "Z", "Z", "Z", "Z", "D", "DZ", "DZ", _
            "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "N2", "Z", _
            "Z", "N2", "Z", "Z", "Z", "N2", "N0", "Z", "Z", "D", _
            "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z", "Z"}
        ' Index 30 (EBest) holds "w2", so that element takes xmlvar(2). The "w0" entries at 6 to
        ' 15 are never read, because those tags are served by the AbholTab loop.
        Dim typ() As String = {"", "", "MEXNr", "Ref1", "Ref2", "Anr", _
            "w0", "w0", "w0", "w0", "w0", "w0", "w0", "w0", "w0", "w0", _
            "ENr", "EName", "EName2", "EAnspr", "EStrasse", "EHnr", "EAdr2", "ELKZ", "EPLZ", "EOrt", "ETelefon", _
            "w1", "EVon", "EBis", "w2", "w14", "PODArt", "PODMeld", "w3", "EZustell", "w4", "w5", "ENachnWert", "ENachnArt", _
            "w6", "EZuWert", "Inhalt", "w7", "w15", "Gewicht", "PackStueck", "VArt", "VProd", "AuftDat", _
            "NotizK", "NotizE", "w8", "w9", "w10", "w11", "w12", "w13", "UmstText1", "UmstText2"}
        ' The loop below reads only the first ten names (k - 6 runs 0 to 9); AbDatum, AbVon and
        ' AbBis reach the XML through xmlvar 10 to 12 instead.
        Dim AbName() As String = {"AbName", "AbName2", "AbAnspr", "AbStrasse", "AbAdr2", "AbHnr", "AbLKZ", "AbPLZ", "AbOrt", "AbTelefon", "AbDatum", "AbVon", "AbBis"}
        ' These AuftTab fields are joined into xmlvar(8), which typ routes to the NotizI element.
        Dim AName() As String = {"AName", "AName2", "AAnspr", "AStrasse", "AHNr", "ALKZ", "APLZ", "AOrt", "ATelefon"}
        Dim xmlvar(15) As String
        Dim schl, k, ind As Integer
        Dim getyp, zt As String
        Dim xmlDoc As New XmlDocument
        Dim xmlNode As XmlNode
        Dim xmlElem As XmlElement
        ' The dialog is never shown; it only holds the file name and folder. The name is "PUMex",
        ' then Kunde, then a yyMMdd_HHmmss stamp, so Kunde "123" gives "PUMex123" followed by the
        ' stamp and ".xml".
        xmlName.FileName = "PUMex" & Kunde & Format(Date.Today, "yyMMdd_") & Format(TimeOfDay, "HHmmss") & ".xml"
        xmlName.InitialDirectory = ExpPfad
        xmlvar(0) = ""
        ' The flags default to "J" and are switched to "N" below when the matching AuftTab field
        ' is False.
        xmlvar(2) = "J"
        xmlvar(3) = "J"
        xmlvar(4) = "J"
        xmlvar(5) = "J"
        xmlvar(6) = "J"
        ' A Rechan of "J" yields "Empfänger" and anything else "Versender"; typ sends it to the
        ' Rechan element as w7.
        getyp = AuftTab.Fields("Rechan").Value.ToString
        If getyp = "J" Then
            xmlvar(7) = "Empfänger"
        Else
            xmlvar(7) = "Versender"
        End If
        ' A Zoll of "Absender" yields "DDP" and any other value "DDU"; it fills the DDP element
        ' through w9.
        zt = AuftTab.Fields("Zoll").Value.ToString
        If zt = "Absender" Then
            xmlvar(9) = "DDP"
        Else : xmlvar(9) = "DDU"
        End If

        ' ETermin may be DBNull, which FormatDateTime cannot take, so the date and the
        ' "Kunden-Termin" prefix are both left empty.
        If TypeOf (AuftTab.Fields("ETermin").Value) Is System.DBNull Then
            xmlvar(1) = ""
            xmlvar(8) = ""
        Else
            xmlvar(1) = FormatDateTime(AuftTab.Fields("ETermin").Value, DateFormat.ShortDate)
            xmlvar(8) = "Kunden-Termin"
        End If
        For k = 0 To AName.Length - 1
            ' A "|" inside a field becomes "/" so the pipe stays a clean separator. With no
            ' ETermin and fields "Meier", "", … the result starts "|Meier||", and the line after
            ' adds a closing "|".
            xmlvar(8) = xmlvar(8) + "|" + System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetBytes(AuftTab.Fields(AName(k)).Value.ToString.Replace("|", "/")))
        Next
        xmlvar(8) = xmlvar(8) & "|"
        If AuftTab.Fields("EBest").Value = False Then
            xmlvar(2) = "N"
        End If
        If AuftTab.Fields("EPerszu").Value = False Then
            xmlvar(3) = "N"
        End If
        If AuftTab.Fields("EBestschick").Value = False Then
            xmlvar(4) = "N"
        End If
        If AuftTab.Fields("ENachn").Value = False Then
            xmlvar(5) = "N"
        End If
        If AuftTab.Fields("EZuVers").Value = False Then
            xmlvar(6) = "N"
        End If
        ' The POD element repeats the EBest flag.
        xmlvar(14) = xmlvar(2)
        ' InStr returns a position above 0 when EZustell contains "Briefkasten"; that sets the
        ' Briefkasten element (w15) to "J".
        If InStr(AuftTab.Fields("EZustell").Value, "Briefkasten") > 0 Then
            xmlvar(15) = "J"
        End If
        ' Short date and short time follow the system's regional settings.
        xmlvar(10) = FormatDateTime(AbholTab.Fields("AbDatum").Value, DateFormat.ShortDate)
        xmlvar(11) = FormatDateTime(AbholTab.Fields("AbVon").Value, DateFormat.ShortTime)
        xmlvar(12) = FormatDateTime(AbholTab.Fields("AbBis").Value, DateFormat.ShortTime)

        'Create XML File with Root Element
        Dim xmlDeclaration As XmlDeclaration
        ' The declaration names UTF-8, which matches the BOM-less UTF-8 writer used when saving.
        xmlDeclaration = xmlDoc.CreateXmlDeclaration("1.0", "UTF-8", Nothing)
        xmlDoc.AppendChild(xmlDeclaration)
        'Create XML note for Root
        xmlNode = xmlDoc.CreateElement("MEXKupoOrder")
        xmlDoc.AppendChild(xmlNode)
        Dim xmlTextNode As XmlText
        Dim xmlNodes As XmlElement

        xmlNodes = xmlDoc.CreateElement("Order")
        xmlNode.AppendChild(xmlNodes)

        xmlElem = xmlDoc.CreateElement(tag(0))
        xmlTextNode = xmlDoc.CreateTextNode("Kundenmodul")
        xmlNodes.AppendChild(xmlElem)
        xmlElem.AppendChild(xmlTextNode)
        xmlElem = xmlDoc.CreateElement(tag(1))
        xmlTextNode = xmlDoc.CreateTextNode(Version)
        xmlNodes.AppendChild(xmlElem)
        xmlElem.AppendChild(xmlTextNode)

        ' Tags 2 to 5 (Versandnummer, Ref1, Ref2, Kundennummer) come from AuftTab fields MEXNr,
        ' Ref1, Ref2 and Anr.
        For k = 2 To 5
            xmlElem = xmlDoc.CreateElement(tag(k))
            If typ(k).Substring(0, 1) = "w" Then
                ind = CType(typ(k).Substring(1), Integer)
                xmlTextNode = xmlDoc.CreateTextNode(xmlvar(ind))
            Else
                Try
                    Select Case wert(k)

                        Case "Z"
                            ' Encoding to UTF-8 and back returns the same text for well-formed
                            ' strings, while lone surrogate characters become U+FFFD.
                            xmlTextNode = xmlDoc.CreateTextNode(System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetBytes(AuftTab.Fields(typ(k)).Value.ToString)))
                        Case "D"
                            xmlTextNode = xmlDoc.CreateTextNode(FormatDateTime(AuftTab.Fields(typ(k)).Value, DateFormat.ShortDate))
                        Case "DZ"
                            xmlTextNode = xmlDoc.CreateTextNode(FormatDateTime(AuftTab.Fields(typ(k)).Value, DateFormat.ShortTime))
                        Case "N0"
                            ' "###0" rounds to a whole number, so 3.6 gives "4". "####0.00" keeps
                            ' two places with the current culture's decimal separator.
                            xmlTextNode = xmlDoc.CreateTextNode(Format(AuftTab.Fields(typ(k)).Value, "###0"))
                        Case "N2"
                            xmlTextNode = xmlDoc.CreateTextNode(Format(AuftTab.Fields(typ(k)).Value, "####0.00"))
                    End Select
                Catch ex As Exception
                End Try
            End If
            xmlNodes.AppendChild(xmlElem)
            xmlElem.AppendChild(xmlTextNode)
        Next

        ' Sender address elements 6 to 15 come straight from AbholTab as text, with no format
        ' codes.
        For k = 6 To 15

            xmlElem = xmlDoc.CreateElement(tag(k))

            xmlTextNode = xmlDoc.CreateTextNode(System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetBytes(AbholTab.Fields(AbName(k - 6)).Value.ToString)))
            xmlNodes.AppendChild(xmlElem)
            xmlElem.AppendChild(xmlTextNode)

        Next

        ' Recipient, delivery options, notes and pickup times run to the end of tag, mixing
        ' AuftTab fields and xmlvar values.
        For k = 16 To tag.Length - 1
            xmlElem = xmlDoc.CreateElement(tag(k))
            If typ(k).Substring(0, 1) = "w" Then
                ind = CType(typ(k).Substring(1), Integer)
                xmlTextNode = xmlDoc.CreateTextNode(xmlvar(ind))
            Else
                Try
                    Select Case wert(k)

                        Case "Z"
                            xmlTextNode = xmlDoc.CreateTextNode(System.Text.Encoding.UTF8.GetString(System.Text.Encoding.UTF8.GetBytes(AuftTab.Fields(typ(k)).Value.ToString)))
                        Case "D"
                            xmlTextNode = xmlDoc.CreateTextNode(FormatDateTime(AuftTab.Fields(typ(k)).Value, DateFormat.ShortDate))
                        Case "DZ"
                            xmlTextNode = xmlDoc.CreateTextNode(FormatDateTime(AuftTab.Fields(typ(k)).Value, DateFormat.ShortTime))
                        Case "N0"
                            xmlTextNode = xmlDoc.CreateTextNode(Format(AuftTab.Fields(typ(k)).Value, "###0"))
                        Case "N2"
                            xmlTextNode = xmlDoc.CreateTextNode(Format(AuftTab.Fields(typ(k)).Value, "####0.00"))
                    End Select
                Catch ex As Exception
                    ' A field that fails to read or format produces an empty element instead of
                    ' stopping the export.
                    xmlTextNode = xmlDoc.CreateTextNode("")
                End Try
            End If
            xmlNodes.AppendChild(xmlElem)
            xmlElem.AppendChild(xmlTextNode)
        Next

        Dim utf8WithoutBom As New System.Text.UTF8Encoding(False)
        ' UTF8Encoding(False) writes no byte-order mark. The path joins InitialDirectory and
        ' FileName with "/".
        Dim objStream As New StreamWriter((xmlName.InitialDirectory + "/" + xmlName.FileName), False, utf8WithoutBom)
        xmlDoc.Save(objStream)
        objStream.Close()
        If Not demo Then

            ' If the FTP connection cannot be opened, the local file is deleted, the user is told
            ' to retry later, and nothing is sent.
            If Not mcl.FtpOpen(ftp_u, ftp_s, ftp_p) Then
                Try
                    Kill(xmlName.InitialDirectory + "/" + xmlName.FileName)
                Catch ex As Exception

                End Try
                MsgBox("Auftrag senden z.Zt. nicht möglich. Bitte später erneut versuchen.")
                Exit Sub
            End If
            ' DateiSenden returning 0 is treated as a failed transfer. The XML file then stays in
            ' ExpPfad and the connection is closed.
            schl = mcl.DateiSenden(FtpPfad, ExpPfad, xmlName.FileName)
            If schl = 0 Then
                MsgBox("Daten nicht gesendet. FTP-Übertragungsfehler")
                mcl.FtpClose()
                Exit Sub
            End If
            ' The local file is removed only after a successful upload.
            Kill(xmlName.InitialDirectory + "/" + xmlName.FileName)

            MsgBox("PickUp-Auftrag gesendet.", MsgBoxStyle.Information)
            mcl.FtpClose()
        Else
            ' In demo mode no FTP call is made, and the saved XML file remains in ExpPfad.
            MsgBox("Demo-Version. Es wurden keine Daten an PELVARIO gesendet!")
            schl = 1
        End If
    End Sub

End Class
