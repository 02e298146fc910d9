' Stand-in for the carrier's web price service asked by Preisanzeige: takes the posted query
' string of a shipment (Gewicht, Gew[]/Lae[]/Bre[]/Hoe[], ELand, VArt, NN, EB, VWert, UNF, DDP,
' Weekend) and answers a price from a simple rate table as plain text. Listens on 127.0.0.1 only.
' Start: mono Preisdienst.exe [port]   (port 8089 if none is given)
Imports System.Globalization
Imports System.Net
Imports System.Text

Module Preisdienst
    ReadOnly de As New CultureInfo("de-DE")

    Sub Main(args As String())
        Dim hl As New HttpListener
        hl.Prefixes.Add("http://127.0.0.1:" & If(args.Length > 0, args(0), "8089") & "/")
        hl.Start()
        Do
            Dim ctx As HttpListenerContext = hl.GetContext()
            Dim daten As String
            Using sr As New IO.StreamReader(ctx.Request.InputStream, Encoding.UTF8)
                daten = sr.ReadToEnd()
            End Using
            If daten = "" Then daten = ctx.Request.Url.Query.TrimStart("?"c)
            Dim b() As Byte = Encoding.UTF8.GetBytes(Preis(daten))
            ctx.Response.ContentType = "text/plain; charset=utf-8"
            ctx.Response.ContentLength64 = b.Length
            ctx.Response.OutputStream.Write(b, 0, b.Length)
            ctx.Response.Close()
        Loop
    End Sub

    Function Zahl(s As String) As Double
        Dim d As Double
        Double.TryParse(s.Replace(",", "."), NumberStyles.Float, CultureInfo.InvariantCulture, d)
        Return d
    End Function

    Function Eur(d As Double) As String
        Return d.ToString("0.00", de).PadLeft(9) & " EUR"
    End Function

    ' Rate per package by billed weight (the greater of real and volume weight L*B*H/5000).
    Function Paketpreis(kg As Double) As Double
        If kg <= 5 Then Return 6.9
        If kg <= 10 Then Return 8.9
        If kg <= 20 Then Return 12.9
        If kg <= 31.5 Then Return 16.9
        Return 16.9 + Math.Ceiling(kg - 31.5) * 0.6
    End Function

    Function Preis(daten As String) As String
        Dim w As New Dictionary(Of String, String)
        Dim gew, lae, bre, hoe As New List(Of Double)
        For Each teil As String In daten.Split("&"c)
            Dim i As Integer = teil.IndexOf("="c)
            If i < 0 Then Continue For
            Dim name As String = teil.Substring(0, i)
            Dim wert As String = Uri.UnescapeDataString(teil.Substring(i + 1).Replace("+", " ")).Trim
            Select Case name
                Case "Gew[]" : gew.Add(Zahl(wert))
                Case "Lae[]" : lae.Add(Zahl(wert))
                Case "Bre[]" : bre.Add(Zahl(wert))
                Case "Hoe[]" : hoe.Add(Zahl(wert))
                Case Else : w(name) = wert
            End Select
        Next
        If gew.Count = 0 And w.ContainsKey("Gewicht") Then gew.Add(Zahl(w("Gewicht")))
        If gew.Count = 0 Then Return "Keine Packstücke angegeben."

        Dim land As String = If(w.ContainsKey("ELand"), w("ELand"), "")
        Dim vart As String = If(w.ContainsKey("VArt"), w("VArt"), "")
        Dim ausland As Boolean = land <> "" And land <> "D"
        Dim sb As New StringBuilder
        Dim summe As Double = 0
        sb.AppendLine("Versandpreis (Richtpreis, netto)")
        sb.AppendLine("Empfänger: " & land & " " & If(w.ContainsKey("EPlz"), w("EPlz"), "") & " " & If(w.ContainsKey("EOrt"), w("EOrt"), ""))
        If vart <> "" Then sb.AppendLine("Versandart: " & vart)
        For p As Integer = 0 To gew.Count - 1
            Dim kg As Double = gew(p)
            If p < lae.Count And p < bre.Count And p < hoe.Count Then kg = Math.Max(kg, lae(p) * bre(p) * hoe(p) / 5000)
            Dim betrag As Double = Paketpreis(kg) * If(ausland, 2, 1)
            sb.AppendLine(("Paket " & (p + 1) & " (" & kg.ToString("0.0", de) & " kg)").PadRight(32) & Eur(betrag))
            summe += betrag
        Next
        Dim zuschlaege As New List(Of KeyValuePair(Of String, Double))
        If vart.ToUpper.Contains("EXPRESS") Then zuschlaege.Add(New KeyValuePair(Of String, Double)("Express", 9.5))
        If vart.EndsWith(" 12") Then zuschlaege.Add(New KeyValuePair(Of String, Double)("Zustellung bis 12 Uhr", 6))
        If w.ContainsKey("NN") Then zuschlaege.Add(New KeyValuePair(Of String, Double)("Nachnahme", 4.5))
        If w.ContainsKey("EB") Then zuschlaege.Add(New KeyValuePair(Of String, Double)("Empfangsbestätigung", 1.2))
        If w.ContainsKey("VWert") AndAlso Zahl(w("VWert")) > 0 Then
            zuschlaege.Add(New KeyValuePair(Of String, Double)("Versicherung", Math.Max(3, Zahl(w("VWert")) * 0.01)))
        End If
        If w.ContainsKey("UNF") Then zuschlaege.Add(New KeyValuePair(Of String, Double)("Unfrei", 2.5))
        If w.ContainsKey("DDP") Then zuschlaege.Add(New KeyValuePair(Of String, Double)("Verzollt (DDP)", 15))
        If w.ContainsKey("Weekend") Then zuschlaege.Add(New KeyValuePair(Of String, Double)("Samstagszustellung", 10))
        For Each z As KeyValuePair(Of String, Double) In zuschlaege
            sb.AppendLine(("Zuschlag " & z.Key).PadRight(32) & Eur(z.Value))
            summe += z.Value
        Next
        sb.AppendLine(New String("-"c, 45))
        sb.AppendLine("Gesamt".PadRight(32) & Eur(summe))
        Return sb.ToString().Replace(Environment.NewLine, vbCrLf)
    End Function
End Module
