' Jobs of the order import: the manual import wizard, the import settings, the automatic import from a
' folder and the correction of an order that failed its checks.
Imports System.Windows.Forms
Imports Kunden_Offline

Public Class ImportTests
    Inherits ProgrammTest

    ''' <summary>A ;-separated file with a header row in folder ordner; the second order (type Paket)
    ''' lacks the recipient's street.</summary>
    Private Shared Function Datei(ordner As String, name As String, ref As String) As String
        ' Daten is joined to ordner without a separator, so Daten must end in one. CreateDirectory
        ' does nothing if the folder already exists, which lets several tests put files into
        ' "auto".
        Directory.CreateDirectory(Daten & ordner)
        Dim pfad = Daten & ordner & "/" & name
        ' Weights use a decimal point ("2.5"), which is why Zuordnen ticks DezPunkt. The "Name"
        ' column has no target of the same name, so it needs the manual mapping to EName.
        File.WriteAllLines(pfad, {"Ref1;VArt;Name;EStrasse;EHnr;ELKZ;EPLZ;EOrt;Gewicht;Packstueck",
                                  ref & "-1;EXPRESS NATIONAL;Import Eins;Marktplatz;3;D;04109;Leipzig;2.5;1",
                                  ref & "-2;Paket;Import Zwei;;4;D;04109;Leipzig;1;2"})
        Return pfad
    End Function

    ''' <summary>Picks a file in the program's OpenFileDialog (Mono's dialog: file name box and "Open").</summary>
    Private Shared Sub Waehle(pfad As String)
        Antwort(CType(Sub(d As Form)
                          ' The file name box is the one ComboBox with DropDown style. Its text,
                          ' followed by "Open", selects the file.
                          d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = pfad
                          d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                      End Sub, Action(Of Form)))
    End Sub

    ''' <summary>Picks the file, point decimals, auto mapping, then "Name" mapped to EName by clicking
    ''' source and target as a person does.</summary>
    Private Shared Sub Zuordnen(i As ImportAuft, pfad As String)
        ' Waehle registers the file dialog's handler before SuchDat, whose click opens that
        ' dialog.
        Waehle(pfad)
        i.SuchDat.PerformClick()
        i.weiter1.PerformClick()
        i.DezPunkt.Checked = True
        i.weiter2.PerformClick()
        i.AutoZuo.PerformClick()
        ' OnClick is protected, so it is called through reflection. The list views' click handling
        ' reads the selected item, so Selected is set before each call. In Quelle the column name
        ' sits in SubItems(1), in Ziel in the item's own text.
        Dim klick = GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        i.Quelle.Items.Cast(Of ListViewItem)().First(Function(x) x.SubItems(1).Text = "Name").Selected = True
        klick.Invoke(i.Quelle, {EventArgs.Empty})
        i.Ziel.Items.Cast(Of ListViewItem)().First(Function(x) x.Text = "EName").Selected = True
        klick.Invoke(i.Ziel, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Next free shipment number of a shipping type, read before an import so the numbers handed
    ''' out can be compared with it.
    ''' </summary>
    Private Function Frei(bez As String) As String
        Return CStr(Abfrage("select Nr_frei from VersArt where Bez = @p0", bez).Rows(0)(0))
    End Function

    Private Shared Function Naechste(nr As String) As String
        ' Keeps the first 8 characters and adds 1 to the rest, padded to at least 4 digits.
        ' Example: "AB12345600099" gives "AB123456" & "0100". The number must be longer than 8
        ' characters with a numeric tail.
        Return nr.Substring(0, 8) & (CInt(nr.Substring(8)) + 1).ToString("0000")
    End Function

    Private Function Auftraege(ref As String) As DataTable
        ' The pattern ref & "-%" together with order by Ref1 puts row "-1" at index 0 and row "-2"
        ' at index 1.
        Return Abfrage("select MEXNr, EName, EStrasse, Gewicht, Packstueck, VProd, ANr from Auftrag where Ref1 like @p0 order by Ref1", ref & "-%")
    End Function

    Private Shared Function Einstellungen() As Kunden_Offline.My.MySettings
        ' The same settings object that Reload and Save act on in the tests below.
        Return Kunden_Offline.My.MySettings.Default
    End Function

    ''' <summary>"Autom. Sendungsimport" on the files auftr*.csv in folder auto with the mapping of the
    ''' file's columns, polling every second; returns {timer running, entry enabled}.</summary>
    Private Shared Function AutoStart() As Boolean()
        ' Runs inside Hole, like all other access to the forms here.
        Return Hole(Function()
                        With Einstellungen()
                            .ImpDateiAuto = Daten & "auto/muster.csv"
                            .ImpDateiMask = "auftr*.csv"
                            .Separ = ";"c
                            .ImpLoeschAuto = True
                            .ImportTakt = 0
                            ' Quellname2Auto and Zielname2Auto are parallel lists: index k maps
                            ' source k to target k. They are cleared first so that repeated runs
                            ' do not append a second mapping.
                            .Quellname2Auto.Clear() : .Zielname2Auto.Clear()
                            For Each q In {"Ref1", "VArt", "Name", "EStrasse", "EHnr", "ELKZ", "EPLZ", "EOrt", "Gewicht", "Packstueck"}
                                .Quellname2Auto.Add(q) : .Zielname2Auto.Add(If(q = "Name", "EName", q))
                            Next
                        End With
                        F.DruEin.VSDruck.Checked = False
                        F.StartMenu.AutoSendungsimport.PerformClick()
                        ' The first value is Timer1's state and the second is whether the entry
                        ' group is enabled. The automatic test expects the timer running and entry
                        ' locked.
                        Return {F.StartMenu.Timer1.Enabled, F.StartMenu.GroupBox1.Enabled}
                    End Function)
    End Function

    Private Shared Sub AutoStopp()
        Tu(Sub()
               F.StartMenu.StopSendungsimportToolStripMenuItem.PerformClick()
               F.StartMenu.WindowState = FormWindowState.Normal
           End Sub)
    End Sub

    ''' <summary>
    ''' Manual import through the wizard with file deletion on and a fixed "inhalt". The complete
    ''' row gets the next EXPRESS NATIONAL number. The row without a street gets a "Gener" number
    ''' and leaves the Paket counter unchanged.
    ''' </summary>
    <Test>
    Public Sub J38_ManuellerImport()
        Dim pfad = Datei("manuell", "IMP-M.csv", "IMP-M")
        Dim express = Frei("EXPRESS NATIONAL"), paket = Frei("Paket")
        Antwort(Fuer(Of ImportAuft)(Sub(i)
                                         i.ImpLoesch.Checked = True
                                         Zuordnen(i, pfad)
                                         ' a fixed value by double-click on the target field
                                         i.Ziel.Items.Cast(Of ListViewItem)().First(Function(x) x.Text = "inhalt").Selected = True
                                         ' The answer "Ersatzteile" is given before the double
                                         ' click, which asks for the fixed value of target
                                         ' "inhalt". Every imported row receives it.
                                         Antwort("Ersatzteile")
                                         ' OnDoubleClick is protected too, so it is invoked
                                         ' through reflection like OnClick.
                                         GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(i.Ziel, {EventArgs.Empty})
                                         i.Weiter3.PerformClick()
                                         i.GenANR.Checked = True
                                         i.Import.PerformClick()
                                         ' Abbruch4 closes the wizard after the import has run.
                                         i.Abbruch4.PerformClick()
                                     End Sub))
        Tu(Sub() F.StartMenu.ImportAufträgeToolStripMenuItem.PerformClick())
        Dim t = Auftraege("IMP-M")
        Assert.AreEqual(2, t.Rows.Count)
        Assert.AreEqual({express, "Import Eins", "Marktplatz", 2.5, 1, "10000002", KundenNr}, t.Rows(0).ItemArray)
        StringAssert.StartsWith("Gener", CStr(t.Rows(1)(0)))
        ' The weight "1" comes back as the Double 1.0.
        Assert.AreEqual({"Import Zwei", 1.0, 2}, {t.Rows(1)(1), t.Rows(1)(3), t.Rows(1)(4)})
        ' The counters are read again after the import: EXPRESS moved on by one, and Paket is
        ' unchanged because its only row was refused.
        Assert.AreEqual({Naechste(express), paket}, {Frei("EXPRESS NATIONAL"), Frei("Paket")}, "the faulty row gives its number back")
        Assert.AreEqual({"Ersatzteile", "Ersatzteile"}, Abfrage("select inhalt from Auftrag where Ref1 like 'IMP-M-%'").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        ' The file that was picked is remembered in the ImpDatei setting.
        Assert.AreEqual(pfad, Hole(Function() Einstellungen().ImpDatei))
        Assert.IsFalse(File.Exists(pfad), "file deleted after import")
        ' an automatic import afterwards draws the number after the manual import's
        Datei("auto", "auftr4.csv", "IMP-N")
        ' Start and stop run back to back, so the automatic import must take files already in the
        ' folder when it starts. The number it hands out follows the manual import's, so both
        ' imports draw from one counter.
        AutoStart()
        AutoStopp()
        Assert.AreEqual(Naechste(express), Auftraege("IMP-N").Rows(0)(0))
    End Sub

    ''' <summary>
    ''' The wizard opened from "ImportEinstellungen" has only 3 pages and ends with "Beenden". It
    ''' stores the file, separator, delete flag and column mapping as settings for the automatic
    ''' import.
    ''' </summary>
    <Test>
    Public Sub J37_ImportEinstellungen()
        Dim pfad = Datei("muster", "IMP-E.csv", "IMP-E")
        Dim seiten As Object() = Nothing
        ' as on a fresh start after a manual import that deleted its file: the box is ticked already
        Tu(Sub()
               F.ImportAuft.ImpLoesch.Checked = True
               ' The setting is reset to its default first, so the True read back later can only
               ' come from the dialog. DefaultValue is held as text and converted with CBool.
               Einstellungen().ImpLoeschAuto = CBool(Einstellungen().Properties("ImpLoeschAuto").DefaultValue)
           End Sub)
        Antwort(Fuer(Of ImportAuft)(Sub(i)
                                         seiten = {i.TabControl1.TabPages.Count, i.Weiter3.Text, i.ImpLoesch.Checked}
                                         Zuordnen(i, pfad)
                                         i.Weiter3.PerformClick()
                                     End Sub))
        Tu(Sub() F.StartMenu.ImportEinstellungen.PerformClick())
        Assert.AreEqual({3, "Beenden", True}, seiten, "no import page, deleting shown ticked")
        ' Reload rereads the stored settings, so the asserts below see what the dialog saved and
        ' not only the values in memory.
        Tu(Sub() Einstellungen().Reload())
        Dim s = Hole(Function() Einstellungen())
        Assert.AreEqual({pfad, ";", "True"}, Hole(Function() {s.ImpDateiAuto, CStr(s.Separ), CStr(s.ImpLoeschAuto)}))
        Dim paare = Hole(Function() Enumerable.Range(0, s.Quellname2Auto.Count).Select(Function(k) s.Quellname2Auto(k) & ">" & s.Zielname2Auto(k)).ToList())
        ' The expected pair order differs from the file's column order, so the stored order is
        ' checked as well.
        Assert.AreEqual({"Ref1>Ref1", "Name>EName", "EStrasse>EStrasse", "EHnr>EHnr", "ELKZ>ELKZ", "EPLZ>EPLZ", "EOrt>EOrt",
                         "Gewicht>Gewicht", "Packstueck>Packstueck", "VArt>VArt"}, paare)
    End Sub

    ''' <summary>
    ''' The file present at the start is imported at once. A second file dropped in later is picked
    ''' up by the timer. The row without a street gets a "Gener" number and an error message.
    ''' </summary>
    <Test>
    Public Sub J34_AutomatischerImport()
        Dim pfad = Datei("auto", "auftr1.csv", "IMP-A")
        Dim express = Frei("EXPRESS NATIONAL"), paket = Frei("Paket")
        Assert.AreEqual({True, False}, AutoStart(), "polling runs, entry locked")
        ' a file put into the folder later is imported by the timer
        Datei("auto", "auftr3.csv", "IMP-T")
        Dim i = 0
        ' Polls for up to 50 × 200 ms = 10 s until both IMP-T rows exist.
        Do Until Auftraege("IMP-T").Rows.Count = 2 OrElse i = 50
            Threading.Thread.Sleep(200) : i += 1
        Loop
        AutoStopp()
        Assert.AreEqual(2, Auftraege("IMP-T").Rows.Count, "imported by Timer1")
        Dim t = Auftraege("IMP-A")
        Assert.AreEqual(2, t.Rows.Count)
        Assert.AreEqual({express, "Import Eins", "Marktplatz", 2.5, 1, "10000002", KundenNr}, t.Rows(0).ItemArray)
        Dim gener = CStr(t.Rows(1)(0))
        StringAssert.StartsWith("Gener", gener)
        Assert.Contains("Importfehler Sendung <" & gener & ">", Meldungen)
        ' IMP-A-1 took the first EXPRESS number and IMP-T-1 the next one, so the counter now
        ' stands two past the start. Both "-2" rows became "Gener", so Paket is unchanged.
        Assert.AreEqual({Naechste(express), Naechste(Naechste(express)), paket},
                        {Auftraege("IMP-T").Rows(0)(0), Frei("EXPRESS NATIONAL"), Frei("Paket")})
        Assert.IsFalse(File.Exists(pfad), "file deleted after import")
        ' one log file a second: read in the order they were written
        Dim log = Directory.GetFiles(Daten & "auto", "Mex*.log").OrderBy(Function(d) d).SelectMany(Function(d) File.ReadAllLines(d)).Where(Function(z) z.StartsWith("IMP-A-")).ToList()
        Assert.AreEqual({"IMP-A-1;" & express, "IMP-A-2;" & gener}, log)
    End Sub

    ''' <summary>
    ''' Two files are in the folder at the start. An unknown product on the first row and an unknown
    ''' customer (ANr column) on the first row of the second file skip only that row; the row after
    ''' each one is imported.
    ''' </summary>
    <Test>
    Public Sub J34_UnbekanntesProduktOderKundeUebersprungen()
        Dim pfad = Datei("auto", "auftr2.csv", "IMP-U")
        ' Only the first order's line contains "EXPRESS NATIONAL;", so only that row gets the
        ' unknown product.
        File.WriteAllText(pfad, File.ReadAllText(pfad).Replace("EXPRESS NATIONAL;", "EXPRES;"))
        File.WriteAllLines(Daten & "auto/auftr5.csv", {"Ref1;ANr;VArt;Name;EStrasse;EHnr;ELKZ;EPLZ;EOrt;Gewicht;Packstueck",
                                                       "IMP-K-1;0815;Paket;Kunde Fremd;Marktplatz;3;D;04109;Leipzig;1;1",
                                                       "IMP-K-2;" & KundenNr & ";Paket;Kunde Eigen;Marktplatz;3;D;04109;Leipzig;1;1"})
        AutoStart()
        AutoStopp()
        Assert.Contains("Ausgewähltes Produkt nicht vorhanden <EXPRES>", Meldungen)
        Dim t = Auftraege("IMP-U")
        Assert.AreEqual({"Import Zwei"}, t.Rows.Cast(Of DataRow).Select(Function(r) r(1)), "the next row is imported")
        Assert.AreEqual({"Kunde Eigen"}, Auftraege("IMP-K").Rows.Cast(Of DataRow).Select(Function(r) r(1)), "the row after an unknown customer is imported")
    End Sub

    ''' <summary>
    ''' A "Gener" order without a street is inserted directly. It is opened through "Importfehler",
    ''' corrected and saved. Saving replaces the generated number with the next Paket number and
    ''' advances the counter.
    ''' </summary>
    <Test>
    Public Sub J36_ImportfehlerKorrigieren()
        Dim paket = Frei("Paket")
        ' @p0 to @p2 are bound in order: the order date, then the two time values for EVon and
        ' EBis.
        Abfrage("insert into Auftrag (MEXNr, Ref1, ANr, AName, AAnspr, ALKZ, APLZ, AOrt, EName, EStrasse, EHnr, ELKZ, EPLZ," &
                " EOrt, Gewicht, Packstueck, VArt, VProd, AuftDat, EVon, EBis, SendKZ, SendKZ2)" &
                " values ('Gener08036', 'IMP-F-1', '4711', 'Muster Versand GmbH', 'Max Muster', 'D', '01187', 'Dresden'," &
                " 'Import Fehler', '', '5', 'D', '04109', 'Leipzig', 3, 1, 'Paket', '10000001', @p0, @p1, @p2, 0, 0)",
                Date.Today, #1899-12-30 08:00#, #1899-12-30 18:00#)
        Dim liste As List(Of String) = Nothing
        Tu(Sub() F.DruEin.VSDruck.Checked = False)
        Antwort(Fuer(Of AuftragsBearbeitung)(Sub(a)
                                                  liste = a.Auft_anz.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(1).Value)).ToList()
                                                  For Each r As DataGridViewRow In a.Auft_anz.Rows
                                                      ' Selection and current cell both point at the
                                                      ' Gener08036 row, so AnzBear acts on that row
                                                      ' whichever of the two it reads.
                                                      r.Selected = CStr(r.Cells(1).Value) = "Gener08036"
                                                      If r.Selected Then a.Auft_anz.CurrentCell = r.Cells(1)
                                                  Next
                                                  a.AnzBear.PerformClick()
                                              End Sub))
        Tu(Sub() F.StartMenu.Importfehler.PerformClick())
        Assert.Contains("Gener08036", liste)
        Assert.IsTrue(liste.All(Function(n) n.StartsWith("Gener")), "only Gener orders listed")
        ' The form shows the Paket number the order will get, and aend_gen marks it as a generated
        ' order being changed.
        Assert.AreEqual({paket, "True", "Import Fehler"}, Hole(Function() {F.StartMenu.MEXNr.Text, CStr(F.StartMenu.aend_gen), F.StartMenu.EName.Text}))
        Tu(Sub()
               F.StartMenu.EAdr.Text = "Marktplatz"
               F.StartMenu.AdrCtrl.Checked = False
               F.StartMenu.Speichern.PerformClick()
           End Sub)
        Dim t = Auftraege("IMP-F")
        Assert.AreEqual({paket, "Import Fehler", "Marktplatz"}, {t.Rows(0)(0), t.Rows(0)(1), t.Rows(0)(2)})
        Assert.AreEqual(0, Abfrage("select MEXNr from Auftrag where MEXNr = 'Gener08036'").Rows.Count)
        Assert.AreEqual(Naechste(paket), Frei("Paket"))
        Tu(Sub() F.StartMenu.Neu.PerformClick())
        ' opened with "Importierte Aufträge >" after "<" showed another order, the save goes to the generated one
        Abfrage("insert into Auftrag (MEXNr, Ref1, ANr, AName, ALKZ, APLZ, AOrt, EName, EStrasse, EHnr, ELKZ, EPLZ, EOrt, Gewicht," &
                " Packstueck, VArt, AuftDat, EVon, EBis, SendKZ, SendKZ2) select column1, column3, '4711', 'Muster Versand GmbH'," &
                " 'D', '01187', 'Dresden', column2, 'Marktplatz', '5', 'D', '04109', 'Leipzig', 3, 1, 'Paket', @p0, @p1, @p2, 0, 0" &
                " from (values ('099471103601', 'Vorher Gezeigt', 'IMP-F-2'), ('Gener08037', 'Import Weiter', 'IMP-F-3'))",
                Date.Today, #1899-12-30 08:00#, #1899-12-30 18:00#)
        Tu(Sub()
               With F.StartMenu
                   ' Choosing the first shipping type and clicking Neu resets the form before "<"
                   ' goes back to an earlier order.
                   .VArt.SelectedIndex = 0 : .Neu.PerformClick()
                   .zurück.PerformClick()
                   ' shown at a start with generated orders
                   .ivor.Visible = True
                   .ivor.PerformClick()
                   .AdrCtrl.Checked = False
                   .Speichern.PerformClick()
                   .Neu.PerformClick()
               End With
           End Sub)
        t = Auftraege("IMP-F")
        ' Ordered by Ref1, index 1 is IMP-F-2, which keeps its number, and index 2 is IMP-F-3,
        ' which gets the next Paket number.
        Assert.AreEqual({"099471103601", "Vorher Gezeigt", Naechste(paket), "Import Weiter"}, {t.Rows(1)(0), t.Rows(1)(1), t.Rows(2)(0), t.Rows(2)(1)})
    End Sub
End Class
