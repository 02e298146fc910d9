Imports System.ComponentModel
Imports System.Globalization
Imports System.Text

Partial Module Module1

    ' Row in Empfaenger.EAdr_Anz or Absender.AAdr_Anz (-1 = none)
    Public EADr_Ind As Integer
    Public AAdr_ind As Integer
    Public docname As String
    Public rs As ADODB.Recordset
    ' Postcode/town look-up: start rows in OrteD, the pending match, 0 = sorted by postcode / 1 = by town
    Public im1, im2 As Integer
    Public eplz1, eort1 As String
    Public sortfeld As Integer
    ' True while postcode and town come from a stored address or a loaded order
    Public plz_sch As Boolean

    Public Const TrackLink As String = "http://www.versand.example/tracktrace.php?SendNr="

#Region "Prüfungen"

    ''' <summary>
    ''' An empty field is marked red and sets leer; the first empty field gets the focus.
    ''' leer is never reset.
    ''' </summary>
    Public Sub TestLeer(ByVal feld As Control, ByRef leer As Boolean)
        If Trim(feld.Text) = "" Then Markieren(feld, leer)
    End Sub

    ''' <summary>
    ''' A masked field counts as empty when nothing but separators and placeholders is entered.
    ''' </summary>
    Public Sub TestLeer(ByVal feld As MaskedTextBox, ByRef leer As Boolean)
        If Not feld.Text.Any(Function(c) Char.IsLetterOrDigit(c)) Then Markieren(feld, leer)
    End Sub

    Public Sub TestLeer(ByVal fld As ADODB.Field, ByRef leer As Boolean)
        If IsDBNull(fld.Value) OrElse Trim(CStr(fld.Value)) = "" Then leer = True
    End Sub

    Private Sub Markieren(ByVal feld As Control, ByRef leer As Boolean)
        If Not leer Then feld.Focus()
        feld.BackColor = Color.Red
        leer = True
    End Sub

    ''' <summary>
    ''' Non-numeric values (Null and empty too) set fehl; 0 is allowed.
    ''' </summary>
    Public Sub testzahl(ByVal fld As ADODB.Field, ByRef fehl As Boolean)
        If Not IsNumeric(fld.Value) Then fehl = True
    End Sub

    ''' <summary>
    ''' Replaces characters that would split the ;-separated export files: ";" becomes "," and
    ''' line breaks become spaces.
    ''' </summary>
    Public Sub ZKTausch(ByVal feld As TextBoxBase)
        Dim txt As String = feld.Text.Replace(";", ",").Replace(vbCrLf, " ").Replace(vbCr, " ").Replace(vbLf, " ")
        If txt <> feld.Text Then feld.Text = txt
    End Sub

    ''' <summary>
    ''' Writes the amount back in German form with a decimal comma and 2 decimals, e.g. "12.5" becomes "12,50".
    ''' Unreadable or empty input becomes "0,00".
    ''' </summary>
    Public Sub ZahlConv(ByVal feld As TextBox)
        Dim de As New CultureInfo("de-DE")
        Dim wert As Double
        If Not Double.TryParse(Trim(feld.Text).Replace(".", ","), NumberStyles.Number, de, wert) Then wert = 0
        feld.Text = wert.ToString("0.00", de)
    End Sub

    ''' <summary>
    ''' Checks postcode and town for Germany against PLZ_Orte. 0 = valid, 1 = postcode unknown,
    ''' 2 = town does not match the postcode; on an error it is reported and the field marked.
    ''' </summary>
    Public Function EPLZSuchen(ByVal land As ComboBox, ByVal plz As TextBox, ByVal ort As TextBox) As Integer
        Dim plzda As Boolean = False
        If land.Text <> "Deutschland" Then Return 0
        With StartMenu.PLZTab
            If .RecordCount > 0 Then .MoveFirst()
            Do Until .EOF
                If .Fields("Plz").Value.ToString = Trim(plz.Text) Then
                    plzda = True
                    If UCase(.Fields("Ortname").Value.ToString) = UCase(Trim(ort.Text)) Then Return 0
                End If
                .MoveNext()
            Loop
        End With
        If Not plzda Then
            plz.Focus()
            plz.BackColor = Color.Red
            MsgBox("Postleitzahl " & plz.Text & " nicht gefunden.", MsgBoxStyle.Critical)
            Return 1
        End If
        ort.Focus()
        ort.BackColor = Color.Red
        MsgBox("Ort " & ort.Text & " passt nicht zur Postleitzahl " & plz.Text & ".", MsgBoxStyle.Critical)
        Return 2
    End Function

#End Region

