' Jobs that hand over to programs outside this one: web pages and the manual (the stand-in xdg-open
' records each address in xdg-open.log of the temp folder), remote support, database compaction.
Imports System.Windows.Forms
Imports Kunden_Offline

''' <summary>
''' Each test reads the log's line count first and looks only at lines written after it, so
''' addresses opened by earlier tests never match.
''' </summary>
Public Class ExternTests
    Inherits ProgrammTest

    Private Shared ReadOnly Protokoll As String = Path.Combine(Path.GetTempPath(), "xdg-open.log")

    ''' <summary>The first line the stand-in opener records from now on that contains text.</summary>
    Private Shared Function Geoeffnet(seit As Long, text As String) As String
        For i = 1 To 40
            If File.Exists(Protokoll) Then
                Dim neu = File.ReadAllLines(Protokoll).Skip(CInt(seit)).FirstOrDefault(Function(z) z.Contains(text))
                If neu IsNot Nothing Then Return neu
            End If
            Threading.Thread.Sleep(250)
        Next
        Assert.Fail("not opened: " & text)
        Return ""
    End Function

    Private Shared Function Zeilen() As Long
        ' Returns 0 while the log does not exist, so the first test still gets a valid starting
        ' point.
        Return If(File.Exists(Protokoll), File.ReadAllLines(Protokoll).Length, 0)
    End Function

    Private Sub Auftrag(nr As String)
        ' The order is inserted as already sent (SendKZ 1), so it appears in lists of sent orders.
        Abfrage("insert into Auftrag (MEXNr, ANr, AName, EName, ELKZ, EPLZ, EOrt, Gewicht, Packstueck, VArt, AuftDat, SendKZ, SendKZ2)" &
                " values (@p0, '4711', 'Muster Versand GmbH', 'Hotel Elbblick', 'D', '01067', 'Dresden', 3, 1, 'Paket', @p1, 1, 0)",
                nr, Date.Today)
    End Sub

    ''' <summary>Picks the row of nr in a list grid, clicks the context item "Sendungsverfolgung im WEB", leaves.</summary>
    Private Shared Sub Verfolgen(g As DataGridView, nr As String, web As ToolStripMenuItem, zurueck As Button)
        ' First throws when nr is not listed; Finally still leaves the dialog so it is not left
        ' open.
        Try
            g.CurrentCell = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = nr).Cells(1)
            web.PerformClick()
        Finally
            zurueck.PerformClick()
        End Try
    End Sub

    ''' <summary>Runs a job that ends the program, waits for the end and starts the program anew.</summary>
    Private Sub Beendend(job As Action)
        ' The old start form is kept so its disposal marks the end of the program; the wait is at
        ' most about ten seconds.
        Dim alt As Form = Hole(Function() F.StartMenu)
        Tu(job)
        For i = 1 To 40
            If Hole(Function() alt.IsDisposed) Then Exit For
            Threading.Thread.Sleep(250)
        Next
        Assert.IsTrue(Hole(Function() alt.IsDisposed), "the program ends")
        Tu(Sub() F.StartMenu.Show())
        ' The status text proves the start screen shown is ready for order entry again.
        Assert.AreEqual("Auftragserfassung", Hole(Function() F.StartMenu.Status.Text))
    End Sub

    <Test>
    Public Sub J23_SendungsverfolgungImWeb()
        Auftrag("099471119601")
        Dim n = Zeilen()
        ' The handler is cast to Action(Of Form) and casts the form itself to the dialog it
        ' expects.
        Antwort(CType(Sub(f As Form)
                          Dim a = CType(f, AuftragsBearbeitung)
                          a.AuftragTableAdapter.Fill(a.Db_auf_off.Auftrag)
                          a.AKzneu.Checked = True : a.AKzSend.Checked = True : a.such1.Text = "099471119601"
                          a.Suche_Click()
                          Verfolgen(a.Auft_anz, "099471119601", a.PodWeb, a.zurueck2)
                      End Sub, Action(Of Form)))
        Tu(Sub() F.StartMenu.ÄndernToolStripMenuItem.PerformClick())
        Assert.AreEqual("http://www.pelvario.example/tracktrace.php?SendNr=099471119601", Geoeffnet(n, "099471119601"))
        n = Zeilen()
        Antwort(CType(Sub(f As Form)
                          Dim a = CType(f, AuftragPOD)
                          a.AuftragTableAdapter.Fill(a.Db_auf_off.Auftrag)
                          a.such1.Text = "099471119601"
                          ' TAlle_Click is called directly, with its own button as sender, to list
                          ' all orders.
                          a.TAlle_Click(a.TAlle, EventArgs.Empty)
                          Verfolgen(a.Auft_anz, "099471119601", a.PodWeb, a.zurueck2)
                      End Sub, Action(Of Form)))
        Tu(Sub() F.StartMenu.AnzeigeLieferzustandToolStripMenuItem.PerformClick())
        Assert.AreEqual("http://www.pelvario.de/tracktrace.php?SendNr=099471119601", Geoeffnet(n, "099471119601"))
    End Sub

    <Test>
    Public Sub J46_Hilfe()
        ' The manual is installed in the data folder
        File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, "kundofflv2_benutzerhandbuch.pdf"), Daten & "kundofflv2_benutzerhandbuch.pdf", True)
        Dim n = Zeilen()
        Tu(Sub() F.StartMenu.ToolStripMenuItem1.PerformClick())
        Assert.AreEqual(Daten & "kundofflv2_benutzerhandbuch.pdf", Geoeffnet(n, "benutzerhandbuch"))
        Assert.IsFalse(Meldungen.Any(Function(m) m.Contains("Acrobat")))
    End Sub

    <Test>
    Public Sub J48_Preisrechner()
        Dim n = Zeilen()
        Tu(Sub() F.StartMenu.PreisvorschauToolStripMenuItem.PerformClick())
        ' The customer number reaches the address only in the form Krypt2 gives it.
        Assert.AreEqual("http://www.pelvario.de/vkpreisueber.php?benutzer=" & Module1.Krypt2(KundenNr), Geoeffnet(n, "vkpreisueber"))
    End Sub

    <Test>
    Public Sub J45_Fernwartung()
        ' The program folder is that of the running process (here the test runner's)
        Dim exe = Path.Combine(Application.StartupPath, "TeamViewerQS_de-YOUR_CUSTOM_MODULE_ID.exe")
        Dim log = Path.Combine(Path.GetTempPath(), "fernwartung.log")
        ' gestartet counts the lines of fernwartung.log, 0 while it does not exist.
        Dim gestartet = Function() If(File.Exists(log), File.ReadAllLines(log).Length, 0)
        ' Without the program file the first click must end in the error message; the file is then
        ' copied from the test folder and deleted again in Finally, leaving the folder as it was.
        Dim eigenes = Not File.Exists(exe)
        If eigenes Then
            Antwort("OK")
            Tu(Sub() F.StartMenu.Fernwartung.PerformClick())
            Assert.AreEqual("Fehler beim Start der Fernwartung mit Teamviewer", LetzteMeldung())
            File.Copy(Path.Combine(TestContext.CurrentContext.TestDirectory, Path.GetFileName(exe)), exe)
        End If
        Try
            Dim vorher = gestartet()
            Tu(Sub() F.StartMenu.Fernwartung.PerformClick())
            For i = 1 To 40
                If gestartet() > vorher Then Exit For
                Threading.Thread.Sleep(250)
            Next
            ' Exactly one new line means exactly one start per click.
            Assert.AreEqual(vorher + 1, gestartet(), "remote support started")
        Finally
            If eigenes Then File.Delete(exe)
        End Try
    End Sub

    <Test>
    Public Sub J44_DownloadUpdate()
        Dim n = Zeilen()
        ' The update job ends the program, so Beendend waits for the end and starts it anew.
        Beendend(Sub() F.StartMenu.UpdateToolStripMenuItem.PerformClick())
        Assert.AreEqual("https://www.pelvario.de/Download/SetupClientUpdV3.msi", Geoeffnet(n, ".msi"))
    End Sub

    ''' <summary>Size of the database file after many orders were written and deleted again.</summary>
    Private Function NachLoeschen() As Long
        ' Writes 300 orders with 90-character notes, dated two years back, then deletes them,
        ' leaving unused space in the file that compaction must reclaim.
        For i = 0 To 299
            Abfrage("insert into Auftrag (MEXNr, EName, NotizK, NotizE, AuftDat, SendKZ) values (@p0, 'Alt', @p1, @p1, @p2, 1)",
                    "K" & i, New String("x"c, 90), Date.Today.AddYears(-2))
        Next
        Abfrage("delete from Auftrag where MEXNr like 'K%'")
        Return New FileInfo(Daten & "ELDEDEXAuft.mdb").Length
    End Function

    <Test>
    Public Sub J43_DatenbankKomprimieren()
        Dim vorher = NachLoeschen()
        Antwort("OK")
        ' "OK" answers the message announcing that the program ends.
        Beendend(Sub() F.StartMenu.DbReparierenverdichtenToolStripMenuItem.PerformClick())
        StringAssert.Contains("Programm wird beendet", LetzteMeldung())
        Assert.Less(New FileInfo(Daten & "ELDEDEXAuft.mdb").Length, vorher)
        Assert.IsFalse(File.Exists(Daten & "ELDEDEXAuft.mdb.temp"))
        ' The customer's own sender address survives compaction exactly once.
        Assert.AreEqual(1, Abfrage("select count(*) from AAdressen where KdNr = @p0", KundenNr).Rows(0)(0))
    End Sub

    <Test>
    Public Sub DatenbankSofortVerdichtenBeimBeenden()
        Dim vorher = NachLoeschen()
        ' DBKompress is set before the options dialog opens and closes, so ending the program
        ' through the update job must compact on the way out.
        Tu(Sub() Kunden_Offline.My.MySettings.Default.DBKompress = True)
        Antwort(CType(Sub(f As Form) CType(f, DruEin).zurueck.PerformClick(), Action(Of Form)))
        Tu(Sub() F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick())
        Try
            Beendend(Sub() F.StartMenu.UpdateToolStripMenuItem.PerformClick())
        Finally
            ' Finally resets and saves the setting and unticks DbKompr, so later tests do not
            ' compact on every end.
            Tu(Sub()
                   Kunden_Offline.My.MySettings.Default.DBKompress = False
                   Kunden_Offline.My.MySettings.Default.Save()
                   F.DruEin.DbKompr.Checked = False
               End Sub)
        End Try
        Assert.Less(New FileInfo(Daten & "ELDEDEXAuft.mdb").Length, vorher)
    End Sub
End Class
