' Jobs of order entry on the start screen: capture, open, change, copy and delete an order, stored
' addresses, postcode look-up, package list, recipient maintenance and the options dialog.
Imports System.Windows.Forms
Imports Kunden_Offline

''' <summary>
''' Each test drives the start screen through its controls and then checks the rows, files and
''' messages that result; most tests begin or end with Abbruch so the next test finds an empty entry
''' form.
''' </summary>
Public Class ErfassungTests
    Inherits ProgrammTest

    ''' <summary>The program's "Abbruch": an empty, editable entry form and browsing from the start.</summary>
    Private Sub Abbruch()
        Tu(Sub()
               ' VSDruck is unticked on every reset so no test inherits the setting from an
               ' earlier one.
               F.DruEin.VSDruck.Checked = False
               If Not F.StartMenu.Neu.Enabled Then F.StartMenu.VArt.SelectedIndex = 0
               F.StartMenu.Neu.PerformClick()
           End Sub)
    End Sub

    ''' <summary>Types a recipient in Leipzig and chooses the shipping type, as a person does.</summary>
    Private Sub Erfassen(vart As String, nr As String, name As String)
        ' Resetting first keeps fields left by an earlier test out of this recipient.
        Abbruch()
        Tu(Sub()
               With F.StartMenu
                   .VArt.Text = vart : .ENr.Text = nr : .AdrCtrl.Checked = nr <> ""
                   .EName.Text = name : .EAdr.Text = "Marktplatz" : .EHnr.Text = "3"
                   .EPLZ.Text = "04109" : .EOrt.Text = "Leipzig"
               End With
           End Sub)
    End Sub

    ''' <summary>
    ''' Writes a finished order straight into Auftrag so the open, change, copy and delete tests
    ''' have a known order with the same Leipzig receiver as Erfassen; EVon and EBis carry only a
    ''' time on the 1899-12-30 date base, and all send flags are 0.
    ''' </summary>
    Private Sub Auftrag(nr As String, name As String)
        Abfrage("insert into Auftrag (MEXNr, Ref1, ANr, AName, AAnspr, ALKZ, APLZ, AOrt, EName, EStrasse, EHnr, ELKZ, EPLZ," &
                " EOrt, Gewicht, Packstueck, VArt, AuftDat, EVon, EBis, EBest, EPerszu, ENachn, EZuVers, SendKZ, SendKZ2)" &
                " values (@p0, 'R1', '4711', 'Muster Versand GmbH', 'Max Muster', 'D', '01187', 'Dresden', @p1, 'Marktplatz'," &
                " '3', 'D', '04109', 'Leipzig', 4.5, 1, 'Paket', @p2, @p3, @p4, 0, 0, 0, 0, 0, 0)",
                nr, name, Date.Today, #1899-12-30 08:00#, #1899-12-30 18:00#)
    End Sub

    ''' <summary>Browses with "&lt;" from the newest unsent order until nr is shown.</summary>
    Private Sub Oeffnen(nr As String)
        ' The reset makes "<" start from a new, empty form; at most 100 clicks are made, each
        ' checking MEXNr, so an order that is not reached ends in Assert.Fail instead of an
        ' endless loop.
        Abbruch()
        For i = 1 To 100
            Tu(Sub() F.StartMenu.zurück.PerformClick())
            If Hole(Function() F.StartMenu.MEXNr.Text) = nr Then Return
        Next
        Assert.Fail(nr & " not reached with <")
    End Sub

    Private Function Zeile(sql As String, ParamArray werte() As Object) As Object()
        ' Zeile asserts exactly one row, so a query matching none or several fails with the SQL as
        ' the message; the row's values return as an object array for comparison with literal
        ' arrays.
        Dim t = Abfrage(sql, werte)
        Assert.AreEqual(1, t.Rows.Count, sql)
        Return t.Rows(0).ItemArray
    End Function

    <Test>
    Public Sub J04_J13_AuftragMitPacklisteSpeichernUndLesen()
        Erfassen("Paket", "T-PACK", "Erfassung Packliste")
        Antwort(Fuer(Of Form4)(Sub(p)
                                    p.EGewicht.Text = "2,5" : p.ELaenge.Text = "40" : p.EBreite.Text = "30" : p.EHoehe.Text = "20"
                                    p.Speichern.PerformClick()
                                    ' an entry cleared with Löschen does not keep the next one out
                                    p.EGewicht.Text = "9" : p.Loeschen.PerformClick()
                                    p.EGewicht.Text = "1" : p.ELaenge.Text = "20" : p.EBreite.Text = "20" : p.EHoehe.Text = "10"
                                    p.zurueck.PerformClick()
                                End Sub))
        Tu(Sub() F.StartMenu.PackSt.PerformClick())
        ' Two packages, total weight 2.5 + 1 = 3.5, shown in German format as "3,50"; Gewicht is
        ' disabled once the package list supplies the weight.
        Assert.AreEqual({"2", "3,50", "False"}, Hole(Function() {F.StartMenu.Packstueck.Text, F.StartMenu.Gewicht.Text, CStr(F.StartMenu.Gewicht.Enabled)}))
        ' The number is assigned before saving, so it can be read here and matched in the database
        ' later.
        Dim nr = Hole(Function() F.StartMenu.MEXNr.Text)
        StringAssert.StartsWith("09947111", nr)
        Tu(Sub() F.StartMenu.Speichern.PerformClick())
        ' Gewicht is stored as the sum 3.5 and Packstueck as the count 2; SendKZ is False because
        ' the order was only saved, not sent.
        Assert.AreEqual({"Paket", 2.0, 3.5, "Leipzig", False}, Zeile("select VArt, Packstueck, Gewicht, EOrt, SendKZ from Auftrag where MEXNr = @p0", nr))
        ' Ordering by Gewicht puts the 1 kg row first and the 2.5 kg row second, whatever order
        ' they were written in.
        Dim pack = Abfrage("select Gewicht, Laenge, Breite, Hoehe from Packstuecke where SendNr = @p0 order by Gewicht", nr)
        Assert.AreEqual({1.0, 20, 20, 10}, pack.Rows(0).ItemArray)
        Assert.AreEqual({2.5, 40, 30, 20}, pack.Rows(1).ItemArray)
        Assert.AreEqual({"Erfassung Packliste", "Leipzig"}, Zeile("select Name1, Ort from EAdressen where Nr = 'T-PACK'"))
        ' Nr_frei must differ from the number just saved, so the same number cannot be handed out
        ' twice.
        Assert.AreNotEqual(nr, Zeile("select Nr_frei from VersArt where Bez = 'Paket'")(0), "the number is used up")
        ' read back: "<" shows the order again with its package list
        Oeffnen(nr)
        ' Reopened, the weight reads "3,5" without the trailing zero shown after the package list,
        ' the package list holds 2 rows again, and Ref1 is disabled.
        Assert.AreEqual({"Erfassung Packliste", "2", "3,5", "2", "False"},
                        Hole(Function() {F.StartMenu.EName.Text, F.StartMenu.Packstueck.Text, F.StartMenu.Gewicht.Text,
                                         CStr(F.Form4.PackListe.Rows.Count), CStr(F.StartMenu.Ref1.Enabled)}))
        Abbruch()
    End Sub

    <Test>
    Public Sub J04_PickupAuftragSendenUndLesen()
        Erfassen("PICKUP", "", "Erfassung Pickup")
        Tu(Sub()
               With F.StartMenu
                   ' no printer chosen yet: the shipping form goes to the default printer
                   .print1 = "" : .expl1 = 1
                   ' For PICKUP the save button reads "Senden" and a second tab page is present
                   ' for the pickup data.
                   Assert.AreEqual({"Senden", "2"}, {.Speichern.Text, CStr(.TabControl1.TabPages.Count)})
                   .AbID.Text = "T-ABH" : .AbName.Text = "Lager Süd" : .AbAnspr.Text = "Eva Süd" : .AbAdr.Text = "Hafenstraße" : .AbHNr.Text = "5"
                   .AbPLZ.Text = "20095" : .AbOrt.Text = "Hamburg" : .AbTele.Text = "040 123"
                   ' The pickup date is always tomorrow, in dd.MM.yyyy, so the test never uses a
                   ' past date.
                   .AbDatum.Text = Date.Today.AddDays(1).ToString("dd.MM.yyyy") : .AbVon.Text = "09:00" : .AbBis.Text = "16:00"
               End With
           End Sub)
        ' Pickup orders get numbers starting 09947115, unlike the 09947111 of the Paket orders in
        ' the other tests.
        StringAssert.StartsWith("09947115", Hole(Function() F.StartMenu.MEXNr.Text))
        ' a pickup place that does not fit its postcode stops the save before the order is written
        Tu(Sub() F.StartMenu.AbOrt.Text = "Leipzig")
        Tu(Sub() F.StartMenu.Speichern.PerformClick())
        Assert.AreEqual("Ort Leipzig passt nicht zur Postleitzahl 20095.", LetzteMeldung())
        ' No Auftrag row exists after the refused save, so the check runs before the order is
        ' written.
        Assert.AreEqual(0, Abfrage("select * from Auftrag where EName = 'Erfassung Pickup'").Rows.Count)
        Tu(Sub() F.StartMenu.AbOrt.Text = "Hamburg")
        Tu(Sub() F.StartMenu.Speichern.PerformClick())
        Assert.AreEqual("PickUp-Auftrag gesendet.", LetzteMeldung())
        ' The number is read from the database by recipient name, which also proves exactly one
        ' order was written.
        Dim nr = CStr(Zeile("select MEXNr from Auftrag where EName = 'Erfassung Pickup'")(0))
        Assert.AreEqual({"PICKUP", True}, Zeile("select VArt, SendKZ from Auftrag where MEXNr = @p0", nr))
        Assert.AreEqual({"Lager Süd", "D", "20095", "Hamburg", "09:00", "16:00"},
                        Zeile("select AbName, AbLKZ, AbPLZ, AbOrt, AbVon, AbBis from Abholung where MEXNr = @p0", nr))
        Assert.AreEqual({"Lager Süd", "20095"}, Zeile("select Name1, PLZ from EAdressen where Nr = 'T-ABH'"), "pickup address stored")
        ' Only .pu files for this customer that mention this order count, so files from earlier
        ' runs do not disturb; they are read in the system default encoding so "Süd" and
        ' "Hafenstraße" compare correctly.
        Dim pu = Directory.GetFiles(SftpOrdner, "Mex" & KundenNr & "*.pu").Select(Function(d) File.ReadAllText(d, Text.Encoding.Default)).Where(Function(t) t.Contains(nr)).ToList()
        Assert.AreEqual(1, pu.Count, "one .pu file on the server")
        ' Fields are separated by semicolons; the receiver part has two empty fields between name
        ' and street and the country D before the postcode.
        StringAssert.Contains("Erfassung Pickup;;;Marktplatz;3;;D;04109;Leipzig;", pu(0))
        StringAssert.Contains(";Lager Süd;;Eva Süd;Hafenstraße;5;;D;20095;Hamburg;040 123;", pu(0))
        ' read back from the order list: the pickup tab shows the pickup address again
        Dim gesendete = Hole(Function() F.AuftragsBearbeitung.AKzSend.Checked)
        Antwort(Fuer(Of AuftragsBearbeitung)(Sub(a)
                                                  a.AuftragTableAdapter.Fill(a.Db_auf_off.Auftrag)
                                                  a.AKzSend.Checked = True
                                                  a.Suche_Click()
                                                  Dim zeile = a.Auft_anz.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells(1).Value) = nr)
                                                  If zeile Is Nothing Then a.zurueck2.PerformClick() : Return
                                                  a.Auft_anz.CurrentCell = zeile.Cells(1)
                                                  a.AnzBear.PerformClick()
                                              End Sub))
        Tu(Sub() F.StartMenu.ÄndernToolStripMenuItem.PerformClick())
        Tu(Sub() F.AuftragsBearbeitung.AKzSend.Checked = gesendete)
        ' The reopened order shows "Senden" again because it is still a pickup.
        Assert.AreEqual({nr, "Erfassung Pickup", "Lager Süd", "Hamburg", "Senden"},
                        Hole(Function() {F.StartMenu.MEXNr.Text, F.StartMenu.EName.Text, F.StartMenu.AbName.Text, F.StartMenu.AbOrt.Text, F.StartMenu.Speichern.Text}))
        Abbruch()
    End Sub

    <Test>
    Public Sub J04_LeeresPflichtfeldWirdMarkiertUndNichtGespeichert()
        Erfassen("Paket", "", "")
        Tu(Sub()
               ' The house number is emptied so one required field is missing when saving.
               F.StartMenu.EHnr.Text = ""
           End Sub)
        ' The shown number is kept to prove it was neither written nor used up by the refused
        ' save.
        Dim nr = Hole(Function() F.StartMenu.MEXNr.Text)
        Tu(Sub() F.StartMenu.Speichern.PerformClick())
        Assert.AreEqual("Bitte markierte Datenfelder korrigieren/ergänzen.", LetzteMeldung())
        Assert.AreEqual(Color.Red, Hole(Function() F.StartMenu.EHnr.BackColor))
        Assert.AreEqual(0, Abfrage("select * from Auftrag where MEXNr = @p0", nr).Rows.Count)
        ' Nr_frei still equals the shown number, so a refused save does not consume a number.
        Assert.AreEqual(nr, Zeile("select Nr_frei from VersArt where Bez = 'Paket'")(0), "no number used")
        Abbruch()
    End Sub

    <Test>
    Public Sub J07_AuftragAendern()
        Auftrag("099471110701", "Ändern Test")
        Oeffnen("099471110701")
        Tu(Sub()
               With F.StartMenu
                   ' Aendern puts the opened order into editing; AdrCtrl is unticked so the save
                   ' does not also store the recipient.
                   .Aendern.PerformClick()
                   .AdrCtrl.Checked = False
                   .EAdr2.Text = "Hof 2" : .Gewicht.Text = "6,5"
                   .Speichern.PerformClick()
               End With
           End Sub)
        Assert.AreEqual("Auftrag geändert. Bitte Versandschein austauschen.", LetzteMeldung())
        ' The weight typed as "6,5" is stored as the number 6.5.
        Assert.AreEqual({"Hof 2", 6.5}, Zeile("select EAdr2, Gewicht from Auftrag where EName = 'Ändern Test' and MEXNr = '099471110701'"))
    End Sub

    <Test>
    Public Sub J08_AuftragKopieren()
        Auftrag("099471110801", "Kopieren Test")
        Oeffnen("099471110801")
        Tu(Sub()
               With F.StartMenu
                   ' Kopieren empties the number, so the copy gets a new one when saved instead of
                   ' overwriting the original.
                   .Kopieren.PerformClick()
                   Assert.AreEqual("", .MEXNr.Text)
                   .AdrCtrl.Checked = False
                   .VArt.Text = "Paket"
                   .Speichern.PerformClick()
               End With
           End Sub)
        Assert.AreEqual(1, Abfrage("select * from Auftrag where MEXNr = '099471110801'").Rows.Count, "the original stays")
        ' The copy is found by name and a different number; Zeile fails if it was saved twice or
        ' not at all.
        Dim kopie = Zeile("select MEXNr, EStrasse, EOrt from Auftrag where EName = 'Kopieren Test' and MEXNr <> '099471110801'")
        StringAssert.StartsWith("09947111", CStr(kopie(0)))
        Assert.AreEqual({"Marktplatz", "Leipzig"}, kopie.Skip(1).ToArray())
    End Sub

    <Test>
    Public Sub J09_AuftragLoeschen()
        Auftrag("099471110901", "Löschen Test")
        Oeffnen("099471110901")
        ' The "Yes" answer is set up before the click that raises the confirmation; LetzteMeldung
        ' then returns that question.
        Antwort("Yes")
        Tu(Sub() F.StartMenu.Loeschen.PerformClick())
        Assert.AreEqual("Auftrag wirklich löschen", LetzteMeldung())
        Assert.AreEqual(0, Abfrage("select * from Auftrag where MEXNr = '099471110901'").Rows.Count)
        Assert.AreEqual("", Hole(Function() F.StartMenu.EName.Text))
        ' ">" past the last order, when only a generated order follows, keeps the shown order the one deleted
        Auftrag("099471110902", "Löschen Weiter")
        Auftrag("Gener90902", "Generiert")
        Oeffnen("099471110902")
        Tu(Sub() F.StartMenu.vor.PerformClick())
        Antwort("Yes")
        Tu(Sub() F.StartMenu.Loeschen.PerformClick())
        Assert.AreEqual(0, Abfrage("select * from Auftrag where MEXNr = '099471110902'").Rows.Count)
        Assert.AreEqual(1, Abfrage("select * from Auftrag where MEXNr = 'Gener90902'").Rows.Count)
        ' The generated order is removed by SQL so it does not stay in the database for later
        ' tests.
        Abfrage("delete from Auftrag where MEXNr = 'Gener90902'")
    End Sub

    <Test>
    Public Sub J11_GespeicherteAdresseUebernehmen()
        ' an order with "Adr speichern" stores its recipient under the number typed
        Erfassen("Paket", "T-ADR", "Hotel Elbblick")
        Tu(Sub()
               ' Phone and DeuEng are set before saving to prove both are stored with the address
               ' and come back with it.
               F.StartMenu.ETele.Text = "0341 55" : F.StartMenu.DeuEng.Checked = True
               F.StartMenu.Speichern.PerformClick()
           End Sub)
        ' Resetting between storing and looking up makes every field checked later come from the
        ' stored address.
        Abbruch()
        Antwort(Fuer(Of Form2)(Sub(f2)
                                    f2.SText.Text = "T-ADR"
                                    f2.Auflist.CurrentCell = f2.Auflist.Rows(0).Cells(1)
                                    f2.uebernehme.PerformClick()
                                End Sub))
        ' EASuche opens the Form2 look-up handled above, which searches "T-ADR" and takes the
        ' first row.
        Tu(Sub() F.StartMenu.EASuche.PerformClick())
        ' Joining with "|" lets one comparison check all seven values, DeuEng as True or False.
        Dim felder = Function() Hole(Function() String.Join("|", F.StartMenu.ENr.Text, F.StartMenu.EName.Text, F.StartMenu.EAdr.Text,
                                                             F.StartMenu.EPLZ.Text, F.StartMenu.EOrt.Text, F.StartMenu.ETele.Text, F.StartMenu.DeuEng.Checked))
        Assert.AreEqual("T-ADR|Hotel Elbblick|Marktplatz|04109|Leipzig|0341 55|True", felder())
        Abbruch()
        ' Typing the number in lower case into ENr alone fills the same address, so the look-up by
        ' number ignores case while ENr keeps the text as typed.
        Tu(Sub() F.StartMenu.ENr.Text = "t-adr")
        Assert.AreEqual("t-adr|Hotel Elbblick|Marktplatz|04109|Leipzig|0341 55|True", felder())
        Abbruch()
    End Sub

    <Test>
    Public Sub J12_PostleitzahlUndOrtSuchen()
        Abbruch()
        ' feld returns postcode, town and whether the OrteD list is visible.
        Dim feld = Function() Hole(Function() String.Join("|", F.StartMenu.EPLZ.Text, F.StartMenu.EOrt.Text, F.StartMenu.OrteD.Visible))
        Tu(Sub()
               ' The form is activated and EPLZ focused before typing, so later focus changes
               ' raise Leave and Enter as they do for a person.
               F.StartMenu.Activate()
               F.StartMenu.EPLZ.Focus()
               Tippen(F.StartMenu.EPLZ, "80331")
           End Sub)
        ' 80331 fits one town only, so the town is filled without showing the list and focus moves
        ' on to ETele.
        Assert.AreEqual("80331|München|False", feld(), "a unique postcode fills the town")
        Assert.IsTrue(Hole(Function() F.StartMenu.ETele.Focused))
        Tu(Sub()
               F.StartMenu.EPLZ.Focus() : F.StartMenu.EPLZ.Text = "" : F.StartMenu.EOrt.Text = ""
               ' "0106" matches more than one postcode, so the town stays empty and the OrteD list
               ' opens.
               Tippen(F.StartMenu.EPLZ, "0106")
           End Sub)
        Assert.AreEqual("0106||True", feld(), "the list shows 01067 and 01069")
        Tu(Sub()
               ' Down moves from 01067 to 01069 in the list; leaving the field for EHnr takes over
               ' the row chosen.
               Taste(F.StartMenu.EPLZ, Keys.Down)
               F.StartMenu.EHnr.Focus()
           End Sub)
        Assert.AreEqual("01069|Dresden|False", feld(), "leaving takes the row chosen")
        Tu(Sub()
               F.StartMenu.EOrt.Focus() : F.StartMenu.EOrt.Text = ""
               ' A typed town prefix fills the town and its first postcode when the field is left.
               Tippen(F.StartMenu.EOrt, "ber")
               F.StartMenu.EHnr.Focus()
           End Sub)
        Assert.AreEqual("10115|Berlin|False", feld(), "a town typed fills its first postcode")
        Abbruch()
    End Sub

    ''' <summary>
    ''' Each character is appended on its own, so "0106" sets Text to "0", "01", "010" and "0106",
    ''' raising TextChanged for each partial value.
    ''' </summary>
    Private Shared Sub Tippen(box As TextBox, text As String)
        For Each z In text
            box.Text &= z
        Next
    End Sub

    Private Shared Sub Taste(c As Control, k As Keys)
        ' OnKeyDown is protected, so it is called through reflection to raise KeyDown as a pressed
        ' key would, without keyboard focus or a real key press.
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {New KeyEventArgs(k)})
    End Sub

    Private Shared Sub Adresse(n As EAdrNeu, nr As String, name As String)
        n.ENummer.Text = nr : n.EName.Text = name : n.EAdr.Text = "Lindenweg" : n.ENr.Text = "9"
        n.ELKZ.Text = "Deutschland" : n.EPLZ.Text = "10117" : n.EOrt.Text = "Berlin" : n.ETele.Text = "030 1"
        n.EmpfSpei.PerformClick()
    End Sub

    <Test>
    Public Sub J29_EmpfaengerNeu()
        ' doppelt is read inside the handler, while the dialog is still open, and checked only
        ' after it is closed.
        Dim doppelt As Boolean
        Antwort(Fuer(Of EAdrNeu)(Sub(n)
                                      Adresse(n, "T-NEU", "Neu Test")
                                      ' A second save under the same number must be refused, shown
                                      ' by Label1, and the first name "Neu Test" must remain.
                                      Adresse(n, "T-NEU", "Doppelt")
                                      doppelt = n.Label1.Visible
                                      n.EmpfAbbr.PerformClick()
                                  End Sub))
        Tu(Sub() F.StartMenu.ErfassenToolStripMenuItem1.PerformClick())
        Assert.AreEqual({"Neu Test", "Lindenweg", "9", "D", "10117", "Berlin", "030 1"},
                        Zeile("select Name1, Strasse, HNr, LKZ, PLZ, Ort, Telefon from EAdressen where Nr = 'T-NEU'"))
        Assert.IsTrue(doppelt, "a number already stored is refused")
    End Sub

    <Test>
    Public Sub J30_EmpfaengerAendernUndLoeschen()
        Dim anzahl = Abfrage("select * from EAdressen").Rows.Count
        ' waehle makes cell 1 of the row whose first cell equals nr the current cell; if nr is
        ' absent the selection is unchanged.
        Dim waehle = Sub(e As Empfaenger, nr As String)
                         For Each r As DataGridViewRow In e.EAdr_Anz.Rows
                             If Convert.ToString(r.Cells(0).Value) = nr Then e.EAdr_Anz.CurrentCell = r.Cells(1)
                         Next
                     End Sub
        Dim bedienbar As Boolean, zeilen As Integer() = Nothing
        Antwort(Fuer(Of Empfaenger)(Sub(e)
                                         bedienbar = e.ENeu.CanSelect
                                         If Not bedienbar Then e.DialogResult = DialogResult.Cancel : Return
                                         Antwort(Fuer(Of EAdrNeu)(Sub(n)
                                                                       Adresse(n, "T-PFL1", "Pflege Eins")
                                                                       Adresse(n, "T-PFL2", "Pflege Zwei")
                                                                       n.EmpfAbbr.PerformClick()
                                                                   End Sub))
                                         e.ENeu.PerformClick()
                                         ' Equal grid rows and binding-source entries mean adding
                                         ' left no blank rows in the grid.
                                         zeilen = {e.EAdr_Anz.Rows.Count, e.EAdressenBindingSource.Count}
                                         waehle(e, "T-PFL1")
                                         Antwort(Fuer(Of EAdrNeu)(Sub(n)
                                                                       n.ETele.Text = "030 999"
                                                                       n.EmpfSpei.PerformClick()
                                                                   End Sub))
                                         e.EAend.PerformClick()
                                         waehle(e, "T-PFL2")
                                         ' "Yes" answers the delete confirmation raised by
                                         ' ELoesch.
                                         Antwort("Yes")
                                         e.ELoesch.PerformClick()
                                         e.Zurueck1.PerformClick()
                                     End Sub))
        Tu(Sub() F.StartMenu.ÄndernToolStripMenuItem1.PerformClick())
        Assert.IsTrue(bedienbar, "Empfaenger nicht bedienbar")
        Assert.AreEqual(zeilen(1), zeilen(0), "no blank rows after adding")
        Assert.AreEqual({"Pflege Eins", "030 999"}, Zeile("select Name1, Telefon from EAdressen where Nr = 'T-PFL1'"))
        Assert.AreEqual(anzahl + 1, Abfrage("select * from EAdressen").Rows.Count, "only the address chosen is deleted")
        Assert.AreEqual(0, Abfrage("select * from EAdressen where Nr = 'T-PFL2'").Rows.Count)
    End Sub

    <Test>
    Public Sub J30_EmpfaengerNachSucheAendern()
        ' K-300 is inserted by SQL so the search has a known target.
        Abfrage("insert into EAdressen (Nr, Name1, Strasse, HNr, LKZ, PLZ, Ort) values ('K-300', 'Suche Alt', 'Lindenweg', '9', 'D', '10117', 'Berlin')")
        Antwort(Fuer(Of Empfaenger)(Sub(e)
                                         e.EAdressenTableAdapter.Fill(e.Db_auf_off.EAdressen)
                                         e.ESFeld.Focus()
                                         e.ESFeld.SelectedIndex = 0
                                         e.ESWert.Text = "K-3"
                                         ' The row is clicked by its Nr value after the search, so
                                         ' the change applies to the found row and not to
                                         ' whichever row was current before.
                                         Zeilenklick(e.EAdr_Anz, "Nr", "K-300")
                                         Antwort(Fuer(Of EAdrNeu)(Sub(n)
                                                                       n.EName.Text = "Suche Neu"
                                                                       n.EmpfSpei.PerformClick()
                                                                   End Sub))
                                         e.EAend.PerformClick()
                                         e.Zurueck1.PerformClick()
                                     End Sub))
        Tu(Sub() F.StartMenu.ÄndernToolStripMenuItem1.PerformClick())
        Assert.AreEqual({"Suche Neu"}, Zeile("select Name1 from EAdressen where Nr = 'K-300'"))
    End Sub

    <Test>
    Public Sub J40_SmtpEinstellungenInRegistry()
        Const schluessel = "HKEY_LOCAL_MACHINE\Software\KundenOffline"
        Dim port As String = Nothing
        ' einstellen opens the options dialog from the menu, records the port shown, enters the
        ' password and leaves with zurueck.
        Dim einstellen = Sub(pw As String)
                             Antwort(Fuer(Of DruEin)(Sub(d)
                                                          port = d.SmtpPort.Text
                                                          d.SMTPPw.Text = pw
                                                          d.zurueck.PerformClick()
                                                      End Sub))
                             Tu(Sub() F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick())
                         End Sub
        einstellen("Geheim;1")
        ' "2525" must come from the stored settings, since the test never types a port.
        Assert.AreEqual("2525", port, "the stored port is shown")
        Dim gespeichert = CStr(Microsoft.Win32.Registry.GetValue(schluessel, "SmtpPw", Nothing))
        ' The registry must not hold the password in plain text; EnKrypt applied to the stored
        ' value returns it, and the program keeps the plain value in SmtpPassw.
        Assert.AreNotEqual("Geheim;1", gespeichert)
        Assert.AreEqual("Geheim;1", Module1.EnKrypt(gespeichert, "<encryption-key>"))
        Assert.AreEqual("2525", Microsoft.Win32.Registry.GetValue(schluessel, "SmtpPort", Nothing))
        Assert.AreEqual("Geheim;1", Hole(Function() F.StartMenu.SmtpPassw))
        ' An empty password is stored too and decrypts to an empty string.
        einstellen("")
        Assert.AreEqual("", Module1.EnKrypt(CStr(Microsoft.Win32.Registry.GetValue(schluessel, "SmtpPw", Nothing)), "<encryption-key>"))
    End Sub
End Class
