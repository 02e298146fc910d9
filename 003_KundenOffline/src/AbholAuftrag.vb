' Collects a pickup order: sender address, pickup date, time window and package details. When the
' form is shown it reads the single AbholAuftrag row with ID=1 to warn about a pickup already
' ordered today and to preset the time window. Sending validates the input, writes one
' semicolon-separated line to a file in StartMenu.ExpPfad, uploads it through StartMenu.mcl over
' FTP, and then records date, counter, contact and times back into that row. The postcode and town
' boxes do incremental lookups in the OrteD grid. They share im1, im2, eort1, eplz1 and sortfeld:
' change and key handlers set a pending candidate, and the lost-focus handlers commit it.
Imports ADODB

Public Class AbholAuftrag

    ''' <summary>
    ''' Shared by the Shown handler and the send handler; each opens it on StartMenu.conDb and
    ''' closes it again, so no cursor stays open between calls.
    ''' </summary>
    Dim abholauftr As New ADODB.Recordset
    ''' <summary>
    ''' Runs on Shown, not on Load. Setting DialogResult to Cancel inside it ends the dialog before
    ''' the user can enter anything.
    ''' </summary>
    Private Sub AbholAuftrag_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' AG_Nr_SelectedIndexChanged reads Absender.AAdr_Anz by the same index as this list, so
        ' both must hold their rows in the same order.
        AG_Nr.DataSource = StartMenu.Absend.Items
        OrteD.DataSource = StartMenu.OrteD.DataSource
        AG_Nr.Refresh()
        ' Defaults are today's date, the current time as the start, and the end time saved by the
        ' last send.
        Abdat.Text = Format(Date.Today, "dd.MM.yyyy")
        Abvon.Text = Format(Now, "HH:mm")
        Abbis.Text = My.Settings.AbholBis
        abholauftr.ActiveConnection = StartMenu.conDb
        abholauftr.CursorType = CursorTypeEnum.adOpenDynamic
        abholauftr.LockType = LockTypeEnum.adLockOptimistic
        ' The table is used as a single status row: only ID=1 is ever read or written here.
        abholauftr.Open("Select * from AbholAuftrag where ID=1")
        ' If a pickup was already recorded for today, the user must confirm a second one;
        ' answering No closes the recordset and cancels the dialog.
        If abholauftr.Fields("AbholDatum").Value = Date.Today Then
            If MsgBox("Achtung - Frau/Herr " + abholauftr.Fields("AnmeldName").Value + " hat heute bereits ein Abholung " + vbCrLf + _
                      "zwischen " + abholauftr.Fields("Abvon").Value + " und " + abholauftr.Fields("AbBis").Value + " beauftragt." + vbCrLf + _
                      "Besteht die Notwendigkeit einer zusätzlichen 2. Abholung ?", MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                abholauftr.Close()
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Exit Sub
            End If
        End If
        ' The Von and Bis columns, when not null, replace the current-time and saved defaults set
        ' above.
        If Not TypeOf (abholauftr.Fields("Von").Value) Is System.DBNull Then
            Abvon.Text = abholauftr.Fields("Von").Value
        End If
        If Not TypeOf (abholauftr.Fields("Bis").Value) Is System.DBNull Then
            Abbis.Text = abholauftr.Fields("Bis").Value
        End If
        abholauftr.Close()
        AG_Nr.Focus()
    End Sub

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure, focusing the field at fault. An
    ''' empty package count only sets focus, with no message. In demo mode nothing is written or
    ''' sent; only the end time is saved, and the dialog returns OK.
    ''' </summary>
    Public Sub Senden2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Senden.Click
        If StartMenu.demo = True Then : MsgBox("Demo-Version. Der Abholauftrag wurde nicht versendet!") : My.Settings.AbholBis = Abbis.Text : Me.DialogResult = Windows.Forms.DialogResult.OK : Exit Sub : End If
        If Anzpak.Text = "" Then : Anzpak.Focus() : Exit Sub : End If
        If AAnspr.Text = "" Then : MsgBox("Ansprechpartner fehlt. Bitte ergänzen.") : AAnspr.Focus() : Exit Sub : End If
        If ATele.Text = "" Then : MsgBox("Telefonnummer fehlt. Bitte ergänzen.") : ATele.Focus() : Exit Sub : End If
        Try
            ' The window must be at least one hour long. Example: from 08:00 to 08:30 fails
            ' because 08:30 < 09:00, while 08:00 to 09:00 passes. Text that CDate cannot convert
            ' throws, and the Catch shows the same message.
            If CDate(Abbis.Text) < DateAdd(DateInterval.Hour, 1, CDate(Abvon.Text)) Then : MsgBox("Bitte Abholzeitfenster von mind. 1 Stunde einhalten!") : Abbis.Focus() : Exit Sub : End If
        Catch ex As Exception
            MsgBox("Bitte Abholzeitfenster von mind. 1 Stunde einhalten!") : Abbis.Focus() : Exit Sub
        End Try

        If Not IsDate(Abbis.Text) Then : Abbis.Focus() : Exit Sub : End If
        'Abholauftrag laden
        FileSystem.FileOpen(1, StartMenu.ExpPfad + StartMenu.Kunde + ".abh", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        PrintLine(1, StartMenu.Kunde + ";" + AName.Text + ";" + AAnspr.Text + ";" + AAdr.Text + ";" + ANr.Text + ";" + AAdr2.Text + ";" + APLZ.Text + ";" + AOrt.Text + ";" + ATele.Text + ";" + Abdat.Text + ";" + Abvon.Text + ";" + Abbis.Text + ";" + Anzpak.Text + ";" + MaxGew.Text + ";" + MaxAbm.Text + ";" + ZInfo.Text)
        ' The file is closed before the upload so its contents are complete on disk when
        ' DateiSenden reads it.
        FileSystem.FileClose(1)
        'Auftrag per FTP senden
        If StartMenu.mcl.FtpOpen(StartMenu.ftp_u, StartMenu.ftp_s, StartMenu.ftp_p) = False Then
            ' If the FTP connection cannot be opened, the local file is deleted, ignoring any
            ' delete error. The dialog stays open because DialogResult is not set.
            Try
                FileSystem.Kill(StartMenu.ExpPfad + StartMenu.Kunde + ".abh")
            Catch ex As Exception
            End Try
            MsgBox("Fehler beim Versenden des Abholauftrages")
            Exit Sub
        End If
        ' A return value of 0 is treated as a failed upload. Both branches then fall through to
        ' FtpClose and return OK.
        Dim datlen As Integer = StartMenu.mcl.DateiSenden(StartMenu.FtpPfad, StartMenu.ExpPfad, StartMenu.Kunde + ".abh")
        If datlen = 0 Then
            MsgBox("Fehler beim Versenden des Abholauftrages")
        Else

            abholauftr.ActiveConnection = StartMenu.conDb
            abholauftr.CursorType = CursorTypeEnum.adOpenDynamic
            abholauftr.LockType = LockTypeEnum.adLockOptimistic
            ' Reopens the status row only after a successful upload, so failed sends do not count.
            abholauftr.Open("Select * from AbholAuftrag where ID=1")
            ' AbholZaehler counts the sends of the current day. Example: a second send on the same
            ' day raises it from 1 to 2, while the first send on a new day stores the new date and
            ' resets it to 1.
            If abholauftr.Fields("AbholDatum").Value = Date.Today Then
                abholauftr.Fields("AbholZaehler").Value = abholauftr.Fields("AbholZaehler").Value + 1
            Else
                abholauftr.Fields("AbholDatum").Value = Date.Today
                abholauftr.Fields("AbholZaehler").Value = 1
            End If
            MsgBox("Der Abholauftrag wurde versendet.")
            ' Contact name and window are stored so that the next Shown handler can name them in
            ' its warning.
            abholauftr.Fields("AnmeldName").Value = AAnspr.Text
            abholauftr.Fields("AbVon").Value = Abvon.Text
            abholauftr.Fields("AbBis").Value = Abbis.Text
            ' The optimistic lock set before Open applies to this Update.
            abholauftr.Update()
            abholauftr.Close()
        End If

        StartMenu.mcl.FtpClose()
        ' Saved on every path that reaches here, so the next form presets this end time.
        My.Settings.AbholBis = Abbis.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Builds the same sixteen-field line as the send handler but with the .auf extension. It
    ''' performs no validation, shows no message and writes nothing to the database. It returns
    ''' silently in demo mode or when FTP cannot be opened, deleting the local file in the latter
    ''' case.
    ''' </summary>
    Public Sub Senden3_Click()
        If StartMenu.demo = True Then : Exit Sub : End If
        'Auftrag laden
        FileSystem.FileOpen(1, StartMenu.ExpPfad + StartMenu.Kunde + ".auf", OpenMode.Output, OpenAccess.Write, OpenShare.Shared)
        PrintLine(1, StartMenu.Kunde + ";" + AName.Text + ";" + AAnspr.Text + ";" + AAdr.Text + ";" + ANr.Text + ";" + AAdr2.Text + ";" + APLZ.Text + ";" + AOrt.Text + ";" + ATele.Text + ";" + Abdat.Text + ";" + Abvon.Text + ";" + Abbis.Text + ";" + Anzpak.Text + ";" + MaxGew.Text + ";" + MaxAbm.Text + ";" + ZInfo.Text)
        FileSystem.FileClose(1)
        'Auftrag per FTP senden

        If StartMenu.mcl.FtpOpen(StartMenu.ftp_u, StartMenu.ftp_s, StartMenu.ftp_p) = False Then
            Try
                FileSystem.Kill(StartMenu.ExpPfad + StartMenu.Kunde + ".auf")
            Catch ex As Exception
            End Try
            Exit Sub
        End If
        Dim datlen As Integer = StartMenu.mcl.DateiSenden(StartMenu.FtpPfad, StartMenu.ExpPfad, StartMenu.Kunde + ".auf")
        StartMenu.mcl.FtpClose()


    End Sub

    ''' <summary>
    ''' Selects the sender by the text of AG_Nr, which must contain " - ". Without it, IndexOf
    ''' returns -1 and Substring throws. Example: "Nord AG - Lager" splits at the first separator
    ''' into name "Nord AG" and contact "Lager"; a name containing " - " itself would split too
    ''' early.
    ''' </summary>
    Public Sub su_abs2()
        Dim AAName, AAAnspr As String
        Dim i As Integer
        'Anhand des Eintrages aus der Liste wird der Absender gesucht
        AAName = AG_Nr.Text.Substring(0, AG_Nr.Text.IndexOf(" - "))
        AAAnspr = AG_Nr.Text.Substring(AG_Nr.Text.IndexOf(" - ") + 3)
        ' Linear search for the first row whose name and contact both match; its address fields
        ' are copied into the form.
        For i = 0 To Absender.AAdr_Anz.Rows.Count - 1
            If Absender.AAdr_Anz("Name1", i).Value = AAName And Absender.AAdr_Anz("Ansprech", i).Value = AAAnspr Then
                AG_Name.Text = Absender.AAdr_Anz("KdNr", i).Value
                AName.Text = Absender.AAdr_Anz("Name1", i).Value
                AAnspr.Text = Absender.AAdr_Anz("Ansprech", i).Value
                AAdr.Text = Absender.AAdr_Anz("Strasse", i).Value
                ANr.Text = Absender.AAdr_Anz("HNr", i).Value
                APLZ.Text = Absender.AAdr_Anz("PLZ", i).Value
                AOrt.Text = Absender.AAdr_Anz("Ort", i).Value
                ATele.Text = Absender.AAdr_Anz("Telefon", i).Value
                Exit For
            End If
        Next
        ' When the loop ends without Exit For, i equals Rows.Count, which is how "not found" is
        ' detected; only the customer number is cleared then.
        If i > Absender.AAdr_Anz.Rows.Count - 1 Then AG_Name.Text = ""

    End Sub

    ''' <summary>
    ''' Once both times parse, an end time less than an hour after the start is raised to start plus
    ''' one hour. Example: from 14:15 and to 14:30 becomes 15:15.
    ''' </summary>
    Private Sub Abbis_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Abbis.SelectedIndexChanged
        If Not IsDate(Abvon.Text) OrElse Not IsDate(Abbis.Text) Then Exit Sub
        If CDate(Abbis.Text) < DateAdd(DateInterval.Hour, 1, CDate(Abvon.Text)) Then Abbis.Text = Format(DateAdd(DateInterval.Hour, 1, CDate(Abvon.Text)), "HH:mm")
    End Sub

    Private Sub Kalender_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles Kalender.DateSelected
        ' The date is converted to text implicitly, so its format follows the current culture
        ' rather than the dd.MM.yyyy used on load.
        Abdat.Text = Kalender.SelectionRange.Start
        DatBox.Visible = False
    End Sub

    Private Sub DatSuch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DatSuch.Click
        DatBox.Visible = True
    End Sub

    Private Sub zurueck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zurueck.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' Copies by position, so the selected list index must address the same row in
    ''' Absender.AAdr_Anz; -1 means nothing is selected.
    ''' </summary>
    Private Sub AG_Nr_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AG_Nr.SelectedIndexChanged
        If AG_Nr.SelectedIndex = -1 Then Exit Sub
        AG_Name.Text = Absender.AAdr_Anz("KdNr", AG_Nr.SelectedIndex).Value
        AName.Text = Absender.AAdr_Anz("Name1", AG_Nr.SelectedIndex).Value
        AAnspr.Text = Absender.AAdr_Anz("Ansprech", AG_Nr.SelectedIndex).Value
        AAdr.Text = Absender.AAdr_Anz("Strasse", AG_Nr.SelectedIndex).Value
        ANr.Text = Absender.AAdr_Anz("HNr", AG_Nr.SelectedIndex).Value
        APLZ.Text = Absender.AAdr_Anz("PLZ", AG_Nr.SelectedIndex).Value
        AOrt.Text = Absender.AAdr_Anz("Ort", AG_Nr.SelectedIndex).Value
        ATele.Text = Absender.AAdr_Anz("Telefon", AG_Nr.SelectedIndex).Value
    End Sub

    ''' <summary>
    ''' The GotFocus and LostFocus pairs below mark the active field yellow and restore white when
    ''' focus leaves.
    ''' </summary>
    Private Sub AG_Nr_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AG_Nr.LostFocus
        AG_Nr.BackColor = Color.White
    End Sub

    Private Sub AG_Nr_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AG_Nr.GotFocus
        AG_Nr.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Resetting im1 forces the next postcode change to look up its start row again instead of
    ''' reusing one from an earlier edit.
    ''' </summary>
    Private Sub Aplz_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles APLZ.GotFocus
        APLZ.BackColor = Color.Yellow : im1 = 0 : OrteD.Visible = False
    End Sub

    Private Sub APLZ_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles APLZ.LostFocus
        APLZ.BackColor = Color.White
        ' Commits the candidate chosen during typing or arrow-key moves into the postcode and town
        ' boxes.
        Aplz_Lost(APLZ, AOrt, OrteD)
    End Sub

    Private Sub APLZ_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles APLZ.TextChanged
        Aplz_change(APLZ, AOrt, OrteD, ATele)
    End Sub

    ''' <summary>
    ''' Postcode and town both route KeyDown to the same helper, so arrow keys move through OrteD
    ''' from either box.
    ''' </summary>
    Private Sub Aplz_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles APLZ.KeyDown
        Aplzeortkey(e, OrteD, ATele)
    End Sub

    Private Sub Aort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AOrt.TextChanged
        Aort_change(AOrt, OrteD)
    End Sub

    Private Sub Eort_Keypress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles AOrt.KeyDown
        Aplzeortkey(e, OrteD, ATele)
    End Sub

    Private Sub Aort_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AOrt.GotFocus
        OrteD.Visible = False
        AOrt.BackColor = Color.Yellow
        ' Resetting im2 forces the next town change to look up its start row again.
        im2 = 0
    End Sub

    Private Sub Aort_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AOrt.LostFocus
        Aort_lost(AOrt, APLZ, OrteD)
    End Sub

    Private Sub OrteD_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles OrteD.CellClick
        ' Setting these texts fires the TextChanged handlers, but those exit at once because the
        ' grid, not the box, has focus. Clearing eort1 keeps a later lost-focus handler from
        ' overwriting the clicked town.
        APLZ.Text = OrteD.Item(0, OrteD.CurrentRow.Index).Value
        AOrt.Text = OrteD.Item(1, OrteD.CurrentRow.Index).Value
        eort1 = ""
        OrteD.Visible = False
    End Sub

    ''' <summary>
    ''' Parameters are untyped and therefore late-bound. The Focused check keeps programmatic text
    ''' changes, such as a grid click, from starting a search. The candidate is cleared first, so a
    ''' stale match cannot be committed if this search finds nothing.
    ''' </summary>
    Public Sub Aplz_change(ByVal EPLZ, ByVal eort, ByVal orted2, ByVal etele)
        'Lookup bei der Eingabe der Postleitzahl
        Dim i As Integer
        Dim eplz2 As String
        If Not EPLZ.Focused Then Exit Sub
        eort1 = "" : eplz1 = "" 'Infofeld bereinigen
        If EPLZ.Text = "" Then
            orted2.Visible = False
            Exit Sub
        End If
        ' sortfeld = 1 means the town search last sorted the grid by town; the prefix search below
        ' needs it sorted by postcode in column 0.
        If sortfeld = 1 Then
            orted2.Sort(orted2.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
            sortfeld = 0
        End If
        ' Only the first two characters are used to find a start row in StartMenu.su1 and
        ' StartMenu.suind1.
        If EPLZ.Text.Length > 2 Then eplz2 = EPLZ.Text.Substring(0, 2) Else eplz2 = EPLZ.Text
        ' The index is consulted while the input is one or two characters long, or when no start
        ' row is known yet. Longer input reuses im1 from earlier keystrokes. If no su1 entry
        ' matches, im1 keeps its previous value.
        If EPLZ.Text.Length <= 2 Or im1 = 0 Then
            For i = 1 To 110
                If StartMenu.su1(i) = eplz2 Then im1 = StartMenu.suind1(i) : Exit For
            Next
        End If
        orted2.Visible = True
        For i = im1 To orted2.Rows.Count - 1
            ' Compares each row's postcode, cut to the typed length, with the input. Example:
            ' typing 012 matches the first row starting with 012, which is then scrolled to,
            ' selected and kept as the candidate.
            If orted2.Item(0, i).Value.ToString.Substring(0, EPLZ.Text.Length) = EPLZ.Text Then
                orted2.FirstDisplayedScrollingRowIndex = i
                orted2.Rows(i).Selected = True
                eort1 = orted2.Item(1, i).Value.ToString : eplz1 = orted2.Item(0, i).Value.ToString
                'Wenn PLZ gleich, Orte abwärts durchsuchen - Ist nur in OrteD verfügbar, nicht für Suchliste!
                'Suchfeld verzweigen, wenn Postleitzahl doppelt in Liste
                If i < orted2.Rows.Count - 1 And EPLZ.Text.Length = 5 Then
                    ' With five characters typed, a next row holding a different postcode makes
                    ' this match unique. The town is filled in directly, the candidate is dropped
                    ' and focus moves to the phone field.
                    If orted2.Item(0, i + 1).Value <> EPLZ.Text Then
                        orted2.Visible = False
                        eort.Text = orted2.Item(1, i).Value
                        eort1 = "" : eplz1 = ""
                        etele.Focus()
                    End If
                End If
                Exit For
            End If
            ' The grid is sorted ascending, so once a row's prefix is greater than the input no
            ' later row can match, and the grid is hidden.
            If orted2.Item(0, i).Value.ToString.Substring(0, EPLZ.Text.Length) > EPLZ.Text Then orted2.Visible = False : Exit For
        Next
    End Sub

    Public Sub Aplz_Lost(ByVal EPLZ, ByVal eort, ByVal Orted)
        EPLZ.BackColor = Color.White
        ' Focus moving into the grid means the user is about to click a row. The candidate is
        ' discarded and the grid left visible so the click handler can set the values.
        If Orted.Focused Then eort1 = "" : eplz1 = "" : Exit Sub
        Orted.Visible = False
        If eplz1 <> "" Then EPLZ.Text = eplz1
        If eort1 <> "" Then eort.Text = eort1
        ' Resets im1 and the candidate so the next edit starts a fresh lookup.
        im1 = 0 : eort1 = "" : eplz1 = ""
    End Sub

    ''' <summary>
    ''' Down and Up move the first displayed grid row by one within its bounds, select it and make
    ''' it the new candidate. Enter moves focus to the phone box, which triggers the lost-focus
    ''' commit.
    ''' </summary>
    Public Sub Aplzeortkey(ByVal e, ByVal orted, ByVal etele)
        If e.KeyValue = Keys.Down Then
            If orted.FirstDisplayedScrollingRowIndex < orted.Rows.Count - 1 Then
                orted.FirstDisplayedScrollingRowIndex = orted.FirstDisplayedScrollingRowIndex + 1
                orted.Rows(orted.FirstDisplayedScrollingRowIndex).Selected = True
                eplz1 = orted.Item(0, orted.FirstDisplayedScrollingRowIndex).Value.ToString
                eort1 = orted.Item(1, orted.FirstDisplayedScrollingRowIndex).Value.ToString
            End If
        ElseIf e.KeyValue = Keys.Up Then
            If orted.FirstDisplayedScrollingRowIndex > 0 Then
                orted.FirstDisplayedScrollingRowIndex = orted.FirstDisplayedScrollingRowIndex - 1
                orted.Rows(orted.FirstDisplayedScrollingRowIndex).Selected = True
                eplz1 = orted.Item(0, orted.FirstDisplayedScrollingRowIndex).Value.ToString
                eort1 = orted.Item(1, orted.FirstDisplayedScrollingRowIndex).Value.ToString
                e.Handled = True
            End If
        ElseIf e.KeyValue = Keys.Enter Then
            etele.focus()
        End If

    End Sub

    ''' <summary>
    ''' Mirrors the postcode search, matching on town names instead. sortfeld = 0 means the grid is
    ''' sorted by postcode, so it is re-sorted by town in column 1 first.
    ''' </summary>
    Public Sub Aort_change(ByVal eort, ByVal orted)
        If Not eort.Focused Then Exit Sub
        eort1 = "" : eplz1 = "" 'Infofeld bereinigen
        Dim eort2 As String
        Dim i, l As Integer
        Dim eortsuch As String
        If eort.Text = "" Then
            orted.Visible = False
            Exit Sub
        End If
        If sortfeld = 0 Then
            orted.Sort(orted.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            sortfeld = 1
        End If
        ' Input is uppercased and Ä, Ö and Ü are mapped to A, O and U, so both spellings find the
        ' same entry; grid rows get the same treatment below.
        eortsuch = eort.Text.ToUpper
        eortsuch = eortsuch.Replace("Ä", "A")
        eortsuch = eortsuch.Replace("Ö", "O")
        eortsuch = eortsuch.Replace("Ü", "U")
        ' One typed character gives a one-character prefix; anything longer uses two.
        If eort.Text.Length = 1 Then l = 1 Else l = 2
        ' Takes the start row from StartMenu.suind2 for the first su2 entry whose prefix equals
        ' the input. A greater entry sets im2 to 0 without ending the loop.
        For i = 1 To 624
            If StartMenu.su2(i).Substring(0, l) = eortsuch.Substring(0, l) Then
                im2 = StartMenu.suind2(i) : Exit For
            ElseIf StartMenu.su2(i).Substring(0, l) > eortsuch.Substring(0, l) Then
                im2 = 0
            End If
        Next
        ' If no su2 entry matched, the loop ends with i at 625 and the grid is not shown.
        If i > 624 Then Exit Sub

        orted.Visible = True
        For i = im2 To orted.Rows.Count - 1
            eort2 = orted.Item(1, i).Value.ToString.ToUpper
            eort2 = eort2.Replace("Ä", "A")
            eort2 = eort2.Replace("Ö", "O")
            eort2 = eort2.Replace("Ü", "U")
            ' The comparison length is the shorter of row name and input, so Substring cannot run
            ' past the row name. A row name shorter than the input compares whole and cannot be
            ' equal to it.
            l = eort2.Length
            If eort.Text.Length < l Then l = eort.Text.Length
            eortsuch = eort.Text.ToUpper
            eortsuch = eortsuch.Replace("Ä", "A")
            eortsuch = eortsuch.Replace("Ö", "O")
            eortsuch = eortsuch.Replace("Ü", "U")
            ' An equal prefix selects the row and makes it the candidate. Because the grid is
            ' sorted by town, a greater prefix means there are no further matches, and the grid is
            ' hidden.
            If eort2.Substring(0, l) = eortsuch Then
                orted.FirstDisplayedScrollingRowIndex = i
                orted.Rows(i).Selected = True
                eplz1 = orted.Item(0, i).Value.ToString : eort1 = orted.Item(1, i).Value.ToString
                Exit For
            ElseIf eort2.Substring(0, l) > eortsuch Then
                orted.Visible = False
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Mirrors Aplz_Lost for the town box: it defers to a grid click, otherwise commits the
    ''' candidate, then resets im2.
    ''' </summary>
    Public Sub Aort_lost(ByVal eort, ByVal eplz, ByVal orted)
        eort.BackColor = Color.White
        If orted.Focused Then eort1 = "" : eplz1 = "" : Exit Sub
        orted.Visible = False
        If eplz1 <> "" Then eplz.Text = eplz1
        If eort1 <> "" Then eort.Text = eort1
        im2 = 0 : eplz1 = "" : eort1 = ""

    End Sub

    ''' <summary>
    ''' Same yellow/white focus marking for the remaining input fields down to ZInfo.
    ''' </summary>
    Private Sub AName_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AName.GotFocus
        AName.BackColor = Color.Yellow
    End Sub

    Private Sub AName_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AName.LostFocus
        AName.BackColor = Color.White
    End Sub

    Private Sub AAnspr_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AAnspr.GotFocus
        AAnspr.BackColor = Color.Yellow
    End Sub

    Private Sub AAnspr_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AAnspr.LostFocus
        AAnspr.BackColor = Color.White
    End Sub

    Private Sub AAdr_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AAdr.GotFocus
        AAdr.BackColor = Color.Yellow
    End Sub

    Private Sub AAdr_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AAdr.LostFocus
        AAdr.BackColor = Color.White
    End Sub

    Private Sub ANr_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ANr.GotFocus
        ANr.BackColor = Color.Yellow
    End Sub

    Private Sub ANr_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ANr.LostFocus
        ANr.BackColor = Color.White
    End Sub

    Private Sub AAdr2_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AAdr2.GotFocus
        AAdr2.BackColor = Color.Yellow
    End Sub

    Private Sub AAdr2_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles AAdr2.LostFocus
        AAdr2.BackColor = Color.White
    End Sub

    Private Sub ATele_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ATele.GotFocus
        ATele.BackColor = Color.Yellow
    End Sub

    Private Sub ATele_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ATele.LostFocus
        ATele.BackColor = Color.White
    End Sub

    Private Sub AbDat_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Abdat.GotFocus
        Abdat.BackColor = Color.Yellow
    End Sub

    Private Sub AbDat_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Abdat.LostFocus
        Abdat.BackColor = Color.White
    End Sub

    Private Sub Abvon_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Abvon.GotFocus
        Abvon.BackColor = Color.Yellow
    End Sub

    Private Sub Abvon_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Abvon.LostFocus
        Abvon.BackColor = Color.White
    End Sub

    Private Sub AbBis_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Abbis.GotFocus
        Abbis.BackColor = Color.Yellow
    End Sub

    Private Sub Abbis_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Abbis.LostFocus
        Abbis.BackColor = Color.White
    End Sub

    Private Sub Anzpak_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Anzpak.GotFocus
        Anzpak.BackColor = Color.Yellow
    End Sub

    Private Sub Anzpak_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Anzpak.LostFocus
        Anzpak.BackColor = Color.White
    End Sub

    Private Sub MaxGew_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxGew.GotFocus
        MaxGew.BackColor = Color.Yellow
    End Sub

    Private Sub MaxGew_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxGew.LostFocus
        MaxGew.BackColor = Color.White
    End Sub

    Private Sub MaxAbm_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxAbm.GotFocus
        MaxAbm.BackColor = Color.Yellow
    End Sub

    Private Sub MaxAbm_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MaxAbm.LostFocus
        MaxAbm.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' ZInfo is the last of the sixteen fields in the sent line, so its colouring pair closes the
    ''' set of marked inputs.
    ''' </summary>
    Private Sub ZInfo_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZInfo.GotFocus
        ZInfo.BackColor = Color.Yellow
    End Sub

    Private Sub ZInfo_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZInfo.LostFocus
        ZInfo.BackColor = Color.White
    End Sub
End Class
