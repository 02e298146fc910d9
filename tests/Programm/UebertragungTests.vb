' Jobs that talk to the SFTP server: day-end upload, pickup requests, pickup orders, delivery status,
' version check and the connection test. Results are checked in the server's folder and the database.
Imports System.Windows.Forms
Imports Kunden_Offline

''' <summary>
''' Tests that run the jobs that talk to the SFTP server, which is the local machine, so results are
''' read straight from SftpOrdner, from Export and from the order flags. Each test first saves or
''' inserts the data it needs, queues its dialog answers with Antwort, and then clicks the menu item
''' inside Tu. Answers are used in the order the dialogs appear, so each Antwort call lists them in
''' the program's sequence. Failures are provoked by setting ftp_u to an unknown user and putting
''' "kunde" back in the same UI step.
''' </summary>
Public Class UebertragungTests
    Inherits ProgrammTest

    Private Function Server(name As String) As String
        ' The server folder is a local directory, so a file uploaded by the program can be read or
        ' deleted here.
        Return Path.Combine(SftpOrdner, name)
    End Function

    Private Function Gesendet(nr As String) As Object()
        ' Both flags of the order with number nr; the order must exist, because Rows(0) is read.
        Return Abfrage("select SendKZ, SendKZ2 from Auftrag where MEXNr = @p0", nr).Rows(0).ItemArray
    End Function

    ''' <summary>
    ''' Answer for the AuftragsBearbeitung window that the day-end opens: it clicks Senden.
    ''' </summary>
    Private Shared ReadOnly Senden As Action(Of Form) = Sub(f) CType(f, AuftragsBearbeitung).Senden.PerformClick()

    <Test>
    Public Sub J25_Tagesabschluss()
        Dim nr = Gespeichert("Tagesabschluss Korn")
        Tu(Sub() Kunden_Offline.My.MySettings.Default.Abholung = "0")
        ' First the day-end's own window is sent, then the question whose text is asserted below
        ' is answered "No".
        Antwort(Senden, "No")
        ' The file name holds the time only to the second, so the lower bound is one second
        ' earlier; otherwise a file named in the current second could fall before it.
        Dim vor = Now.AddSeconds(-1)
        Tu(Sub() F.StartMenu.TagesabschlussToolStripMenuItem.PerformClick())
        Assert.AreEqual("Tagesabschlussprotokoll drucken", LetzteMeldung())
        ' Other tests also upload .cs2 files, so the file is picked by the order number it
        ' contains.
        Dim datei = Directory.GetFiles(SftpOrdner, "Mex" & KundenNr & "*.cs2").Single(Function(d) File.ReadAllText(d).Contains(nr))
        ' Skips "Mex" plus the four-digit KundenNr (7 characters) and parses the next 13
        ' characters as yyMMdd_HHmmss.
        Assert.That(Date.ParseExact(Path.GetFileName(datei).Substring(7, 13), "yyMMdd_HHmmss", Nothing), [Is].InRange(vor, Now), "time of the export")
        Dim zeilen = File.ReadAllLines(datei, Text.Encoding.Default).Where(Function(z) z.Contains(nr)).ToArray()
        Assert.AreEqual(2, zeilen.Length, "one line per package")
        StringAssert.StartsWith("Version;MEXNr;Ref1", File.ReadLines(datei).First())
        StringAssert.Contains(";Tagesabschluss Korn;", zeilen(0))
        StringAssert.Contains(";12,50;2;Paket;", zeilen(0))
        ' The second line holds the per-package weight: 12,50 kg over 2 packages is 6,25.
        StringAssert.Contains(";2;6,25;;;;", zeilen(1))
        Assert.AreEqual({True, False}, Gesendet(nr))
        Assert.IsFalse(File.Exists(Export & Path.GetFileName(datei)), "local file removed")
        Dim abholung = File.ReadAllText(Server(KundenNr & ".auf"), Text.Encoding.Default).Split(";"c)
        ' In the .auf file, field 0 is the customer number and field 9 the pickup date.
        Assert.AreEqual({KundenNr, Format(Date.Today, "dd.MM.yyyy")}, {abholung(0), abholung(9)})
        ' At least this order's two packages; other unsent orders can add to the count.
        Assert.GreaterOrEqual(CInt(abholung(12)), 2, "packages to pick up")
    End Sub

    <Test>
    Public Sub J25_TagesabschlussNichtBeiOffenemAuftragOderFehlerDerUebertragung()
        Dim nr = Gespeichert("Tagesabschluss Fehler")
        Antwort(Senden, "OK")
        Tu(Sub()
               ' With a shipping type selected the day-end is refused with a message; Neu then
               ' abandons that entry.
               F.StartMenu.VArt.SelectedIndex = 0
               F.StartMenu.TagesabschlussToolStripMenuItem.PerformClick()
               F.StartMenu.Neu.PerformClick()
           End Sub)
        Assert.AreEqual("Bitte erst Auftrag speichern/löschen", LetzteMeldung())
        Assert.AreEqual({False, False}, Gesendet(nr))
        Antwort(Senden, "OK")
        Tu(Sub()
               ' An unknown user makes the login fail; "kunde" is set back in the same UI step.
               F.StartMenu.ftp_u = "niemand"
               F.StartMenu.TagesabschlussToolStripMenuItem.PerformClick()
               F.StartMenu.ftp_u = "kunde"
           End Sub)
        StringAssert.StartsWith("Tagesabschluss z.Zt. nicht möglich", LetzteMeldung())
        ' The failed upload leaves both flags unset.
        Assert.AreEqual({False, False}, Gesendet(nr), "SendKZ2 reset")
        Assert.IsEmpty(Directory.GetFiles(Export, "*.cs2"), "local file removed")
    End Sub

    <Test>
    Public Sub J26_BeendenNurNachTagesabschluss()
        Dim nr = Gespeichert("Beenden Korn")
        Dim geschlossen As Integer
        ' If e.Cancel is already True, the closing was cancelled before this handler ran, so only
        ' closings let through are counted; every closing is then cancelled, which keeps the
        ' shared form open for later tests.
        Dim halt As FormClosingEventHandler = Sub(s, e)
                                                  If Not e.Cancel Then geschlossen += 1
                                                  e.Cancel = True
                                              End Sub
        Tu(Sub()
               Kunden_Offline.My.MySettings.Default.Abholung = "0"
               ' as when no day-end ran before
               F.StartMenu.TagAb = False
               AddHandler F.StartMenu.FormClosing, halt
           End Sub)
        Try
            ' Beenden leaves the order window without sending, and "No" answers the confirmation
            ' question, so the program stays open.
            Antwort(Fuer(Of AuftragsBearbeitung)(Sub(a) a.Beenden.PerformClick()), "No")
            Tu(Sub() F.StartMenu.BeendenToolStripMenuItem.PerformClick())
            Assert.AreEqual("Daten wirklich nicht an PELVARIO senden ?", LetzteMeldung())
            Assert.AreEqual(0, geschlossen, "stays open")
            ' closing the window asks the same
            Antwort(Fuer(Of AuftragsBearbeitung)(Sub(a) a.Beenden.PerformClick()), "No")
            ' Closing the window runs through the same question.
            Tu(Sub() F.StartMenu.Close())
            Assert.AreEqual(0, geschlossen, "the window stays open")
            Assert.AreEqual({False, False}, Gesendet(nr))
            ' With Senden the day-end runs, so the exit goes on to closing.
            Antwort(Senden, "No")
            Tu(Sub() F.StartMenu.BeendenToolStripMenuItem.PerformClick())
            Assert.AreEqual(1, geschlossen, "closes after the day-end")
            Assert.AreEqual({True, False}, Gesendet(nr))
        Finally
            Tu(Sub()
                   ' Removes the handler and resets TagAb and the status text so later tests see
                   ' the form as it was.
                   RemoveHandler F.StartMenu.FormClosing, halt
                   F.StartMenu.TagAb = False : F.StartMenu.Status.Text = "Auftragserfassung"
               End Sub)
        End Try
    End Sub

    <Test>
    Public Sub J28_AbholungAnmelden()
        Antwort(Fuer(Of AbholAuftrag)(Sub(a)
                                           a.APLZ.Focus()
                                           a.APLZ.Text = "0410"
                                           ' A Down key on the partial postcode picks an entry
                                           ' from OrteD; the file later shows 04109 Leipzig.
                                           a.Aplzeortkey(New KeyEventArgs(Keys.Down), a.OrteD, a.ATele)
                                           a.ATele.Focus()
                                           ' a start time that is no time leaves the end time as chosen
                                           a.Abvon.Text = "1x" : a.Abbis.Text = "09:00"
                                           a.AAnspr.Text = "Eva Abhol" : a.ATele.Text = "0341 55"
                                           ' 10:00 to 10:30 is shorter than one hour, so the first
                                           ' Senden is refused; 12:00 makes the window two hours
                                           ' and the second is sent. Each message takes one "OK".
                                           a.Anzpak.Text = "3" : a.Abbis.Text = "10:30" : a.Abvon.Text = "10:00"
                                           a.Senden.PerformClick()
                                           a.Abbis.Text = "12:00"
                                           a.Senden.PerformClick()
                                       End Sub), "OK", "OK")
        Tu(Sub() F.StartMenu.AbholungAnmelden.PerformClick())
        Assert.AreEqual({"Bitte Abholzeitfenster von mind. 1 Stunde einhalten!", "Der Abholauftrag wurde versendet."}, Meldungen.Skip(Meldungen.Count - 2).ToArray())
        Dim zeile = File.ReadAllLines(Server(KundenNr & ".abh"), Text.Encoding.Default).Single().Split(";"c)
        Assert.AreEqual({KundenNr, "Eva Abhol", "04109", "Leipzig", "0341 55", Format(Date.Today, "dd.MM.yyyy"), "10:00", "12:00", "3"},
                        {zeile(0), zeile(2)}.Concat(zeile.Skip(6).Take(7)).ToArray())
        ' ID 1 is the first pickup row in the database that Starten created.
        Dim t = Abfrage("select AbholDatum, AnmeldName, AbVon, AbBis from AbholAuftrag where ID = 1")
        Assert.AreEqual({Date.Today, "Eva Abhol", "10:00", "12:00"}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub J05_PickupAuftragErneutSenden()
        Dim nr = Hole(Function()
                          F.DruEin.VSDruck.Checked = False
                          With F.StartMenu
                              If Not .Neu.Enabled Then .VArt.SelectedIndex = 0
                              .Neu.PerformClick()
                              ' The ordinary save already sends a PICKUP order, answered by the
                              ' "OK" below.
                              .print1 = "PDF" : .expl1 = 1
                              .VArt.Text = "PICKUP" : .AdrCtrl.Checked = False
                              .EName.Text = "Pickup Korn" : .EAdr.Text = "Marktplatz" : .EHnr.Text = "3" : .EPLZ.Text = "04109" : .EOrt.Text = "Leipzig"
                              .AbName.Text = "Lager Süd" : .AbAnspr.Text = "Eva Süd" : .AbAdr.Text = "Hafenstraße" : .AbHNr.Text = "5"
                              .AbPLZ.Text = "20095" : .AbOrt.Text = "Hamburg" : .AbTele.Text = "040 123"
                              .AbDatum.Text = Date.Today.AddDays(1).ToString("dd.MM.yyyy") : .AbVon.Text = "09:00" : .AbBis.Text = "16:00"
                              Return .MEXNr.Text
                          End With
                      End Function)
        Antwort("OK")
        Tu(Sub() F.StartMenu.Speichern.PerformClick())
        Dim pu = Function() Directory.GetFiles(SftpOrdner, "Mex" & KundenNr & "*.pu").Where(Function(d) File.ReadAllText(d).Contains(nr)).ToList()
        ' The first upload is deleted, so the count below proves a second one.
        pu().ForEach(Sub(d) File.Delete(d))
        Antwort(Fuer(Of AuftragsBearbeitung)(Sub(a)
                                                  ' The grid is refilled with AKzSend checked, the row
                                                  ' whose column 1 holds nr is selected and made
                                                  ' current, and AnzBear loads it into the entry form.
                                                  a.AuftragTableAdapter.Fill(a.Db_auf_off.Auftrag) : a.AKzSend.Checked = True
                                                  a.Suche_Click()
                                                  For Each r As DataGridViewRow In a.Auft_anz.Rows
                                                      r.Selected = CStr(r.Cells(1).Value) = nr
                                                      If r.Selected Then a.Auft_anz.CurrentCell = r.Cells(1)
                                                  Next
                                                  a.AnzBear.PerformClick()
                                              End Sub), "OK", "OK")
        Tu(Sub()
               ' Ändern opens the order window that the action answers; Speichern then sends the
               ' order again and Neu closes the entry.
               F.StartMenu.ÄndernToolStripMenuItem.PerformClick()
               F.StartMenu.Speichern.PerformClick()
               F.StartMenu.Neu.PerformClick()
           End Sub)
        Assert.AreEqual({"PickUp-Auftrag gesendet.", "Pickup-Auftrag erneut gesendet."}, Meldungen.Skip(Meldungen.Count - 2).ToArray())
        Assert.AreEqual(1, pu().Count, "sent again")
        StringAssert.Contains(";Lager Süd;;Eva Süd;Hafenstraße;5;;D;20095;Hamburg;040 123;", File.ReadAllText(pu()(0), Text.Encoding.Default))
    End Sub

    <Test>
    Public Sub J02_AuslieferzustandLaden()
        ' Inserted directly as an order already sent (SendKZ 1), without the form.
        Abfrage("insert into Auftrag (MEXNr, Gewicht, Packstueck, AuftDat, SendKZ) values ('099471110961', 1, 1, @p0, 1)", Date.Today)
        ' Fields are number, packages, weight, date, time, name, status and price; the second line
        ' names an order that does not exist.
        File.WriteAllLines(Server("ELDEDEX" & KundenNr & ".pod"), {"099471110961;3;14,2;14.12.2026;10:15;Meier;zugestellt;19,90",
                                                                   "099471119999;1;1;14.12.2026;11:00;Niemand;zugestellt;5"})
        Tu(Sub() F.StartMenu.AuslieferzustandLadenToolStripMenuItem.PerformClick())
        Dim t = Abfrage("select Gewicht, Packstueck, POD_Datum, POD_Zeit, POD_Name, POD_Status, Preis from Auftrag where MEXNr = @p0", "099471110961")
        ' The UI thread runs with de-DE, so "14,2" is read as 14.2.
        Assert.AreEqual(14.2, CDbl(t.Rows(0)("Gewicht")))
        Assert.AreEqual(3, CInt(t.Rows(0)("Packstueck")))
        Assert.AreEqual(#12/14/2026#, CDate(t.Rows(0)("POD_Datum")))
        ' The delivery time is stored as a date/time value; only its time of day is compared.
        Assert.AreEqual(New TimeSpan(10, 15, 0), CDate(t.Rows(0)("POD_Zeit")).TimeOfDay)
        Assert.AreEqual({"Meier", "zugestellt", 19.9}, t.Rows(0).ItemArray.Skip(4).ToArray())
        Assert.IsFalse(File.Exists(Server("ELDEDEX" & KundenNr & ".pod")), "deleted on the server")
        Assert.IsFalse(Hole(Function() F.Form5.Visible))
    End Sub

    <Test>
    Public Sub J03_VersionsCheck()
        Dim anzahl = Meldungen.Count
        File.WriteAllText(Server("EldedexDb.ve3"), "0.99" & vbCrLf)
        Tu(Sub() F.StartMenu.VersionsCheck())
        ' A server version lower than the program's gives no message.
        Assert.AreEqual(anzahl, Meldungen.Count, "older version: no message")
        File.WriteAllText(Server("EldedexDb.ve3"), "9.99" & vbCrLf)
        Antwort("OK")
        Tu(Sub() F.StartMenu.VersionsCheck())
        StringAssert.Contains("Neue Programmversion verfügbar", LetzteMeldung())
        ' Removed so later version checks start without the file.
        File.Delete(Server("EldedexDb.ve3"))
    End Sub

    <Test>
    Public Sub J42_SftpTest()
        Dim dialog = CType(Sub(f As Form)
                               ' FtpTest opens its result message inside this action; the next
                               ' tick answers it with the queued "OK" before zurueck closes the
                               ' settings window.
                               CType(f, DruEin).FtpTest.PerformClick()
                               CType(f, DruEin).zurueck.PerformClick()
                           End Sub, Action(Of Form))
        Antwort(dialog, "OK")
        Tu(Sub() F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick())
        Assert.AreEqual("Test SFTP-Verbindung erfolgreich", LetzteMeldung())
        Assert.IsFalse(File.Exists(Server("Eldedex" & KundenNr & ".test")), "removed on the server")
        Assert.IsFalse(File.Exists(Export & "Eldedex" & KundenNr & ".test"), "removed locally")
        Antwort(dialog, "OK")
        Tu(Sub()
               F.StartMenu.ftp_u = "niemand"
               F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick()
               F.StartMenu.ftp_u = "kunde"
           End Sub)
        Assert.AreEqual("Test SFTP-Verbindung mit Fehler", LetzteMeldung())
        ' a proxy typed into the dialog is used by the test at once
        Antwort(CType(Sub(f As Form)
                          Dim d = CType(f, DruEin)
                          ' Loopback port 9 serves as the proxy, and the test fails with it.
                          d.Proxy.Text = "127.0.0.1:9"
                          d.FtpTest.PerformClick()
                          d.Proxy.Text = ""
                          d.zurueck.PerformClick()
                      End Sub, Action(Of Form)), "OK")
        Tu(Sub() F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick())
        Assert.AreEqual("Test SFTP-Verbindung mit Fehler", LetzteMeldung())
        ' The proxy typed and then cleared in the dialog is not left in ftp_p.
        Assert.AreEqual("", Hole(Function() F.StartMenu.ftp_p))
    End Sub
End Class
