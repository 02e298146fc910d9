Imports System.Drawing.Printing
Imports Lesnikowski.Barcode

Partial Public Class StartMenu

    ''' <summary>
    ''' Day-end list of today's orders on print2 (expl2 copies), as a preview when druck is False.
    ''' gesendet: the orders just transferred; otherwise with skz the unsent ones, without skz
    ''' (replacement print) the sent ones.
    ''' </summary>
    Public Sub DruckTag(ByVal skz As Boolean, ByVal gesendet As Boolean, ByVal druck As Boolean)
        Dim rsTag As New ADODB.Recordset
        Dim titel() As String = {"Sendungsnr.", "Referenz", "Empfänger", "Ort", "Versandart", "Pakete", "Gewicht"}
        Dim blz, zeile, anz, pak As Integer
        Dim gew As Double
        ' Module1's print arrays are shared by every print, so they are reset before filling, as
        ' in Dru_Versschein.
        kopf_leer()
        blatt_leer()
        rsTag.ActiveConnection = conDb
        ' gesendet takes precedence over skz; all three queries need an order date and sort by
        ' MEXNr.
        If gesendet Then
            rsTag.Open("Select * from Auftrag where SendKZ2=true and (SendKZ=false or SendKZ is null) and not AuftDat is null order by MEXNr")
        ElseIf skz Then
            rsTag.Open("Select * from Auftrag where (SendKZ=false or SendKZ is null) and not AuftDat is null order by MEXNr")
        Else
            rsTag.Open("Select * from Auftrag where SendKZ=true and not AuftDat is null order by MEXNr")
        End If
        ' Row 0 of each page holds the column titles, so orders start at row 1.
        kopf(0, skz, Today)
        TagZeile(0, 0, titel, FontStyle.Bold)
        zeile = 1
        Do Until rsTag.EOF
            ' The day filter is applied here: orders dated other than today and numbers beginning
            ' with "Gener" are neither listed nor counted.
            If rsTag.Fields("AuftDat").Value = Today And Not Wert(rsTag, "MEXNr").StartsWith("Gener") Then
                ' 49 orders a page, 11 pages at most
                If zeile = 50 Then
                    ' After page 10 (the eleventh), the loop ends, so later orders are left out of
                    ' both the list and the totals.
                    If blz = 10 Then Exit Do
                    blz += 1
                    kopf(blz, skz, Today)
                    TagZeile(blz, 0, titel, FontStyle.Bold)
                    zeile = 1
                End If
                ' Columns are cut to fit their width, e.g. country, postcode and town are joined
                ' as "D-12345 Town" and cut to 17 characters.
                TagZeile(blz, zeile, {Wert(rsTag, "MEXNr"), Strings.Left(Wert(rsTag, "Ref1"), 12), Strings.Left(Wert(rsTag, "EName"), 21),
                    Strings.Left(Wert(rsTag, "ELKZ") & "-" & Wert(rsTag, "EPLZ") & " " & Wert(rsTag, "EOrt"), 17), Strings.Left(Wert(rsTag, "VArt"), 11),
                    Wert(rsTag, "Packstueck"), Wert(rsTag, "Gewicht", "0.00") & " kg"}, FontStyle.Regular)
                anz += 1
                pak += rsTag.Fields("Packstueck").Value
                gew += rsTag.Fields("Gewicht").Value
                zeile += 1
            End If
            rsTag.MoveNext()
        Loop
        rsTag.Close()
        ' The sum goes on the row after the last order. On a full page that is row 50, at 30 + 50
        ' × 4.8 = 270 mm, which is the last row the arrays hold.
        TagZeile(blz, zeile, {"Summe: " & anz & " Sendungen", "", "", "", "", CStr(pak), Format(gew, "0.00") & " kg"}, FontStyle.Bold)
        docname = "Tagesabschlussprotokoll"
        ' blz counts from 0, so blz + 1 is the number of pages; druck False means preview.
        Module1.Drucken(blz + 1, print2, expl2, Not druck, False)
    End Sub

    Private Sub TagZeile(ByVal blz As Integer, ByVal zeile As Integer, ByVal werte() As String, ByVal stil As FontStyle)
        ' x positions in mm of the seven columns; y is 30 mm plus 4.8 mm per row, e.g. row 49 at
        ' 265.2 mm.
        Dim spx() As Single = {20, 43, 69, 116, 151, 176, 188}
        For sp As Integer = 0 To werte.Length - 1
            Module1.pt(blz, sp, zeile) = werte(sp)
            Module1.psp(blz, sp, zeile) = spx(sp)
            Module1.pz(blz, sp, zeile) = 30 + zeile * 4.8
            Module1.pstyle(blz, sp, zeile) = stil
        Next
    End Sub

    ''' <summary>
    ''' Shipping form of the current order in AuftTab (with abh the pickup address from AbholTab),
    ''' as a preview with dkz, else on print1 with expl1 copies.
    ''' </summary>
    Public Sub Dru_Vers(ByVal dkz As Boolean, ByVal abh As Boolean)
        ' Without abh, Nothing is passed, so the pickup block stays empty.
        Dru_Versschein(AuftTab, If(abh, AbholTab, Nothing), dkz, False, print1, expl1)
    End Sub

    ''' <summary>
    ''' As Dru_Vers, as a 4x6 inch label on print3.
    ''' </summary>
    Public Sub Dru_Vers_Label(ByVal dkz As Boolean, ByVal abh As Boolean)
        ' Uses the same copy count as the A4 form.
        Dru_Versschein(AuftTab, If(abh, AbholTab, Nothing), dkz, True, print3, expl1)
    End Sub

    ''' <summary>
    ''' Shipping form (A4) or label (4x6 inch) of the current row of auft, with the pickup address from
    ''' abhol unless Nothing. Also for ImportAuft's row that is not saved yet.
    ''' </summary>
    Public Sub Dru_Versschein(ByVal auft As ADODB.Recordset, ByVal abhol As ADODB.Recordset, ByVal dkz As Boolean, ByVal label As Boolean, ByVal drucker As String, ByVal expl As Integer)
        ' The number appears twice in the header: field 3 is printed as a barcode (kbc below),
        ' field 4 as text.
        Dim nr As String = Wert(auft, "MEXNr")
        ' On a label the title is empty, and Feld_Drucken skips empty text.
        Dim kw() As String = {If(label, "", "Versandschein"), Wert(auft, "VArt"), "Datum: " & Wert(auft, "AuftDat", "dd.MM.yyyy"), nr, nr}
        ' Header: x, y (mm), font size or barcode height (mm)
        Dim kl(,) As Double = If(label, New Double(,) {{0, 0, 0}, {5, 4, 12}, {5, 10, 8}, {8, 118, 20}, {8, 139, 12}},
            New Double(,) {{20, 13, 16}, {20, 22, 12}, {20, 30, 10}, {120, 12, 15}, {120, 29, 12}})
        ' Blocks sender, recipient, pickup address, shipment, options: x, y, line spacing (mm), font size
        Dim bl(,) As Double = If(label, {{5, 15, 3.2, 7}, {5, 42, 5.5, 12}, {55, 15, 3.2, 7}, {5, 90, 3.2, 7}, {57, 90, 2.8, 6}},
            {{20, 45, 5, 10}, {110, 45, 6, 12}, {20, 95, 5, 10}, {20, 150, 5.5, 10}, {110, 150, 5.5, 10}})
        Dim block(4) As List(Of String)
        block(0) = New List(Of String) From {"Absender (Kundennr. " & Wert(auft, "ANr") & ")", Wert(auft, "AName"), Wert(auft, "AName2"), Wert(auft, "AAnspr"),
            Wert(auft, "AStrasse") & " " & Wert(auft, "AHnr"), Wert(auft, "ALKZ") & "-" & Wert(auft, "APLZ") & " " & Wert(auft, "AOrt"), "Tel. " & Wert(auft, "ATelefon")}
        block(1) = New List(Of String) From {"Empfänger", Wert(auft, "EName"), Wert(auft, "EName2"), Wert(auft, "EAnspr"), Wert(auft, "EStrasse") & " " & Wert(auft, "EHnr"),
            Wert(auft, "EAdr2"), Wert(auft, "ELKZ") & "-" & Wert(auft, "EPLZ") & " " & Wert(auft, "EOrt"), "Tel. " & Wert(auft, "ETelefon")}
        block(2) = New List(Of String)
        If abhol IsNot Nothing Then
            block(2).AddRange({"Abholadresse", Wert(abhol, "AbName"), Wert(abhol, "AbName2"), Wert(abhol, "AbAnspr"), Wert(abhol, "AbStrasse") & " " & Wert(abhol, "AbHnr"),
                Wert(abhol, "AbAdr2"), Wert(abhol, "AbLKZ") & "-" & Wert(abhol, "AbPLZ") & " " & Wert(abhol, "AbOrt"), "Tel. " & Wert(abhol, "AbTelefon"),
                "Abholung am " & Wert(abhol, "AbDatum", "dd.MM.yyyy") & " " & Wert(abhol, "AbVon", "HH:mm") & " - " & Wert(abhol, "AbBis", "HH:mm")})
        End If
        block(3) = New List(Of String) From {"Sendung", "Gewicht: " & Wert(auft, "Gewicht", "0.00") & " kg", "Packstücke: " & Wert(auft, "Packstueck"),
            "Inhalt: " & Wert(auft, "Inhalt"), "Referenz: " & Wert(auft, "Ref1"), "Referenz 2: " & Wert(auft, "Ref2")}
        ' The raw value is tested so an empty date adds no line; only then is it formatted.
        If Wert(auft, "ETermin") <> "" Then block(3).Add("Termin: " & Wert(auft, "ETermin", "dd.MM.yyyy") & " " & Wert(auft, "EVon", "HH:mm") & " - " & Wert(auft, "EBis", "HH:mm"))
        block(4) = New List(Of String) From {"Optionen"}
        ' Yes/no fields arrive as text from Wert, so True compares as "True".
        If Wert(auft, "EBest") = "True" Then block(4).AddRange({"Zustellbestätigung: " & Wert(auft, "PODArt"), "  " & Wert(auft, "PODMeld")})
        If Wert(auft, "EPerszu") = "True" Then block(4).Add("Persönliche Zustellung")
        If Wert(auft, "EZustell") <> "" Then block(4).Add("Zustelloption: " & Wert(auft, "EZustell"))
        If Wert(auft, "ENachn") = "True" Then block(4).Add("Nachnahme: " & Wert(auft, "ENachnWert", "0.00") & " EUR " & Wert(auft, "ENachnArt"))
        If Wert(auft, "EZuVers") = "True" Then block(4).Add("Versicherung: " & Wert(auft, "EZuWert", "0.00") & " EUR")
        ' Only "J" makes the recipient pay; any other value, empty included, prints the sender.
        block(4).Add("Frachtzahler: " & If(Wert(auft, "Rechan") = "J", "Empfänger", "Absender"))
        If Wert(auft, "ELKZ") <> "D" Then block(4).Add("Zoll: " & Wert(auft, "Zoll"))
        If Wert(auft, "NotizK") <> "" Then block(4).Add("Notiz: " & Wert(auft, "NotizK"))
        kopf_leer()
        blatt_leer()
        For feld As Integer = 0 To 4
            Module1.kt(0, feld) = kw(feld)
            Module1.ksp(0, feld) = kl(feld, 0)
            Module1.kz(0, feld) = kl(feld, 1)
            Module1.kfont(0, feld) = kl(feld, 2)
            ' All header fields are bold except the date (field 2).
            Module1.kstyle(0, feld) = If(feld = 2, FontStyle.Regular, FontStyle.Bold)
        Next
        Module1.kbc(0, 3) = True
        For sp As Integer = 0 To 4
            ' Drops lines that carry no value: empty ones, a bare "Tel.", and labels such as
            ' "Referenz 2: " that trim to an ending colon. Removing them first closes the gaps in
            ' the spacing below.
            block(sp).RemoveAll(Function(z) z.Trim() = "" Or z.Trim() = "Tel." Or z.Trim().EndsWith(":"))
            For zeile As Integer = 0 To block(sp).Count - 1
                Module1.pt(0, sp, zeile) = block(sp)(zeile)
                Module1.psp(0, sp, zeile) = bl(sp, 0)
                Module1.pz(0, sp, zeile) = bl(sp, 1) + zeile * bl(sp, 2)
                Module1.pfont(0, sp, zeile) = bl(sp, 3)
                Module1.pstyle(0, sp, zeile) = If(zeile = 0, FontStyle.Bold, FontStyle.Regular)
            Next
        Next
        ' Created once and kept; Feld_Drucken sets its Number for each barcode field and renders
        ' it.
        If barcode Is Nothing Then barcode = BarcodeFactory.GetBarcode(Symbology.Code128)
        docname = "Versandschein " & nr
        Module1.Drucken(1, drucker, expl, dkz, label)
    End Sub

    ''' <summary>
    ''' Field value as text; DBNull gives "". fmt formats numbers and dates/times.
    ''' </summary>
    Private Function Wert(ByVal rs As ADODB.Recordset, ByVal name As String, Optional ByVal fmt As String = "") As String
        Dim v As Object = rs.Fields(name).Value
        ' Numbers are tested before dates, so a numeric value is formatted as a number. If fmt is
        ' given but the value is neither, the plain text is returned.
        If fmt <> "" And IsNumeric(v) Then Return Format(CDbl(v), fmt)
        If fmt <> "" And IsDate(v) Then Return Format(CDate(v), fmt)
        ' Convert.ToString turns DBNull into "".
        Return Convert.ToString(v)
    End Function

    ''' <summary>
    ''' Fills the printer lists of the print settings with the installed printers and selects
    ''' print1, print2 and print3.
    ''' </summary>
    Public Sub DruckerAusw()
        ' Each installed printer is offered in all three lists, so any of them can serve for
        ' forms, day lists or labels.
        For Each dr As String In PrinterSettings.InstalledPrinters
            DruEin.Drucker1.Items.Add(dr)
            DruEin.Drucker2.Items.Add(dr)
            DruEin.DruckerLabel.Items.Add(dr)
        Next
        DruEin.Drucker1.SelectedItem = print1
        DruEin.Drucker2.SelectedItem = print2
        DruEin.DruckerLabel.SelectedItem = print3
    End Sub
End Class
