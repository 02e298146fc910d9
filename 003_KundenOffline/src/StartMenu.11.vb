' Builds a pickup-order export file from the current records of AuftTab and AbholTab, then sends
' it by FTP through mcl. SendenPU writes a header line and one semicolon-separated data line to
' ExpPfad, closes the file, and then, unless demo is set, opens the FTP connection and transfers
' the file. The local file is deleted when the connection cannot be opened or the transfer
' succeeds, and kept when the transfer returns zero.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports ADODB
Imports ADOX


Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    '--------------------------------------------------------------------------------------------------
    ' PickUp-Auftrag senden
    '--------------------------------------------------------------------------------------------------
    Public Sub SendenPU()
        ' The dialog is never shown; it only holds the generated file name and the target
        ' directory.
        Dim Datei As SaveFileDialog = New SaveFileDialog
        Dim ret, Termin, terminart As String
        Dim wert As Integer
        ' Den Default-Dateinamen setzen
        Dim DDT(7) As String
        ' The name is "Mex", then Kunde, then yyMMdd_ and HHmmss, then ".pu". Two sends for the
        ' same customer within one second therefore produce the same name.
        Datei.FileName = "Mex" + Kunde + Format(Date.Today, "yyMMdd_") + Format(TimeOfDay, "HHmmss") + ".pu"
        Datei.InitialDirectory = ExpPfad
        ' Both X and Y below are 1, so every PrintLine writes to this same file number.
        FileOpen(1, Datei.InitialDirectory + "/" + Datei.FileName, OpenMode.Output)
        ' Finally closes file number 1 also when a field cannot be written, so the next send can
        ' open it again.
        Try
            Dim X As Integer = 1
            ' The column order here must match the order of values in the data line below, since
            ' receivers can only pair them by position.
            PrintLine(X, "Version;MEXNr;Ref1;Ref2;Anr;AName;AName2;AAnspr;AStrasse;AHnr;ALKZ;APLZ;AOrt;ATelefon;ENr;EName;ENAme2;EAnspr;EStrasse;EHnr;EAdr2;ELKZ;EPLZ;EOrt;ETelefon;ETermin;EVon;EBis;EBest;PODArt;PODMeld;EPerszu;EZustell;EBestschick;ENachn;ENachnWert;ENachnArt;EZuVers;EZuWert;Inhalt;Rechan;Gewicht;Packstueck;VArt;VProd;AuftDat;NotizK;NotizE;NotizI;DDP;AbName;AbName2;AbAnspr;AbStrasse;AbHnr;AbAdr2;AbLKZ;AbPLZ;AbOrt;AbTelefon;AbDatum;AbVon;AbBis;UmstText1;UmstText2")
            ' DDT(1) to DDT(5) default to "J" and switch to "N" when their boolean field is False.
            ' Index 0 is never used, and 6 and 7 hold text rather than flags.
            DDT(1) = "J"
            DDT(2) = "J"
            DDT(3) = "J"
            DDT(4) = "J"
            DDT(5) = "J"
            ret = AuftTab.Fields("Rechan").Value.ToString
            ' A DBNull Rechan becomes an empty string through ToString, so it falls into the
            ' Versender case, like any value other than "J".
            If ret = "J" Then DDT(6) = "Empfänger" Else DDT(6) = "Versender"            ' Rechnungsempfänger oder -versender
            ret = AuftTab.Fields("Zoll").Value.ToString
            If ret = "Absender" Then DDT(7) = "DDP" Else DDT(7) = "DDU"                 ' Lieferung: Verzollt oder unverzollt
            ' Termin and terminart are either both filled or both empty. terminart is written in
            ' the column that the header names NotizI.
            If AuftTab.Fields("ETermin").Value Is DBNull.Value Then
                Termin = ""
                terminart = ""
            Else
                Termin = FormatDateTime(AuftTab.Fields("ETermin").Value, DateFormat.ShortDate)
                terminart = "Kunden-Termin"
            End If

            If AuftTab.Fields("EBest").Value = False Then DDT(1) = "N"
            If AuftTab.Fields("EPerszu").Value = False Then DDT(2) = "N"
            If AuftTab.Fields("EBestschick").Value = False Then DDT(3) = "N"
            If AuftTab.Fields("ENachn").Value = False Then DDT(4) = "N"
            If AuftTab.Fields("EZuVers").Value = False Then DDT(5) = "N"
            Dim Y As Integer = 1
            ' Numeric fields pass through Format. For example, a Gewicht of 12.5 becomes "12.50",
            ' using the current culture's decimal separator, and Packstueck is written as a whole
            ' number. The Ab columns come from AbholTab, and everything else comes from AuftTab.
            PrintLine(Y, Version + ";" + AuftTab.Fields("MEXNr").Value + ";" + AuftTab.Fields("Ref1").Value + ";" + AuftTab.Fields("Ref2").Value + ";" + AuftTab.Fields("ANr").Value + ";" + AuftTab.Fields("AName").Value + ";" + AuftTab.Fields("AName2").Value + ";" +
                 AuftTab.Fields("AAnspr").Value + ";" + AuftTab.Fields("AStrasse").Value + ";" + AuftTab.Fields("AHnr").Value + ";" + AuftTab.Fields("ALKZ").Value + ";" + AuftTab.Fields("APLZ").Value + ";" + AuftTab.Fields("AOrt").Value + ";" + AuftTab.Fields("ATelefon").Value + ";" + AuftTab.Fields("ENr").Value + ";" +
                 AuftTab.Fields("EName").Value + ";" + AuftTab.Fields("EName2").Value + ";" + AuftTab.Fields("EAnspr").Value + ";" + AuftTab.Fields("EStrasse").Value + ";" + AuftTab.Fields("EHnr").Value + ";" + AuftTab.Fields("EAdr2").Value + ";" +
                 AuftTab.Fields("ELKZ").Value + ";" + AuftTab.Fields("EPLZ").Value + ";" + AuftTab.Fields("EOrt").Value + ";" + AuftTab.Fields("ETelefon").Value + ";" + Termin + ";" +
                 FormatDateTime(AuftTab.Fields("EVon").Value, DateFormat.ShortTime) + ";" + FormatDateTime(AuftTab.Fields("EBis").Value, DateFormat.ShortTime) + ";" + DDT(1) + ";" + AuftTab.Fields("PODArt").Value + ";" + AuftTab.Fields("PODMeld").Value + ";" +
                 DDT(2) + ";" + AuftTab.Fields("EZustell").Value + ";" + DDT(3) + ";" + DDT(4) + ";" + Format(AuftTab.Fields("ENachnWert").Value, "0.00") + ";" +
                 AuftTab.Fields("ENachnArt").Value + ";" + DDT(5) + ";" + Format(AuftTab.Fields("EZuWert").Value, "0.00") + ";" +
                 AuftTab.Fields("Inhalt").Value + ";" + DDT(6) + ";" + Format(AuftTab.Fields("Gewicht").Value, "0.00") + ";" +
                 Format(AuftTab.Fields("Packstueck").Value, "0") + ";" + AuftTab.Fields("VArt").Value + ";" + AuftTab.Fields("VProd").Value + ";" + AuftTab.Fields("AuftDat").Value + ";" + AuftTab.Fields("NotizK").Value + ";" + AuftTab.Fields("NotizE").Value + ";" +
                 terminart + ";" + DDT(7) + ";" + AbholTab.Fields("AbName").Value + ";" + AbholTab.Fields("AbName2").Value + ";" + AbholTab.Fields("AbAnspr").Value + ";" + AbholTab.Fields("AbStrasse").Value + ";" + AbholTab.Fields("AbHnr").Value + ";" +
                 AbholTab.Fields("AbAdr2").Value + ";" + AbholTab.Fields("AbLKZ").Value + ";" + AbholTab.Fields("AbPLZ").Value + ";" + AbholTab.Fields("AbOrt").Value + ";" + AbholTab.Fields("AbTelefon").Value + ";" +
                 FormatDateTime(AbholTab.Fields("AbDatum").Value, DateFormat.ShortDate) + ";" + FormatDateTime(AbholTab.Fields("AbVon").Value, DateFormat.ShortTime) + ";" + FormatDateTime(AbholTab.Fields("AbBis").Value, DateFormat.ShortTime) + ";" +
                 AuftTab.Fields("UmstText1").Value.ToString + ";" + AuftTab.Fields("UmstText2").Value.ToString)
        Finally
            FileClose(1)
        End Try
        ' In demo mode, the file stays in ExpPfad and nothing is transferred.
        If Not demo Then
            ' If the connection cannot be opened, the file is deleted and any error from the
            ' deletion is ignored, so a later attempt writes a fresh file.
            If Not mcl.FtpOpen(ftp_u, ftp_s, ftp_p) Then
                Try
                    Kill(Datei.InitialDirectory + "/" + Datei.FileName)
                Catch ex As Exception
                End Try
                MsgBox("Auftrag senden z.Zt. nicht möglich. Bitte später erneut versuchen.")
                Exit Sub
            End If
            ' A zero result counts as a failed transfer. In that case the file remains in ExpPfad
            ' and the method returns without calling FtpClose.
            wert = mcl.DateiSenden(FtpPfad, ExpPfad, Datei.FileName)
            If wert = 0 Then
                MsgBox("Daten nicht gesendet. FTP-Übertragungsfehler")
                Exit Sub
            Else
                ' The local copy is removed only after a non-zero result, and the connection is
                ' then closed.
                Kill(Datei.InitialDirectory + "/" + Datei.FileName)
                MsgBox("PickUp-Auftrag gesendet.", MsgBoxStyle.Information)
                mcl.FtpClose()
            End If
        Else
            MsgBox("Demo-Version. Es wurden keine Daten an PELVARIO gesendet!")
            wert = 1
        End If
    End Sub


End Class