#Region "PLZ/Ort-Suche"
    ' For OrteD (StartMenu) and OrteD2 (EAdrNeu): column 0 = country (hidden), 1 = Plz,
    ' 2 = Ortname. Only German postcodes are searched, and only while the field has the focus.

    Private Function Ohne_Umlaut(ByVal txt As String) As String
        Return txt.ToUpper.Replace("Ä", "A").Replace("Ö", "O").Replace("Ü", "U")
    End Function

    ' Scrolls row i to the top, selects it and keeps it as the pending match
    Private Sub Zeige(ByVal grid As DataGridView, ByVal i As Integer)
        grid.FirstDisplayedScrollingRowIndex = i
        grid.ClearSelection()
        grid.Rows(i).Selected = True
        eplz1 = grid.Item(1, i).Value.ToString : eort1 = grid.Item(2, i).Value.ToString
    End Sub

    Public Sub eplz_change(ByVal plz As TextBox, ByVal land As ComboBox, ByVal ort As TextBox, ByVal grid As DataGridView, ByVal naechst As Control)
        Dim i As Integer
        Dim plz2 As String
        If Not plz.Focused Then Exit Sub
        eort1 = "" : eplz1 = ""
        If plz.Text = "" Or land.Text <> "Deutschland" Then
            grid.Visible = False
            Exit Sub
        End If
        If sortfeld = 1 Then
            grid.Sort(grid.Columns(1), ListSortDirection.Ascending)
            sortfeld = 0
        End If
        plz2 = Left(plz.Text, 2)
        ' Start row from su1/suind1 by the first two digits
        If plz.Text.Length <= 2 Or im1 = 0 Then
            For i = 1 To StartMenu.su1.Length - 1
                If StartMenu.su1(i) = plz2 Then im1 = StartMenu.suind1(i) : Exit For
            Next
        End If
        grid.Visible = True
        For i = im1 To grid.Rows.Count - 1
            If Left(grid.Item(1, i).Value.ToString, plz.Text.Length) = plz.Text Then
                Zeige(grid, i)
                ' A complete postcode with only one town is taken at once.
                If plz.Text.Length = 5 AndAlso (i = grid.Rows.Count - 1 OrElse grid.Item(1, i + 1).Value.ToString <> plz.Text) Then
                    grid.Visible = False
                    ort.Text = grid.Item(2, i).Value.ToString
                    eort1 = "" : eplz1 = ""
                    naechst.Focus()
                End If
                Exit For
            End If
            If Left(grid.Item(1, i).Value.ToString, plz.Text.Length) > plz.Text Then grid.Visible = False : Exit For
        Next
    End Sub

    Public Sub Eplz_Lost(ByVal plz As TextBox, ByVal ort As TextBox, ByVal grid As DataGridView)
        plz.BackColor = Color.White
        ' If the list has the focus, the user picks there.
        If grid.Focused Then eort1 = "" : eplz1 = "" : Exit Sub
        grid.Visible = False
        If eplz1 <> "" Then plz.Text = eplz1
        If eort1 <> "" Then ort.Text = eort1
        im1 = 0 : eort1 = "" : eplz1 = ""
    End Sub

    ''' <summary>
    ''' Up/Down move through the open list, Enter goes to the next field (leaving the field takes
    ''' the pending match).
    ''' </summary>
    Public Sub eplzeortkey(ByVal e As KeyEventArgs, ByVal grid As DataGridView, ByVal naechst As Control)
        Dim i As Integer
        If e.KeyValue = Keys.Enter Then
            naechst.Focus()
        ElseIf grid.Visible Then
            If grid.SelectedRows.Count > 0 Then i = grid.SelectedRows(0).Index Else i = grid.FirstDisplayedScrollingRowIndex
            If e.KeyValue = Keys.Down And i < grid.Rows.Count - 1 Then
                Zeige(grid, i + 1)
            ElseIf e.KeyValue = Keys.Up And i > 0 Then
                Zeige(grid, i - 1)
                e.Handled = True
            End If
        End If
    End Sub

    Public Sub eort_change(ByVal ort As TextBox, ByVal land As ComboBox, ByVal grid As DataGridView)
        Dim i, l As Integer
        Dim ortsuch, ort2 As String
        If Not ort.Focused Then Exit Sub
        eort1 = "" : eplz1 = ""
        If ort.Text = "" Or land.Text <> "Deutschland" Then
            grid.Visible = False
            Exit Sub
        End If
        ' suind2 counts the rows in town order.
        If sortfeld = 0 Then
            grid.Sort(grid.Columns(2), ListSortDirection.Ascending)
            sortfeld = 1
        End If
        ortsuch = Ohne_Umlaut(ort.Text)
        ' Start row from su2/suind2 by the first one or two letters
        l = Math.Min(ortsuch.Length, 2)
        i = 1
        Do While i < StartMenu.su2.Length AndAlso StartMenu.su2(i) IsNot Nothing AndAlso StartMenu.su2(i) <> "  "
            If StartMenu.su2(i).Substring(0, l) = ortsuch.Substring(0, l) Then Exit Do
            i = i + 1
        Loop
        If i >= StartMenu.su2.Length OrElse StartMenu.su2(i) Is Nothing OrElse StartMenu.su2(i) = "  " Then Exit Sub
        im2 = StartMenu.suind2(i)
        grid.Visible = True
        For i = im2 To grid.Rows.Count - 1
            ort2 = Ohne_Umlaut(grid.Item(2, i).Value.ToString)
            l = Math.Min(ort2.Length, ortsuch.Length)
            If ort2.Substring(0, l) = ortsuch Then
                Zeige(grid, i)
                Exit For
            ElseIf ort2.Substring(0, l) > ortsuch Then
                grid.Visible = False
                Exit For
            End If
        Next
    End Sub

    Public Sub eort_lost(ByVal ort As TextBox, ByVal plz As TextBox, ByVal grid As DataGridView)
        ort.BackColor = Color.White
        If grid.Focused Then eort1 = "" : eplz1 = "" : Exit Sub
        grid.Visible = False
        If eplz1 <> "" Then plz.Text = eplz1
        If eort1 <> "" Then ort.Text = eort1
        im2 = 0 : eplz1 = "" : eort1 = ""
    End Sub

#End Region

#Region "Verschlüsselung"

    ''' <summary>
    ''' XORs the text byte by byte (UTF-8) with the key; the result is Base64.
    ''' </summary>
    Public Function Krypt(ByVal text As String, ByVal schluessel As String) As String
        Return Convert.ToBase64String(XorSchl(Encoding.UTF8.GetBytes(If(text, "")), schluessel))
    End Function

    ''' <summary>
    ''' Reverse of Krypt; an empty or missing value gives "".
    ''' </summary>
    Public Function EnKrypt(ByVal text As String, ByVal schluessel As String) As String
        If String.IsNullOrEmpty(text) Then Return ""
        Return Encoding.UTF8.GetString(XorSchl(Convert.FromBase64String(text), schluessel))
    End Function

    ''' <summary>
    ''' Customer number encrypted and encoded for the URL.
    ''' </summary>
    Public Function Krypt2(ByVal kunde As String) As String
        Return Uri.EscapeDataString(Krypt(kunde, "<encryption-key>"))
    End Function

    Private Function XorSchl(ByVal daten() As Byte, ByVal schluessel As String) As Byte()
        Dim s() As Byte = Encoding.UTF8.GetBytes(schluessel)
        For i As Integer = 0 To daten.Length - 1
            daten(i) = daten(i) Xor s(i Mod s.Length)
        Next
        Return daten
    End Function

#End Region

#Region "EMail"

    Public Function MailText(ByVal vor() As String, ByVal link As String, ByVal nach() As String) As String
        Dim txt As String = ""
        If vor IsNot Nothing Then
            For i As Integer = 0 To vor.Length - 1
                txt = txt & vor(i) & vbNewLine
            Next
        End If
        txt = txt & vbNewLine & link & vbNewLine & vbNewLine
        If nach IsNot Nothing Then
            For i As Integer = 0 To nach.Length - 1
                txt = txt & nach(i) & vbNewLine
            Next
        End If
        Return txt
    End Function

    ''' <summary>
    ''' The port is converted to a number here; a non-numeric port throws.
    ''' </summary>
    Public Function SmtpVerb(ByVal server As String, ByVal port As String, ByVal ssl As Boolean, ByVal user As String, ByVal pw As String) As System.Net.Mail.SmtpClient
        Dim smtp As New System.Net.Mail.SmtpClient(server, port)
        smtp.DeliveryMethod = Net.Mail.SmtpDeliveryMethod.Network
        smtp.EnableSsl = ssl
        smtp.Credentials = New System.Net.NetworkCredential(user, pw)
        Return smtp
    End Function

    ''' <summary>
    ''' Sends the recipient (field EMail) of the current order the tracking link.
    ''' The record pointer stays where it is; errors are reported, not thrown.
    ''' </summary>
    Public Sub EMailTrack(ByVal AuftTab As ADODB.Recordset)
        Dim Mail As System.Net.Mail.MailMessage
        Dim nr, adr As String
        Dim eng As Boolean = False
        nr = AuftTab.Fields("MEXNr").Value.ToString
        adr = Trim(AuftTab.Fields("EMail").Value.ToString)
        If adr = "" Then Exit Sub
        If Not IsDBNull(AuftTab.Fields("DeuEng").Value) Then eng = AuftTab.Fields("DeuEng").Value
        With StartMenu
            Try
                Mail = New System.Net.Mail.MailMessage(.SmtpAbs, adr)
            Catch ex As Exception
                MsgBox("Fehler EMail-Adresse. Email für Sendungsverfolgung nicht gesendet." & vbNewLine & nr)
                Exit Sub
            End Try
            If eng Then
                Mail.Subject = "Shipment " & nr
                Mail.Body = MailText(.TextVor_e, TrackLink & nr, .TextNach_e)
            Else
                Mail.Subject = "Sendung " & nr
                Mail.Body = MailText(.TextVor, TrackLink & nr, .TextNach)
            End If
            Try
                SmtpVerb(.SmtpServer, .SmtpPort, .SmtpSSL, .SmtpUser, .SmtpPassw).Send(Mail)
            Catch ex As Exception
                MsgBox("Fehler EMail-Versand. Email für Sendungsverfolgung nicht gesendet." & vbNewLine & nr, MsgBoxStyle.Critical)
            End Try
            Mail.Dispose()
        End With
    End Sub

#End Region

End Module
