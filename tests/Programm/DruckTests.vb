' Jobs of printing: shipping form and label, day-end protocol, printer lists. Printed pages land as PDF
' files of the cups-pdf printer "PDF".
Imports System.Windows.Forms
Imports Kunden_Offline

Public Class DruckTests
    Inherits ProgrammTest

    ''' <summary>
    ''' Fixed order data: 12.5 kg gives the '12,50 kg' the form test looks for. gesendet sets both
    ''' send flags.
    ''' </summary>
    Private Sub Auftrag(nr As String, gesendet As Boolean)
        Abfrage("insert into Auftrag (MEXNr, Ref1, ANr, AName, ALKZ, APLZ, AOrt, EName, EStrasse, EHnr, ELKZ, EPLZ, EOrt," &
                " Gewicht, Packstueck, VArt, AuftDat, SendKZ, SendKZ2) values (@p0, 'R1', '4711', 'Muster Versand GmbH', 'D'," &
                " '01187', 'Dresden', 'Bäckerei Korn', 'Marktplatz', '3', 'D', '04109', 'Leipzig', 12.5, 2, 'Paket', @p1, @p2, @p2)",
                nr, Date.Today, gesendet)
    End Sub

    <TearDown>
    Public Sub AuftraegeLoeschen()
        ' Removes every order of these tests by its number prefix, sent or not.
        Abfrage("delete from Auftrag where MEXNr like '0994711109%'")
    End Sub

    ''' <summary>Text, page information and word boxes of the first PDF written since seit that holds nr.</summary>
    Private Function Pdf(seit As Date, nr As String) As String
        Dim ordner = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Polls up to 60 times with 500 ms pauses, about 30 seconds, because the printer writes
        ' the file outside the test process.
        For i = 1 To 60
            For Each d In If(Directory.Exists(ordner), Directory.GetFiles(ordner, "*.pdf"), {})
                ' Older files belong to earlier tests.
                If File.GetLastWriteTime(d) < seit Then Continue For
                ' First the plain text, then pdfinfo with page count and size, then the word boxes
                ' as bbox HTML; '-' sends pdftotext's output to standard output.
                Dim text = Ausgabe("pdftotext", """" & d & """ -") & Ausgabe("pdfinfo", """" & d & """") & Ausgabe("pdftotext", "-bbox """ & d & """ -")
                If text.Contains(nr) Then Return text
            Next
            Threading.Thread.Sleep(500)
        Next
        ' Assert.Fail throws, so the Return after it is never reached.
        Assert.Fail("no PDF with " & nr)
        Return ""
    End Function

    Private Function Ausgabe(prog As String, args As String) As String
        ' Standard output is redirected without the shell and read to its end before the process
        ' object is disposed.
        Using p = Process.Start(New ProcessStartInfo(prog, args) With {.UseShellExecute = False, .RedirectStandardOutput = True})
            Return p.StandardOutput.ReadToEnd()
        End Using
    End Function

    Private Sub VersandscheinDrucken(nr As String)
        Antwort(CType(Sub(f As Form)
                          Dim a = CType(f, AuftragsBearbeitung)
                          ' Refills the table and searches again, so that rows inserted after the
                          ' form was filled appear.
                          a.AuftragTableAdapter.Fill(a.Db_auf_off.Auftrag)
                          a.Suche_Click()
                          For Each r As DataGridViewRow In a.Auft_anz.Rows
                              ' Selects the order's row and deselects every other row.
                              r.Selected = CStr(r.Cells(1).Value) = nr
                          Next
                          a.AnzBear.PerformClick()
                      End Sub, Action(Of Form)))
        Tu(Sub() F.StartMenu.DruckVersandschein.PerformClick())
    End Sub

    <Test>
    Public Sub J19_VersandscheinUndLabel()
        ' One second back, so a PDF written in the same second still counts as new.
        Dim seit = Now.AddSeconds(-1)
        Auftrag("099471110901", False)
        Auftrag("099471110902", False)
        Tu(Sub()
               ' expl1 = 2 gives the two pages checked below, and LabelDr False prints the A4
               ' form.
               F.StartMenu.print1 = "PDF" : F.StartMenu.print3 = "PDF" : F.StartMenu.expl1 = 2
               Kunden_Offline.My.MySettings.Default.LabelDr = False
           End Sub)
        VersandscheinDrucken("099471110901")
        Dim text = Pdf(seit, "099471110901")
        StringAssert.Contains("Bäckerei Korn", text)
        StringAssert.Contains("12,50 kg", text)
        StringAssert.IsMatch("Pages: +2\s", text, "two copies")
        StringAssert.Contains("(A4)", text)
        ' With LabelDr True the same menu prints a label; it is switched back afterwards so later
        ' tests print forms.
        Tu(Sub() Kunden_Offline.My.MySettings.Default.LabelDr = True)
        VersandscheinDrucken("099471110902")
        Tu(Sub() Kunden_Offline.My.MySettings.Default.LabelDr = False)
        ' 288 x 432 points are 4 x 6 inches at 72 points per inch.
        StringAssert.Contains("288 x 432 pts", Pdf(seit, "099471110902"), "4x6 inch label")
    End Sub

    <Test>
    Public Sub J20_TagesabschlussVorschauUndErsatzdruck()
        Dim seit = Now.AddSeconds(-1)
        Auftrag("099471110911", False)
        Auftrag("099471110912", True)
        Dim vorschau As String = ""
        Antwort(CType(Sub(f As Form)
                          ' For the preview, records the form's type name and the lines collected
                          ' in Module1.pt, then closes the form.
                          vorschau = TypeName(f) & " " & String.Join(" ", Module1.pt.Cast(Of String)())
                          f.Close()
                      End Sub, Action(Of Form)))
        Tu(Sub()
               F.StartMenu.print2 = "PDF" : F.StartMenu.expl2 = 1
               F.StartMenu.VorschauTL.PerformClick()
           End Sub)
        ' The preview lists only the unsent 911, while the replacement print lists only the sent
        ' 912.
        StringAssert.StartsWith("PrintPreviewDialog", vorschau)
        StringAssert.Contains("099471110911", vorschau)
        StringAssert.DoesNotContain("099471110912", vorschau)
        Tu(Sub() F.StartMenu.ErsatzTL.PerformClick())
        Dim text = Pdf(seit, "099471110912")
        StringAssert.Contains("(Ersatzdruck)", text)
        StringAssert.DoesNotContain("099471110911", text)
        ' the 9 pt column titles are 9 pt high on paper, so the columns don't run into each other
        Dim m = System.Text.RegularExpressions.Regex.Match(text, "yMin=""([\d.]+)"" xMax=""[\d.]+"" yMax=""([\d.]+)"">Sendungsnr\.<")
        ' yMax minus yMin of the title word, parsed with a dot as the decimal separator.
        Dim hoehe = Double.Parse(m.Groups(2).Value, Globalization.CultureInfo.InvariantCulture) - Double.Parse(m.Groups(1).Value, Globalization.CultureInfo.InvariantCulture)
        Assert.That(hoehe, [Is].InRange(8.0, 9.5))
    End Sub

    <Test>
    Public Sub TagesabschlussNachDemSendenNurMitDenUebertragenen()
        Dim seit = Now.AddSeconds(-1)
        Auftrag("099471110921", False)
        Auftrag("099471110922", False)
        ' Only 921 is marked as transmitted in SendKZ2, so the protocol after sending must list it
        ' alone and without the replacement mark.
        Abfrage("update Auftrag set SendKZ2 = 1 where MEXNr = @p0", "099471110921")
        Tu(Sub()
               F.StartMenu.print2 = "PDF"
               F.StartMenu.DruckTag(True, True, True)
           End Sub)
        Dim text = Pdf(seit, "099471110921")
        StringAssert.DoesNotContain("099471110922", text)
        StringAssert.DoesNotContain("Ersatzdruck", text)
    End Sub

    <Test>
    Public Sub TagesabschlussSpaltenBleibenGetrennt()
        ' every shipped shipping type; reference, recipient and place in capitals, longer than the list's cuts
        Dim seit = Now.AddSeconds(-1)
        ' Inserts one order per VersArt row, numbered '0994711109' plus its SortFeld; a SortFeld
        ' of '03' gives the 099471110903 that Pdf waits for. Bez becomes the shipping type.
        Abfrage("insert into Auftrag (MEXNr, Ref1, EName, ELKZ, EPLZ, EOrt, Gewicht, Packstueck, VArt, AuftDat, SendKZ, SendKZ2)" &
                " select '0994711109' || SortFeld, 'RECHNUNG 2026/0815', 'NORDDEUTSCHE MÖBELWERKE GMBH', 'D', '41061', 'MÖNCHENGLADBACH'," &
                " 12.5, 2, Bez, @p0, 0, 0 from VersArt", Date.Today)
        Tu(Sub()
               F.StartMenu.print2 = "PDF"
               F.StartMenu.DruckTag(True, False, True)
           End Sub)
        Dim zahl = Function(g As System.Text.RegularExpressions.Group) Double.Parse(g.Value, Globalization.CultureInfo.InvariantCulture)
        ' Each word of the bbox output, with its left edge, top, right edge and text.
        Dim woerter = System.Text.RegularExpressions.Regex.Matches(Pdf(seit, "099471110903"), "xMin=""([\d.]+)"" yMin=""([\d.]+)"" xMax=""([\d.]+)"" yMax=""[\d.]+"">([^<]+)<").
            Cast(Of System.Text.RegularExpressions.Match)().Select(Function(m) New With {.x0 = zahl(m.Groups(1)), .y = zahl(m.Groups(2)), .x1 = zahl(m.Groups(3)), .t = m.Groups(4).Value}).ToList()
        ' The first occurrence of each column title gives that column's left edge.
        Dim titel = {"Sendungsnr.", "Referenz", "Empfänger", "Ort", "Versandart", "Pakete", "Gewicht"}.Select(Function(t) woerter.First(Function(w) w.t = t)).ToList()
        Dim spalten = titel.Select(Function(w) w.x0).ToList()
        ' Index of the last column starting at or left of x, with 0.5 pt tolerance; it is -1 left
        ' of the first column.
        Dim spalte = Function(x As Double) spalten.FindLastIndex(Function(s) s <= x + 0.5)
        ' titles, five orders and the sum: each word ends before the next column that holds a word of its row, the last 5 mm before the page's edge
        Dim zeilen = woerter.Where(Function(w) w.y > titel(0).y - 1 AndAlso w.y < titel(0).y + 6 * 13.6 + 1).ToList()
        ' The window reaches from the title row down six row steps of 13.6 pt, and five order
        ' numbers and the sum must fall inside it.
        Assert.AreEqual(6, zeilen.Where(Function(w) w.t.StartsWith("0994711109") Or w.t = "Summe:").Count())
        For Each w In zeilen
            ' The limit is the left edge of the nearest later column holding a word on the same
            ' line, within 1 pt. Without one it is 595 - 14: the A4 width in points less about 5
            ' mm.
            Dim rechts = zeilen.Where(Function(v) Math.Abs(v.y - w.y) < 1 AndAlso spalte(v.x0) > spalte(w.x0)).Select(Function(v) spalten(spalte(v.x0))).DefaultIfEmpty(595 - 14).Min()
            Assert.Less(w.x1, rechts, w.t & " runs into the next column")
        Next
    End Sub

    <Test>
    Public Sub J40_Druckerlisten()
        Dim listen As String = ""
        Antwort(CType(Sub(f As Form)
                          Dim d = CType(f, DruEin)
                          ' Cleared first, so that setting the item by value is what selects PDF.
                          d.Drucker2.SelectedIndex = -1
                          d.Drucker2.SelectedItem = "PDF"
                          ' Each list is joined with commas, so one 'PDF' per list means PDF is
                          ' the only printer offered.
                          listen = String.Join(";", {d.Drucker1, d.Drucker2, d.DruckerLabel}.Select(Function(c) String.Join(",", c.Items.Cast(Of String)())))
                          d.zurueck.PerformClick()
                      End Sub, Action(Of Form)))
        Tu(Sub()
               ' print2 is emptied beforehand, so the 'PDF' read afterwards comes from the choice
               ' in the dialog.
               F.StartMenu.print2 = Nothing
               F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick()
           End Sub)
        Assert.AreEqual("PDF;PDF;PDF", listen)
        Assert.AreEqual("PDF", Hole(Function() F.StartMenu.print2))
    End Sub
End Class
