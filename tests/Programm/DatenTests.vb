' Jobs of the order lists and the shipping-type settings: filters, delete, delivery status, sent
' state, delivery-status list, settings behind the password. Results are read from the database file.
Imports System.Windows.Forms
Imports Kunden_Offline

Public Class DatenTests
    Inherits ProgrammTest

    Private Sub Auftrag(nr As String, ref As String, vart As String, empf As String, abs As String, tag As Date, gesendet As Boolean)
        Abfrage("insert into Auftrag (MEXNr, Ref1, ANr, AName, ALKZ, APLZ, AOrt, EName, EStrasse, EHnr, ELKZ, EPLZ, EOrt," &
                " Gewicht, Packstueck, VArt, AuftDat, SendKZ, SendKZ2) values (@p0, @p1, '4711', @p4, 'D', '01187', 'Dresden'," &
                " @p3, 'Marktplatz', '3', 'D', '04109', 'Leipzig', 2.5, 1, @p2, @p5, @p6, @p6)", nr, ref, vart, empf, abs, tag, gesendet)
    End Sub

    ''' <summary>
    ''' The time value carries the date 1899-12-30, the zero day of OLE dates, so only its time of
    ''' day counts; J22 and J27 expect it back as 10:15.
    ''' </summary>
    Private Sub Zugestellt(nr As String, name As String)
        Abfrage("update Auftrag set POD_Name = @p1, POD_Datum = @p2, POD_Zeit = @p3, POD_Status = 'zugestellt' where MEXNr = @p0",
                nr, name, Date.Today, #1899-12-30 10:15#)
    End Sub

    ''' <summary>
    ''' Counts the rows of tabelle for the number; 0 shows that a deletion reached that table.
    ''' </summary>
    Private Function Anzahl(tabelle As String, nr As String) As Integer
        Return Abfrage("select * from " & tabelle & " where MEXNr = @p0", nr).Rows.Count
    End Function

    ''' <summary>The shipment numbers of the list that begin with vorn.</summary>
    Private Shared Function Nummern(g As DataGridView, vorn As String) As String
        ' Column 1 holds the shipment number in these lists. The prefix keeps out other orders in
        ' the database, and sorting makes the text independent of the grid's order. With no match
        ' the result is an empty string.
        Return String.Join(" ", g.Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).
                           Where(Function(n) n.StartsWith(vorn)).OrderBy(Function(n) n))
    End Function

    ''' <summary>Selects the rows of the numbers as a person does with the mouse (the first becomes current).</summary>
    Private Shared Sub Waehle(g As DataGridView, ParamArray nr() As String)
        ' Setting CurrentCell can change the selection, so it goes first and the listed rows are
        ' selected afterwards. ClearSelection drops the rows of an earlier choice.
        g.ClearSelection()
        For Each r As DataGridViewRow In g.Rows
            If CStr(r.Cells(1).Value) = nr(0) Then g.CurrentCell = r.Cells(1)
        Next
        For Each r As DataGridViewRow In g.Rows
            If nr.Contains(CStr(r.Cells(1).Value)) Then r.Selected = True
        Next
    End Sub

    ''' <summary>A right click on the row of nr, then a click on the item with this text in the menu that opens
    ''' (the answers are for the dialogs that the click opens).</summary>
    Private Shared Sub Kontext(g As DataGridView, nr As String, text As String, ParamArray antworten() As Object)
        ' First throws if the number is not in the grid, so the test fails early.
        Dim z = g.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(1).Value) = nr)
        Dim m As New MouseEventArgs(MouseButtons.Right, 1, 5, 5, 0)
        ' OnCellMouseDown is protected, so it is called through reflection. It raises
        ' CellMouseDown with the right button on column 1 of that row, as a real right click
        ' would.
        GetType(DataGridView).GetMethod("OnCellMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(g, {New DataGridViewCellMouseEventArgs(1, z.Index, 5, 5, m)})
        Dim punkt = g.ContextMenuStrip.Items.Cast(Of ToolStripItem)().First(Function(i) i.Text = text)
        ' The answers are registered before the click, because the dialogs it opens run, and must
        ' be answered, inside PerformClick.
        Antwort(antworten)
        punkt.PerformClick()
    End Sub

    ''' <summary>A click of a person on c (check boxes toggle first).</summary>
    Private Shared Sub Klick(c As Control)
        ' Control offers no public way to raise Click on any control, so the protected OnClick is
        ' invoked through reflection.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Sub Feld(c As ComboBox, i As Integer)
        ' Focus comes first, as when a person enters the box before choosing.
        c.Focus()
        c.SelectedIndex = i
    End Sub

    ''' <summary>Opens the order list from the menu, shows all dates and numbers beginning with vorn, runs a, goes back.</summary>
    Private Sub Auftragsliste(vorn As String, a As Action(Of AuftragsBearbeitung))
        ' The handler must be in place before the menu click that opens the list, because the
        ' steps run while that click is still in progress.
        Antwort(Fuer(Of AuftragsBearbeitung)(Sub(l)
                                                  l.TAlle.PerformClick()
                                                  l.such1.Text = vorn
                                                  a(l)
                                                  l.zurueck2.PerformClick()
                                              End Sub))
        Tu(Sub() F.StartMenu.ÄndernToolStripMenuItem.PerformClick())
        ' The start menu's status text shows that the list was closed and the program is back at
        ' its start.
        Assert.AreEqual("Auftragserfassung", Hole(Function() F.StartMenu.Status.Text))
    End Sub

    ''' <summary>Unsent orders of these tests would be sent by a later day-end closing: they go.</summary>
    <TearDown>
    Public Sub UngesendeteWeg()
        ' MEXNr is text, so the range compares as strings: every number starting with 0994711181
        ' through 0994711185, for example 099471118573, lies inside it. Sent orders stay.
        Abfrage("delete from Auftrag where (SendKZ = 0 or SendKZ is null) and MEXNr >= '0994711181' and MEXNr < '0994711186'")
    End Sub

    <Test>
    Public Sub J18_AuftragslisteFiltern()
        ' 101 is today and unsent, 102 yesterday and unsent, 103 today and sent with another
        ' sender and shipping type, so each filter below picks a different subset.
        Auftrag("099471118101", "R18-A", "Paket", "Filter Eins", "Muster Versand GmbH", Date.Today, False)
        Auftrag("099471118102", "R18-B", "Paket", "Filter Zwei", "Muster Versand GmbH", Date.Today.AddDays(-1), False)
        Auftrag("099471118103", "R18-C", "EXPRESS NATIONAL", "Filter Drei", "Lager Nord 18", Date.Today, True)
        Dim r As New List(Of String)
        Antwort(Fuer(Of AuftragsBearbeitung)(
                Sub(a)
                    Dim g = a.Auft_anz
                    a.such1.Text = "0994711181"
                    r.Add(a.TermAnz.Text & ": " & Nummern(g, "0994711181"))
                    a.Tzrueck.PerformClick() : r.Add(Nummern(g, "0994711181"))
                    a.TAlle.PerformClick() : r.Add(Nummern(g, "0994711181"))
                    ' The expected values show that AKzSend keeps the unsent 101 and 102. AKzneu
                    ' then shows only the sent 103 while AKzSend stays checked.
                    Klick(a.AKzSend) : r.Add(Nummern(g, "0994711181"))
                    Klick(a.AKzneu) : r.Add(Nummern(g, "0994711181") & " " & a.AKzSend.Checked)
                    Klick(a.AKzneu)
                    ' The matches show what each index searches: in Feld_Name, 1 searches Ref1, 3
                    ' the recipient and 4 the sender, while 2 takes the shipping type chosen in
                    ' such3.
                    Feld(a.Feld_Name, 1) : a.such1.Text = "R18-B" : r.Add(Nummern(g, "0994711181"))
                    Feld(a.Feld_Name, 3) : a.such1.Text = "Filter Z" : r.Add(Nummern(g, "0994711181"))
                    Feld(a.Feld_Name, 4) : a.such1.Text = "Lager Nord" : r.Add(Nummern(g, "0994711181"))
                    Feld(a.Feld_Name, 2) : a.such3.SelectedItem = "EXPRESS NATIONAL" : r.Add(Nummern(g, "0994711181"))
                    a.zurueck2.PerformClick()
                End Sub))
        ' Opens the list from the start menu; the handler above runs its steps while the list is
        ' open.
        Tu(Sub() F.StartMenu.ÄndernToolStripMenuItem.PerformClick())
        Assert.AreEqual({"Heute: 099471118101 099471118103", "099471118102", "099471118101 099471118102 099471118103",
                         "099471118101 099471118102", "099471118103 True", "099471118102", "099471118102", "099471118103",
                         "099471118103"}, r)
        Assert.AreEqual("Auftragserfassung", Hole(Function() F.StartMenu.Status.Text))
    End Sub

    <Test>
    Public Sub J21_AuftraegeAusListenLoeschen()
        ' PICKUP orders, and 201 also gets a pickup address row, so the deletion is checked in
        ' both tables.
        For Each nr In {"099471118201", "099471118202", "099471118203"}
            Auftrag(nr, "R21", "PICKUP", "Löschen Liste", "Muster Versand GmbH", Date.Today, False)
        Next
        Abfrage("insert into Abholung (MEXNr, AbName, AbLKZ, AbPLZ, AbOrt) values ('099471118201', 'Lager Süd', 'D', '20095', 'Hamburg')")
        Dim rest As String = Nothing
        Auftragsliste("0994711182", Sub(a)
                                        ' Two rows at once answered with Yes delete both; the
                                        ' single row answered with No stays.
                                        Waehle(a.Auft_anz, "099471118201", "099471118202")
                                        Antwort("Yes")
                                        a.L_Satz.PerformClick()
                                        Waehle(a.Auft_anz, "099471118203")
                                        Antwort("No")
                                        a.L_Satz.PerformClick()
                                        rest = Nummern(a.Auft_anz, "0994711182")
                                    End Sub)
        Assert.AreEqual("Auftrag wirklich löschen ?", LetzteMeldung())
        Assert.AreEqual("099471118203", rest)
        ' The fourth count shows that deleting order 201 also removed its pickup row.
        Assert.AreEqual({0, 0, 1, 0}, {Anzahl("Auftrag", "099471118201"), Anzahl("Auftrag", "099471118202"),
                                       Anzahl("Auftrag", "099471118203"), Anzahl("Abholung", "099471118201")})
        ' the delivery-status list deletes too
        Auftrag("099471118211", "R21", "Paket", "Löschen POD", "Muster Versand GmbH", Date.Today, True)
        ' Both orders are sent, since the delivery-status list shows only sent orders, as J27
        ' checks.
        Auftrag("099471118212", "R21", "Paket", "Löschen POD", "Muster Versand GmbH", Date.Today, True)
        Antwort(Fuer(Of AuftragPOD)(Sub(p)
                                         p.such1.Text = "0994711182"
                                         Waehle(p.Auft_anz, "099471118211")
                                         ' Yes answers the confirmation of the context menu's
                                         ' delete.
                                         Kontext(p.Auft_anz, "099471118211", "Löschen", "Yes")
                                         rest = Nummern(p.Auft_anz, "0994711182")
                                         p.zurueck2.PerformClick()
                                     End Sub))
        Tu(Sub() F.StartMenu.AnzeigeLieferzustandToolStripMenuItem.PerformClick())
        Assert.AreEqual("099471118212", rest)
        Assert.AreEqual({0, 1}, {Anzahl("Auftrag", "099471118211"), Anzahl("Auftrag", "099471118212")})
    End Sub

    <Test>
    Public Sub J22_AuslieferzustandEinesAuftrags()
        ' Only 321 gets delivery data, so one row shows the filled panel and the other the empty
        ' case.
        Auftrag("099471118321", "R22", "Paket", "POD Einzeln", "Muster Versand GmbH", Date.Today, True)
        Auftrag("099471118322", "R22", "Paket", "POD Einzeln", "Muster Versand GmbH", Date.Today, True)
        Zugestellt("099471118321", "Meier")
        Dim pod As New List(Of String)
        Auftragsliste("0994711183", Sub(a)
                                        For Each nr In {"099471118321", "099471118322"}
                                            Waehle(a.Auft_anz, nr)
                                            Kontext(a.Auft_anz, nr, "Auslieferzustand")
                                            ' The POD panel is read right after the menu item,
                                            ' while the list is still open.
                                            pod.Add(a.POD.Visible & " " & a.POD.Text)
                                        Next
                                    End Sub)
        ' The date appears as dd.MM.yyyy; the panel's lines are separated by CR, with a tab before
        ' each value.
        Dim heute = Format(Date.Today, "dd.MM.yyyy")
        Assert.AreEqual({"True POD-Name" & vbTab & ": Meier" & vbCr & "POD-Datum" & vbTab & ": " & heute & vbCr &
                         "POD-Zeit   " & vbTab & ": 10:15" & vbCr & "POD-Status" & vbTab & ": zugestellt",
                         "True keine POD-Daten"}, pod)
    End Sub

    <Test>
    Public Sub J24_AlsGesendetUngesendetKennzeichnen()
        Auftrag("099471118441", "R24", "Paket", "Kennzeichen", "Muster Versand GmbH", Date.Today, True)
        ' Queried again on each call, so a value taken inside the action shows the state at that
        ' moment.
        Dim kz = Function() Abfrage("select SendKZ, SendKZ2 from Auftrag where MEXNr = '099471118441'").Rows(0).ItemArray
        Dim ungesendet As Object() = Nothing
        Auftragsliste("0994711184", Sub(a)
                                        Waehle(a.Auft_anz, "099471118441")
                                        Kontext(a.Auft_anz, "099471118441", "Als 'ungesendet' kennzeichnen")
                                        ' Read while the list is still open, so the change must
                                        ' reach the database at the click, not only when the list
                                        ' closes.
                                        ungesendet = kz()
                                        Waehle(a.Auft_anz, "099471118441")
                                        Kontext(a.Auft_anz, "099471118441", "Als 'gesendet' kennzeichnen")
                                    End Sub)
        ' 'ungesendet' clears both flags, while 'gesendet' sets only SendKZ and leaves SendKZ2
        ' False.
        Assert.AreEqual({False, False}, ungesendet)
        Assert.AreEqual({True, False}, kz())
    End Sub

    <Test>
    Public Sub J27_Auslieferzustandsliste()
        ' 571 is today, sent and has delivery data; 572 is yesterday and sent; 573 is unsent. The
        ' list is expected to show the sent orders of any day.
        Auftrag("099471118571", "R27", "Paket", "POD Liste Eins", "Muster Versand GmbH", Date.Today, True)
        Auftrag("099471118572", "R27", "Paket", "POD Liste Zwei", "Muster Versand GmbH", Date.Today.AddDays(-1), True)
        Auftrag("099471118573", "R27", "Paket", "POD Liste Drei", "Muster Versand GmbH", Date.Today, False)
        Zugestellt("099471118571", "Schulz")
        Dim r As New List(Of String)
        Antwort(Fuer(Of AuftragPOD)(Sub(p)
                                         Dim g = p.Auft_anz
                                         p.such1.Text = "0994711185"
                                         r.Add(Nummern(g, "0994711185"))
                                         Waehle(g, "099471118571")
                                         ' Cells addressed by column name give the current row's
                                         ' delivery values as the grid formats them.
                                         r.Add(String.Join(";", {"POD_Name", "POD_Zeit", "POD_Status"}.Select(Function(c) g.CurrentRow.Cells(c).FormattedValue)))
                                         ' In this list index 2 of Feld_Name searches the
                                         ' recipient, and 'POD Liste Z' matches only 572.
                                         Feld(p.Feld_Name, 2) : p.such1.Text = "POD Liste Z" : r.Add(Nummern(g, "0994711185"))
                                         ' Today's filter, with the name filter still set, leaves
                                         ' nothing, since 572 is from yesterday.
                                         p.THeute.PerformClick() : r.Add(Nummern(g, "0994711185"))
                                         p.zurueck2.PerformClick()
                                     End Sub))
        Tu(Sub() F.StartMenu.AnzeigeLieferzustandToolStripMenuItem.PerformClick())
        Assert.AreEqual({"099471118571 099471118572", "Schulz;10:15;zugestellt", "099471118572", ""}, r)
    End Sub

    ''' <summary>Menu "Systemeinstellungen", the password, then Nr_bis of EXPRESS INTERNATIONAL typed and button knopf.</summary>
    Private Sub Versandarten(nrBis As String, knopf As Func(Of SystemEinstellungen, Button))
        ' Two handlers, used in order: first the password form, then the settings form.
        Antwort(Fuer(Of Form3)(Sub(f) f.pwd.Text = "mex071"),
                Fuer(Of SystemEinstellungen)(Sub(s)
                                                 Dim g = s.Einstellungen
                                                 ' SortFeld '04' is the row changed here; without
                                                 ' that row only the button is pressed.
                                                 Dim z = g.Rows.Cast(Of DataGridViewRow)().FirstOrDefault(Function(r) CStr(r.Cells("SortFeld").Value) = "04")
                                                 If z IsNot Nothing Then
                                                     g.Focus()
                                                     g.CurrentCell = z.Cells("NrbisDataGridViewTextBoxColumn")
                                                     g.BeginEdit(True)
                                                     g.EditingControl.Text = nrBis
                                                     ' Moving focus to the button, as a person's click
                                                     ' would, lets the grid leave edit mode before the
                                                     ' button acts on the typed value.
                                                     knopf(s).Focus()
                                                 End If
                                                 knopf(s).PerformClick()
                                             End Sub))
        Tu(Sub() F.StartMenu.SystemeinstellungenToolStripMenuItem.PerformClick())
        Assert.AreEqual("Auftragserfassung", Hole(Function() F.StartMenu.Status.Text))
    End Sub

    <Test>
    Public Sub J39_VersandartenHinterPasswort()
        Dim bis = Function() CStr(Abfrage("select Nr_bis from VersArt where SortFeld = '04'").Rows(0)(0))
        ' Kept so that Finally restores the row whatever fails.
        Dim vorher = bis()
        Try
            Versandarten("099471148999", Function(s) s.VASpei)
            Assert.AreEqual("099471148999", bis())
            ' A different value with the discard button must leave the saved one in place.
            Versandarten("099471147999", Function(s) s.VAVerwerf)
            Assert.AreEqual("099471148999", bis(), "discarded")
            ' A wrong password followed by the cancel button must not open the settings, and the
            ' last message is about the password.
            Antwort(Fuer(Of Form3)(Sub(f)
                                       f.pwd.Text = "mex07"
                                       f.PwdAbbr.PerformClick()
                                   End Sub))
            Tu(Sub() F.StartMenu.SystemeinstellungenToolStripMenuItem.PerformClick())
            Assert.AreEqual("Passwort", LetzteMeldung(), "password asked")
        Finally
            Abfrage("update VersArt set Nr_bis = @p0 where SortFeld = '04'", vorher)
        End Try
    End Sub
End Class
