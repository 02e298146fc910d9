' Jobs of the entry screen itself: program start, a fresh entry, the notes and VAT text panels, the
' calendar for the order date and stopping the automatic import.
Imports System.Windows.Forms
Imports Kunden_Offline

''' <summary>
''' Tests that drive the shared StartMenu form through Tu and Hole, which run each step on the
''' program's UI thread, and check its controls or, via Abfrage, the saved rows. Erfassen starts a
''' fresh entry with a fixed Leipzig address. Freigaben reads six enabled flags that the tests
''' compare with literal arrays. Kalender picks an order date as a mouse click would. The one form
''' instance lives for the whole run, so each test leaves it in a state where Neu can be clicked.
''' </summary>
Public Class StartTests
    Inherits ProgrammTest

    ''' <summary>
    ''' Yields the first column of every row as strings, in the query's own order, so combo box
    ''' items can be compared with the lookup tables.
    ''' </summary>
    Private Function Spalte(sql As String) As String()
        Return Abfrage(sql).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>"Abbruch", then a recipient in Leipzig and the shipping type, as a person types them.</summary>
    Private Sub Erfassen(vart As String, name As String)
        Tu(Sub()
               With F.StartMenu
                   ' When Neu is disabled, the first shipping type is selected before Neu is
                   ' clicked, the same step Gespeichert takes.
                   If Not .Neu.Enabled Then .VArt.SelectedIndex = 0
                   .Neu.PerformClick()
                   F.DruEin.VSDruck.Checked = False
                   .VArt.Text = vart : .AdrCtrl.Checked = False
                   .EName.Text = name : .EAdr.Text = "Marktplatz" : .EHnr.Text = "3"
                   .EPLZ.Text = "04109" : .EOrt.Text = "Leipzig"
               End With
           End Sub)
    End Sub

    ''' <summary>Enabled state of the entry groups, the tabs and the navigation.</summary>
    Private Function Freigaben() As Boolean()
        Return Hole(Function()
                        With F.StartMenu
                            ' The order is fixed: GroupBox1 to GroupBox4, TabControl1, Navi; every
                            ' expected array in this file follows it.
                            Return { .GroupBox1.Enabled, .GroupBox2.Enabled, .GroupBox3.Enabled, .GroupBox4.Enabled, .TabControl1.Enabled, .Navi.Enabled}
                        End With
                    End Function)
    End Function

    <Test>
    Public Sub J01_Programmstart()
        ' Only the form reference is fetched here; each control read below goes through Hole again
        ' so it runs on the UI thread.
        Dim s = Hole(Function() F.StartMenu)
        Dim status = Hole(Function() s.Status.Text)
        Dim absender = Hole(Function() s.Absend.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray())
        Dim vart = Hole(Function() s.VArt.Items.Cast(Of Object)().Select(Function(o) CStr(o)).ToArray())
        ' GetItemText compares what the list shows rather than the item objects; the countries are
        ' compared as a set, while the shipping types must follow SortFeld order.
        Dim land = Hole(Function() s.ELand.Items.Cast(Of Object)().Select(Function(o) s.ELand.GetItemText(o)).ToArray())
        Assert.AreEqual("Auftragserfassung", status)
        CollectionAssert.Contains(absender, "Muster Versand GmbH - Max Muster")
        Assert.AreEqual(Spalte("select Bez from VersArt order by SortFeld"), vart)
        CollectionAssert.AreEquivalent(Spalte("select Bezeich from LaenderKz"), land)
    End Sub

    <Test>
    Public Sub J10_Abbruch()
        Erfassen("EXPRESS NATIONAL", "Abbruch Test")
        Tu(Sub()
               With F.StartMenu
                   .Gewicht.Text = "7,00" : .NotKur.Text = "Tor 2" : .ELand.Text = "Österreich"
                   ' Neu clicked during an unsaved entry abandons it: the expected values below
                   ' are the reset fields, with weight "0,50", one package, Germany, today's date
                   ' and no shipping type selected (index -1).
                   .Neu.PerformClick()
               End With
           End Sub)
        Assert.AreEqual({"", "", "", "0,50", "1", "", "Deutschland", Format(Date.Today, "dd.MM.yyyy"), "-1"},
                        Hole(Function()
                                 With F.StartMenu
                                     Return { .MEXNr.Text, .EName.Text, .EOrt.Text, .Gewicht.Text, .Packstueck.Text, .NotKur.Text,
                                              .ELand.Text, .ADat.Text, CStr(.VArt.SelectedIndex)}
                                 End With
                             End Function))
        Assert.AreEqual({True, True, True, True, True, True}, Freigaben())
        ' After the reset Neu stays disabled, which is why Erfassen and Gespeichert reselect a
        ' shipping type first.
        Assert.IsFalse(Hole(Function() F.StartMenu.Neu.Enabled))
    End Sub

    <Test>
    Public Sub J14_Zusatzinformation()
        Erfassen("Paket", "Notizen Test")
        ' While the notes panel is open, all six areas are disabled until Zurueck is clicked.
        Tu(Sub() F.StartMenu.ZuInfo.PerformClick())
        Assert.IsTrue(Hole(Function() F.StartMenu.ZNotizen.Visible))
        Assert.AreEqual({False, False, False, False, False, False}, Freigaben())
        Tu(Sub()
               F.StartMenu.NotKur.Text = "Bitte beim Pförtner melden"
               F.StartMenu.NotEmpf.Text = "Lieferung kommt Montag"
               F.StartMenu.Zurueck.PerformClick()
           End Sub)
        Assert.IsFalse(Hole(Function() F.StartMenu.ZNotizen.Visible))
        Assert.AreEqual({True, True, True, True, True, True}, Freigaben())
        ' The row is found by the EName typed in Erfassen; the database lives for the whole run,
        ' so each test uses its own name.
        Tu(Sub() F.StartMenu.Speichern.PerformClick())
        Dim t = Abfrage("select NotizK, NotizE from Auftrag where EName = 'Notizen Test'")
        Assert.AreEqual({"Bitte beim Pförtner melden", "Lieferung kommt Montag"}, t.Rows(0).ItemArray)
    End Sub

    <Test>
    Public Sub J15_WarenbezeichnungUmst()
        Erfassen("Paket", "Umst Test")
        ' Like the notes panel, the VAT text panel locks all six areas until UmstZurueck.
        Tu(Sub() F.StartMenu.WBezUmst.PerformClick())
        Assert.IsTrue(Hole(Function() F.StartMenu.ZUmst.Visible))
        Assert.AreEqual({False, False, False, False, False, False}, Freigaben())
        Tu(Sub()
               F.StartMenu.UmstText1.Text = "Ersatzteile Maschinenbau"
               F.StartMenu.UmstText2.Text = "Zolltarif 8483"
               F.StartMenu.UmstZurueck.PerformClick()
           End Sub)
        Assert.IsFalse(Hole(Function() F.StartMenu.ZUmst.Visible))
        Assert.AreEqual({True, True, True, True, True, True}, Freigaben())
        Tu(Sub() F.StartMenu.Speichern.PerformClick())
        Dim t = Abfrage("select UmstText1, UmstText2 from Auftrag where EName = 'Umst Test'")
        Assert.AreEqual({"Ersatzteile Maschinenbau", "Zolltarif 8483"}, t.Rows(0).ItemArray)
    End Sub

    ''' <summary>Clicks the calendar button and picks day d as a person does.</summary>
    Private Function Kalender(d As Date) As String()
        ' Returns the order date, the proposed date, its weekday and whether the calendar is still
        ' shown.
        Return Hole(Function()
                        With F.StartMenu
                            .KalSuch.PerformClick()
                            .Kalender.SetDate(d)
                            ' SetDate alone only moves the selection; the DateSelected handling of
                            ' a mouse pick is raised by invoking the protected OnDateSelected
                            ' through reflection.
                            GetType(MonthCalendar).GetMethod("OnDateSelected", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                Invoke(.Kalender, {New DateRangeEventArgs(d, d)})
                            Return { .ADat.Text, .ZTermin.Text, .WoTa.Text, CStr(.Kalender.Visible)}
                        End With
                    End Function)
    End Function

    <Test>
    Public Sub J17_KalenderAuftragsdatum()
        Erfassen("EXPRESS NATIONAL", "Kalender Test")
        ' DayOfWeek counts Sunday as 0, so this is always a future Friday 6 to 12 days ahead: a
        ' Wednesday (3) adds 9 days, a Saturday (6) adds 6.
        Dim freitag = Date.Today.AddDays(7 + (5 - Date.Today.DayOfWeek))
        Dim montag = Format(freitag.AddDays(3), "dd.MM.yyyy")
        ' For EXPRESS NATIONAL, a Friday or a Saturday order date proposes the following Monday; a
        ' Wednesday proposes Thursday ("Do").
        Assert.AreEqual({Format(freitag, "dd.MM.yyyy"), montag, "Mo", "False"}, Kalender(freitag))
        Assert.AreEqual({Format(freitag.AddDays(1), "dd.MM.yyyy"), montag, "Mo", "False"}, Kalender(freitag.AddDays(1)))
        Assert.AreEqual({Format(freitag.AddDays(-2), "dd.MM.yyyy"), Format(freitag.AddDays(-1), "dd.MM.yyyy"), "Do", "False"}, Kalender(freitag.AddDays(-2)))
        ' A date three days back is replaced by today in ADat.
        Assert.AreEqual(Format(Date.Today, "dd.MM.yyyy"), Kalender(Date.Today.AddDays(-3))(0), "past date becomes today")
        Tu(Sub() F.StartMenu.VArt.Text = "Paket")
        Assert.IsFalse(IsDate(Kalender(freitag)(1)), "no proposed date for Paket")
        ' Abandons the unsaved entry so the shared form is not left mid-entry.
        Tu(Sub() F.StartMenu.Neu.PerformClick())
    End Sub

    <Test>
    Public Sub J35_StopSendungsimport()
        Dim ordner = Daten & "autoimport"
        Directory.CreateDirectory(ordner)
        Tu(Sub()
               Kunden_Offline.My.MySettings.Default.ImpDateiAuto = ordner & "\auftraege.csv"
               F.StartMenu.AutoSendungsimport.PerformClick()
           End Sub)
        ' Starting the import sets the status text and enables Timer1.
        Assert.AreEqual({"Automatischer Sendungsimport", "True"}, Hole(Function() {F.StartMenu.Status.Text, CStr(F.StartMenu.Timer1.Enabled)}))
        ' During the import only GroupBox2 and Navi stay enabled.
        Assert.AreEqual({False, True, False, False, False, True}, Freigaben())
        ' The test thread sleeps while the UI thread's message loop keeps processing the timer's
        ' ticks.
        Threading.Thread.Sleep(1500)
        Tu(Sub()
               F.StartMenu.WindowState = FormWindowState.Normal
               F.StartMenu.StopSendungsimportToolStripMenuItem.PerformClick()
           End Sub)
        Assert.AreEqual({"Auftragserfassung", "False"}, Hole(Function() {F.StartMenu.Status.Text, CStr(F.StartMenu.Timer1.Enabled)}))
        Assert.AreEqual({True, True, True, True, True, True}, Freigaben())
    End Sub
End Class
