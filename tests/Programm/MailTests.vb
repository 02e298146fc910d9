' Jobs of the tracking mail: the test mail of the options dialog and the mails of the day-end closing.
' Mails land in the maildir of the local SMTP sink; the texts come from TextVor/TextNach(_e).txt in the
' data folder, which the program reads at its start when "EMail für Tracking" is on.
Imports System.Windows.Forms
Imports Kunden_Offline

Public Class MailTests
    Inherits ProgrammTest

    Private Const Postfach As String = "/srv/kunden/mail/new"
    ''' <summary>
    ''' A value per test object put into the recipient addresses, so Post matches only mails from
    ''' this run in the shared mail folder. Post insists on exactly one match.
    ''' </summary>
    Private ReadOnly Kennung As String = Now.Ticks.ToString()

    Private Shared Function Optionen(a As Action(Of DruEin)) As Action(Of Form)
        Return Sub(f)
                   Try
                       a(CType(f, DruEin))
                   Finally
                       ' Finally clicks zurueck even when the action throws, so the options dialog
                       ' always closes and the test does not hang.
                       CType(f, DruEin).zurueck.PerformClick()
                   End Try
               End Sub
    End Function

    Private Sub Tracking(an As Boolean)
        Antwort(Optionen(Sub(d) d.SchEMail.Checked = an))
        Tu(Sub() F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick())
    End Sub

    ''' <summary>
    ''' Writes the German texts and their "_e" English counterparts in the default encoding. It
    ''' switches tracking mail on and then restarts the start screen so the texts are read in.
    ''' </summary>
    <OneTimeSetUp>
    Public Sub TexteUndTrackingEin()
        File.WriteAllLines(Daten & "TextVor.txt", {"Guten Tag,", "Ihre Sendung ist unterwegs:"}, Text.Encoding.Default)
        File.WriteAllLines(Daten & "TextNach.txt", {"Mit freundlichen Grüßen", "Muster Versand"}, Text.Encoding.Default)
        File.WriteAllLines(Daten & "TextVor_e.txt", {"Dear customer,", "your parcel is on its way:"}, Text.Encoding.Default)
        File.WriteAllLines(Daten & "TextNach_e.txt", {"Kind regards"}, Text.Encoding.Default)
        Tracking(True)
        ' The texts are read at the program's start: the program ends (keeping its settings) and starts again
        Tu(Sub()
               ' The settings are saved before the form is disposed, so the tracking flag set just
               ' before survives the restart.
               Kunden_Offline.My.MySettings.Default.Save()
               F.StartMenu.Dispose()
               F.StartMenu.Show()
           End Sub)
    End Sub

    <OneTimeTearDown>
    Public Sub TrackingAus()
        Tracking(False)
        ' Switching tracking off and saving keeps the flag from carrying over into other fixtures.
        Tu(Sub() Kunden_Offline.My.MySettings.Default.Save())
    End Sub

    ''' <summary>Header and (decoded) body of the one mail the sink received for the recipient an; lines end in vbLf.</summary>
    Private Shared Function Post(an As String) As String
        ' Polls up to 40 × 250 ms = 10 s. A mail matches if its recipient header starts with the
        ' address or lists it after ", ".
        For n = 1 To 40
            Dim d = Directory.GetFiles(Postfach).Select(Function(p) File.ReadAllText(p)).Where(Function(m) m.Contains("X-RcptTo: " & an) OrElse m.Contains(", " & an)).ToArray()
            If d.Length > 0 Then
                Assert.AreEqual(1, d.Length, "one mail for " & an)
                ' Line ends are normalised to LF. Header and body are split at the first empty
                ' line, and i + 2 skips its two LFs.
                Dim m = d(0).Replace(vbCrLf, vbLf), i = m.IndexOf(vbLf & vbLf)
                If Not m.Substring(0, i).Contains("Content-Transfer-Encoding: base64") Then Return m
                ' A base64 body is decoded as UTF-8 so umlauts can be compared as plain text.
                Return m.Substring(0, i + 2) & Text.Encoding.UTF8.GetString(Convert.FromBase64String(m.Substring(i + 2))).Replace(vbCrLf, vbLf)
            End If
            Threading.Thread.Sleep(250)
        Next
        Assert.Fail("no mail for " & an)
        ' Assert.Fail throws. The Return is only there because the function must return a value on
        ' every path.
        Return ""
    End Function

    ''' <summary>
    ''' The test mail goes to the configured address and to the one typed into the prompt. Its body
    ''' is TextVor, a link with the placeholder number and TextNach, each block followed by an empty
    ''' line.
    ''' </summary>
    <Test>
    Public Sub J41_TestEmail()
        Dim an = "test" & Kennung & "@empfang.example", getippt = ""
        Antwort(Optionen(Sub(d)
                             ' what is typed stays when the dialog is activated again
                             Dim alt = d.SMTPServer.Text
                             d.SMTPServer.Text = "smtp.anders.example"
                             ' OnActivated is protected, so it is called through reflection to act
                             ' as a new activation. The typed server must survive it.
                             GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(d, {EventArgs.Empty})
                             getippt = d.SMTPServer.Text
                             ' The old server is put back before sending so that the mail goes to
                             ' the server set up for the tests.
                             d.SMTPServer.Text = alt
                             ' The address answers the prompt the button opens, and "OK" answers
                             ' the success message.
                             Antwort(an, "OK")
                             d.TestEmail.PerformClick()
                         End Sub))
        Tu(Sub() F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick())
        Assert.AreEqual("E-Mail Test erfolgreich", LetzteMeldung())
        Assert.AreEqual("smtp.anders.example", getippt)
        Dim m = Post(an)
        StringAssert.Contains("Subject: Test EMail-Versand", m)
        StringAssert.Contains("X-RcptTo: it@versand.example, " & an, m)
        StringAssert.EndsWith(vbLf & vbLf & "Guten Tag," & vbLf & "Ihre Sendung ist unterwegs:" & vbLf & vbLf &
                              "http://www.versand.example/tracktrace.php?SendNr=xxxxxxx" & vbLf & vbLf &
                              "Mit freundlichen Grüßen" & vbLf & "Muster Versand" & vbLf, m)
    End Sub

    ''' <summary>
    ''' An empty answer sends nothing and no message follows. An invalid address gives the address
    ''' error. Neither adds a test mail to the folder.
    ''' </summary>
    <Test>
    Public Sub TestEmailOhneGueltigenEmpfaenger()
        Dim tests = Function() Directory.GetFiles(Postfach).Count(Function(p) File.ReadAllText(p).Contains("Subject: Test EMail-Versand"))
        Dim vorher = tests(), n As Integer
        Antwort(Optionen(Sub(d)
                             n = Meldungen.Count
                             Antwort("")
                             d.TestEmail.PerformClick()
                             Antwort("kein empfaenger", "OK")
                             d.TestEmail.PerformClick()
                         End Sub))
        Tu(Sub() F.StartMenu.DruckeinstellungenToolStripMenuItem.PerformClick())
        Assert.AreEqual({"Emailadresse Empfänger (Test)", "Emailadresse Empfänger (Test)",
                        "Fehler EMail-Adresse. Email für Sendungsverfolgung nicht gesendet."}, Meldungen.Skip(n).ToArray())
        Assert.AreEqual(vorher, tests())
    End Sub

    Private Sub Tagesabschluss(ParamArray antworten() As Object)
        ' Clicking zurueck1 opens AuftragsBearbeitung, where Senden runs the day-end closing. "No"
        ' answers the question that follows. Any further answers are passed on after it.
        Antwort(CType(Sub(f As Form) CType(f, AuftragsBearbeitung).Senden.PerformClick(), Action(Of Form)), "No")
        Antwort(antworten)
        Tu(Sub() F.StartMenu.zurueck1.PerformClick())
    End Sub

    <Test>
    Public Sub J25_TrackingMailsBeimTagesabschluss()
        Dim de = "kunde" & Kennung & "@empfang.example", en = "customer" & Kennung & "@empfang.example"
        ' The order saved with True is expected to get the English subject and texts.
        Dim nrDe = Gespeichert("Hotel Elbblick", de), nrEn = Gespeichert("Hotel Elbblick", en, True)
        Tagesabschluss()
        Dim m = Post(de)
        StringAssert.Contains("Subject: Sendung " & nrDe, m)
        StringAssert.EndsWith(vbLf & vbLf & "Guten Tag," & vbLf & "Ihre Sendung ist unterwegs:" & vbLf & vbLf &
                              "http://www.versand.example/tracktrace.php?SendNr=" & nrDe & vbLf & vbLf &
                              "Mit freundlichen Grüßen" & vbLf & "Muster Versand" & vbLf, m)
        m = Post(en)
        StringAssert.Contains("Subject: Shipment " & nrEn, m)
        StringAssert.EndsWith(vbLf & vbLf & "Dear customer," & vbLf & "your parcel is on its way:" & vbLf & vbLf &
                              "http://www.versand.example/tracktrace.php?SendNr=" & nrEn & vbLf & vbLf & "Kind regards" & vbLf, m)
        ' Both orders are marked as sent (SendKZ) after the closing.
        Assert.AreEqual(2, Abfrage("select count(*) from Auftrag where MEXNr in (@p0, @p1) and SendKZ", nrDe, nrEn).Rows(0)(0))
    End Sub

    <Test>
    Public Sub TrackingMailMitFalscherAdresseHaeltTagesabschlussNichtAuf()
        Dim gut = "kunde2" & Kennung & "@empfang.example"
        ' A bad address makes the closing show an error that ends in the order number after a
        ' CRLF. The "OK" passed to Tagesabschluss answers that message. The other mail is still
        ' sent and both orders are still marked.
        Dim nrFalsch = Gespeichert("Hotel Elbblick", "kein empfaenger"), nrGut = Gespeichert("Hotel Elbblick", gut)
        Tagesabschluss("OK")
        Assert.IsTrue(Meldungen.Contains("Fehler EMail-Adresse. Email für Sendungsverfolgung nicht gesendet." & vbCrLf & nrFalsch))
        StringAssert.Contains("SendNr=" & nrGut, Post(gut))
        Assert.AreEqual(2, Abfrage("select count(*) from Auftrag where MEXNr in (@p0, @p1) and SendKZ", nrFalsch, nrGut).Rows(0)(0))
    End Sub
End Class
