' Jobs of the address forms, the recipient import, the price of a shipment and the program information.
Imports System.Windows.Forms
Imports Kunden_Offline

Public Class FormularTests
    Inherits ProgrammTest

    ''' <summary>
    ''' Fills the new-sender dialog and saves it, then checks the stored row and the entry screen's
    ''' sender box. The country box gets the full name "Deutschland", but the table is expected to
    ''' hold "D", so the save turns the name into its code.
    ''' </summary>
    <Test>
    Public Sub J32_AbsenderNeu()
        ' The handler for the dialog is handed to Antwort before the menu click that opens it. In
        ' the other order the dialog would open with nothing to fill it in.
        Antwort(Fuer(Of AAdrNeu)(Sub(a)
                                      a.ANummer.Text = "4712" : a.AName.Text = "Lager Nord" : a.AAnspr.Text = "Eva Nord"
                                      a.AAdr.Text = "Ringstraße" : a.ANr.Text = "7" : a.ALKZ.Text = "Deutschland"
                                      ' The postal code keeps its leading zero in the stored row,
                                      ' so it is stored as text and not as a number.
                                      a.APLZ.Text = "04103" : a.AOrt.Text = "Leipzig" : a.ATele.Text = "0341 99"
                                      a.AbsSpei.PerformClick()
                                  End Sub))
        Tu(Sub() F.StartMenu.AbsendNeu.PerformClick())
        Dim t = Abfrage("select Name1, Strasse, LKZ, PLZ, Ort from AAdressen where KdNr = @p0", "4712")
        Assert.AreEqual(1, t.Rows.Count)
        Assert.AreEqual({"Lager Nord", "Ringstraße", "D", "04103", "Leipzig"}, t.Rows(0).ItemArray)
        ' The entry screen's sender box shows Name1 and the contact person joined by " - ", here
        ' the two values typed above.
        Assert.AreEqual("Lager Nord - Eva Nord", Hole(Function() F.StartMenu.Absend.Text))
    End Sub

    ''' <summary>"Ändern" on the chosen sender, then the dialog's fields set by felder and "Speichern".</summary>
    Private Shared Sub Aendern(a As Absender, felder As Action(Of AAdrNeu))
        ' The handler is registered before AAend is clicked, because the click is what opens the
        ' AAdrNeu dialog.
        Antwort(Fuer(Of AAdrNeu)(Sub(n)
                                      felder(n)
                                      n.AbsSpei.PerformClick()
                                  End Sub))
        a.AAend.PerformClick()
    End Sub

    ''' <summary>
    ''' Changes only the phone number of the test customer's sender and checks that Name1 stays as
    ''' it was.
    ''' </summary>
    <Test>
    Public Sub J33_AbsenderAendern()
        Dim bedienbar As Boolean
        Antwort(Fuer(Of Absender)(Sub(a)
                                       bedienbar = a.AAend.CanSelect
                                       ' Both statements belong to the single-line If. When AAend
                                       ' cannot be selected, the dialog is cancelled so that
                                       ' control returns and the assert below reports it.
                                       If Not bedienbar Then a.DialogResult = DialogResult.Cancel : Return
                                       a.ASWert.Text = KundenNr
                                       ' Column 1 of row 0 picks the first row that the search on
                                       ' the customer number leaves in the grid.
                                       a.AAdr_Anz.CurrentCell = a.AAdr_Anz.Item(1, 0)
                                       Aendern(a, Sub(n) n.ATele.Text = "0351 7654321")
                                       a.AZurueck.PerformClick()
                                   End Sub))
        Tu(Sub() F.StartMenu.ÄndernToolStripMenuItem2.PerformClick())
        Assert.IsTrue(bedienbar, "Absender nicht bedienbar")
        Dim t = Abfrage("select Name1, Telefon from AAdressen where KdNr = @p0", KundenNr)
        Assert.AreEqual({"Muster Versand GmbH", "0351 7654321"}, t.Rows(0).ItemArray)
    End Sub

    ''' <summary>
    ''' Adds two senders, sorts the grid by ID and picks 4790 by its KdNr. It then changes the
    ''' street, searches by street and picks 4790 again to change the phone. The test checks that
    ''' both saves hit 4790 and that 4705 stays untouched.
    ''' </summary>
    <Test>
    Public Sub J33_AbsenderAendernNachSortierungUndSuche()
        For Each a In {"'4790', 'Zweigwerk', 'Udo Zweig'", "'4705', 'Filiale Süd', 'Ina Süd'"}
            ' Each array element gives KdNr, Name1 and Ansprech. The other five values are the
            ' same for both rows.
            Abfrage("insert into AAdressen (KdNr, Name1, Ansprech, Strasse, HNr, LKZ, PLZ, Ort) values (" & a & ", 'Ring', '1', 'D', '01187', 'Dresden')")
        Next
        Antwort(Fuer(Of Absender)(Sub(a)
                                       ' the list in ID order, as the program's start shows it
                                       a.AAdressenTableAdapter.Fill(a.Db_auf_off.AAdressen)
                                       ' After sorting, a row's position no longer matches the
                                       ' data's order, so Zeilenklick picks the row by its KdNr
                                       ' value and not by its index.
                                       a.AAdr_Anz.Sort(a.AAdr_Anz.Columns("ID"), System.ComponentModel.ListSortDirection.Ascending)
                                       Zeilenklick(a.AAdr_Anz, "KdNr", "4790")
                                       Aendern(a, Sub(n) n.AAdr.Text = "Werkstraße")
                                       a.ASFeld.Focus()
                                       a.ASFeld.SelectedItem = "Strasse"
                                       ' The search "Werk" on Strasse can only find 4790, whose
                                       ' street was changed to "Werkstraße" just before.
                                       a.ASWert.Text = "Werk"
                                       Zeilenklick(a.AAdr_Anz, "KdNr", "4790")
                                       Aendern(a, Sub(n) n.ATele.Text = "0351 479")
                                       a.AZurueck.PerformClick()
                                   End Sub))
        Tu(Sub() F.StartMenu.ÄndernToolStripMenuItem2.PerformClick())
        Dim t = Abfrage("select KdNr, Strasse, Telefon, Name1 || ' - ' || Ansprech from AAdressen order by Name1")
        ' DataTable.Select filters the rows by street. Exactly one KdNr must come back.
        Assert.AreEqual({"4790"}, t.Select("Strasse = 'Werkstraße'").Select(Function(r) r(0)), "only the sender chosen is changed")
        Assert.AreEqual("0351 479", t.Select("KdNr = '4790'")(0)(2))
        ' the entry screen lists every sender, and the one chosen is the one taken
        Dim liste = Hole(Function() F.StartMenu.Absend.Items.Cast(Of String)().OrderBy(Function(x) x).ToList())
        ' Both sides are sorted by name: the SQL by "order by Name1", the box items by OrderBy.
        ' The SQL joins Name1 and Ansprech with " - " in the same form as the box.
        Assert.AreEqual(t.Rows.Cast(Of DataRow)().Select(Function(r) r(3)), liste)
        Tu(Sub() F.StartMenu.Absend.SelectedItem = "Filiale Süd - Ina Süd")
        ' Choosing a sender in the box puts that sender's KdNr into ANr.
        Assert.AreEqual("4705", Hole(Function() F.StartMenu.ANr.Text))
    End Sub

    <Test>
    Public Sub J31_ImportEmpfaenger()
        Dim datei = Path.Combine(Daten, "empfaenger.csv")
        ' The file is written in the system's default encoding, so "Uferstraße" is only read back
        ' correctly if the import reads that same encoding.
        File.WriteAllLines(datei, {"Nr;Name1;Strasse;HNr;LKZ;PLZ;Ort;DeuEng",
                                   "E100;Korn Backwaren;Marktplatz;3;D;04109;Leipzig;0",
                                   "E101;;Lindenweg;9;D;10115;Berlin;0",
                                   "E100;Doppelt;Am Ring;1;D;10117;Berlin;0",
                                   "E102;Hotel Elbblick;Uferstraße;12;D;01067;Dresden;1"}, Text.Encoding.Default)
        ' The extra "OK" is for the message after the import, whose text is checked below.
        Antwort(Fuer(Of ImportEmpf)(Sub(i)
                                         i.ImportDatei.Text = datei
                                         i.Import.PerformClick()
                                     End Sub), "OK")
        Tu(Sub() F.StartMenu.ImportEpfängerToolStripMenuItem.PerformClick())
        StringAssert.Contains("2 Empfänger importiert", LetzteMeldung())
        StringAssert.Contains("2 Zeilen übersprungen (Zeile 3 4)", LetzteMeldung())
        Dim t = Abfrage("select Nr, Name1, Ort, DeuEng from EAdressen where Nr like 'E10%' order by Nr")
        Assert.AreEqual(2, t.Rows.Count)
        ' The first E100 (Korn Backwaren) is kept and the later duplicate is dropped.
        Assert.AreEqual({"E100", "Korn Backwaren", "Leipzig", False}, t.Rows(0).ItemArray)
        Assert.AreEqual({"E102", "Hotel Elbblick", "Dresden", True}, t.Rows(1).ItemArray)
    End Sub

    ''' <summary>
    ''' 2 pieces at a total of 10,00 kg give 5,0 kg each in the price text (10 / 2 = 5). Weight uses
    ''' a comma decimal.
    ''' </summary>
    <Test>
    Public Sub J16_PreisSendung()
        Dim text As String = ""
        Tu(Sub()
               F.StartMenu.Packstueck.Text = "2" : F.StartMenu.Gewicht.Text = "10,00"
               F.StartMenu.EPLZ.Text = "04103" : F.StartMenu.EOrt.Text = "Leipzig"
           End Sub)
        Antwort(Fuer(Of Preisanzeige)(Sub(p)
                                           text = p.Anzeige.Text
                                           p.Zurueck.PerformClick()
                                       End Sub))
        Tu(Sub() F.StartMenu.Preis.PerformClick())
        StringAssert.Contains("Paket 2 (5,0 kg)", text)
        StringAssert.Contains("04103 Leipzig", text)
        ' The total is not fixed, only its form: digits, a comma, two decimals and "EUR".
        StringAssert.IsMatch("Gesamt +\d+,\d\d EUR", text)
    End Sub

    ''' <summary>
    ''' The version label must have the form "Version d.dd" and equal the start screen's Version
    ''' value.
    ''' </summary>
    <Test>
    Public Sub J47_Info()
        Dim text As String = ""
        Antwort(Fuer(Of info)(Sub(i)
                                   text = i.Version.Text
                                   i.InfoOK.PerformClick()
                               End Sub))
        Tu(Sub() F.StartMenu.InfoToolStripMenuItem.PerformClick())
        StringAssert.IsMatch("^Version \d+\.\d\d$", text)
        Assert.AreEqual("Version " & Hole(Function() F.StartMenu.Version), text)
    End Sub
End Class
