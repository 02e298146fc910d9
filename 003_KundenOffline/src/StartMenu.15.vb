' The StartMenu form's code copies database fields into controls and drives the closing path.
' DBNull values become empty text or an unchecked box. Leaving through zurueck1 or closing the
' window runs ProgEnde, which saves printer and explorer settings, counts orders not yet sent and,
' if any exist, shows AuftragsBearbeitung so they can be sent as the daily closing. Other handlers
' compute delivery dates that skip weekends, build a price query string for Preisanzeige, and open
' forms modally at offsets from this form after FormPos. AuftTab, EAdTab, rs and VersTab are
' shared recordsets that must be open and on a valid row before the field helpers read them.
Imports System
Imports System.Drawing
Imports ADODB


Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears SendKZ2 on every dated order whose SendKZ is False or null while SendKZ2 is True,
    ''' writing each row back with Update, so those orders count as unsent again. Afterwards AuftTab
    ''' is reopened on all dated orders, because the InLeer helpers and other methods expect it to
    ''' be open.
    ''' </summary>
    Sub auftskz() 'Senden-Kz zurücksetzen, aufgrund Fehler
        If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
        AuftTab.ActiveConnection = conDb
        AuftTab.Open("SELECT SendKZ,SendKZ2 from Auftrag where (sendkz=False or Sendkz is null) and SendKZ2=True and not AuftDat is null")
        ' The RecordCount check keeps MoveFirst from running on an empty result.
        If AuftTab.RecordCount > 0 Then
            AuftTab.MoveFirst()
            Do While AuftTab.EOF = False
                AuftTab.Fields("SendKZ2").Value = False
                AuftTab.Update() : AuftTab.MoveNext()
            Loop
        End If
        If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
        AuftTab.ActiveConnection = conDb
        AuftTab.Open("Select * from Auftrag where not AuftDat is null") 'Daten positionieren
    End Sub
    ''' <summary>
    ''' Returns "" for a DBNull value; any other value is converted to String by the implicit
    ''' conversion of the assignment.
    ''' </summary>
    Function AbLeer(namefld As Object) As String 'Datenbankfeld leer abfangen

        If namefld Is System.DBNull.Value Then
            AbLeer = ""
        Else
            AbLeer = namefld
        End If
    End Function
    ''' <summary>
    ''' The InLeer overloads all read the current row of AuftTab, and the control type picks the
    ''' overload. The row must not be at EOF when one is called.
    ''' </summary>
    Sub InLeer(namefld As String, namein As TextBox) 'Datenbankfeld leer abfangen
        If AuftTab.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Text = ""
        Else
            namein.Text = AuftTab.Fields(namefld).Value
        End If
    End Sub
    Sub InLeer(namefld As String, namein As ComboBox) 'Datenbankfeld leer abfangen
        If AuftTab.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Text = ""
        Else
            namein.Text = AuftTab.Fields(namefld).Value
        End If
    End Sub
    ''' <summary>
    ''' This overload writes into the caller's variable through ByRef instead of into a control.
    ''' </summary>
    Sub InLeer(namefld As String, ByRef wert As String) 'Datenbankfeld leer abfangen
        If AuftTab.Fields(namefld).Value Is System.DBNull.Value Then
            wert = ""
        Else
            wert = AuftTab.Fields(namefld).Value
        End If
    End Sub
    Sub InLeer(namefld As String, ByRef wert As RichTextBox)
        If AuftTab.Fields(namefld).Value Is System.DBNull.Value Then
            wert.Text = ""
        Else
            wert.Text = AuftTab.Fields(namefld).Value
        End If
    End Sub
    ''' <summary>
    ''' Same mapping as InLeer, but it reads the current row of the rs recordset.
    ''' </summary>
    Sub InLeer3(namefld As String, namein As TextBox) 'Datenbankfeld leer abfangen
        If rs.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Text = ""
        Else
            namein.Text = rs.Fields(namefld).Value
        End If
    End Sub
    Sub InLeer(namefld As String, ByRef namein As MaskedTextBox)
        If AuftTab.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Text = ""
        Else
            namein.Text = AuftTab.Fields(namefld).Value
        End If
    End Sub
    ''' <summary>
    ''' A non-null value is converted to Boolean for Checked; DBNull leaves the box unchecked.
    ''' </summary>
    Sub InLeer(namefld As String, ByRef namein As CheckBox)
        If AuftTab.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Checked = False
        Else
            namein.Checked = AuftTab.Fields(namefld).Value
        End If
    End Sub
    ''' <summary>
    ''' The InLeer2 overloads mirror InLeer but read the current row of EAdTab.
    ''' </summary>
    Sub InLeer2(namefld As String, ByRef namein As TextBox)
        If EAdTab.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Text = ""
        Else
            namein.Text = EAdTab.Fields(namefld).Value
        End If
    End Sub
    Sub InLeer2(namefld As String, ByRef namein As ComboBox)
        If EAdTab.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Text = ""
        Else
            namein.Text = EAdTab.Fields(namefld).Value
        End If
    End Sub
    Sub InLeer2(namefld As String, ByRef namein As MaskedTextBox)
        If EAdTab.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Text = ""
        Else
            namein.Text = EAdTab.Fields(namefld).Value
        End If
    End Sub
    Sub InLeer2(namefld As String, ByRef namein As CheckBox)
        If EAdTab.Fields(namefld).Value Is System.DBNull.Value Then
            namein.Checked = False
        Else
            namein.Checked = EAdTab.Fields(namefld).Value
        End If
    End Sub
    ''' <summary>
    ''' Leaving is refused while MEXNr holds an order number. Beenden is hidden here, while the
    ''' direct-close path shows it. TagAb is set only when ProgEnde returns True, which tells
    ''' startmenu_close that the check already ran.
    ''' </summary>
    Private Sub zurueck1_Click(sender As System.Object, e As System.EventArgs) Handles zurueck1.Click
        If Me.MEXNr.Text <> "" Then
            MsgBox("Bitte erst Auftrag speichern/löschen/abbrechen") : Exit Sub
        End If
        AuftragsBearbeitung.Beenden.Visible = False
        If ProgEnde(sender, e) = False Then Exit Sub
        TagAb = True
    End Sub
    ''' <summary>
    ''' True lets the program end and False keeps it open. It returns True at once when p_error is
    ''' set, and it saves the settings before checking the status text.
    ''' </summary>
    Private Function ProgEnde(sender As Object, e As System.EventArgs) As Boolean 'Beende Button/Schliessen Auftragsbearbeitung
        ProgEnde = True 'Rueckgabewert
        If p_error Then Exit Function
        My.Settings.Drucker1 = print1 : My.Settings.Drucker2 = print2 : My.Settings.Drucker3 = print3
        My.Settings.Expl1 = expl1 : My.Settings.Expl2 = expl2 : My.Settings.Save()
        ' An empty status (set by the update menu item) or one starting with "Datenbank" (set by
        ' the repair menu item) skips the unsent-order check. Either way the caller's Close goes
        ' through without asking.
        If Status.Text = "" Then Exit Function
        If Status.Text.Substring(0, 9) = "Datenbank" Then Exit Function
        Dim ii As Integer
        If AuftTab.RecordCount > 0 Then
            Try
                If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
                ' Reopening starts the scan at the first dated order. If the open fails, the
                ' method returns True and the program may end without the check.
                AuftTab.Open("Select * from Auftrag where not AuftDat is null")
            Catch ex As Exception
                Exit Function
            End Try


            Do While AuftTab.EOF = False
                ' An order counts as unsent when SendKZ is null or False and MEXNr does not start
                ' with "Gener". For example, "Gener01" is skipped, while "12345" with SendKZ null
                ' adds 1 to ii.
                If AuftTab.Fields("SendKZ").Value Is System.DBNull.Value OrElse AuftTab.Fields("SendKZ").Value = False Then
                    If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 AndAlso AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then
                    Else
                        ii += 1
                    End If
                End If
                AuftTab.MoveNext()
            Loop
            ' AuftragsBearbeitung is shared with other menu items, so its send controls are shown
            ' only for this dialog and hidden again once it closes.
            If ii > 0 Then
                Status.Text = "Auftragsübersicht zum Senden"
                AuftragsBearbeitung.AnzBear.Text = "Bearbeiten"
                AuftragsBearbeitung.Text = "Auftragsübersicht"
                AuftragsBearbeitung.L_Satz.Visible = True
                AuftragsBearbeitung.AKzneu.Checked = True
                AuftragsBearbeitung.AKzSend.Checked = False
                AuftragsBearbeitung.Abbruch.Visible = True
                AuftragsBearbeitung.Senden.Visible = True
                AuftragsBearbeitung.SendText.Visible = True
                FormPos()
                ' The dialog is placed 6 pixels right of and 152 below this form, corrected by the
                ' DifX and DifY values that FormPos prepares.
                AuftragsBearbeitung.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
                AuftragsBearbeitung.Feld_Name.SelectedIndex = 0
                AuftragsBearbeitung.TBis_Click(sender, e)
                AuftragsBearbeitung.GroupBox5.Visible = False
                result = AuftragsBearbeitung.ShowDialog()
                Status.Text = "Tagesabschluss abbrechen"
                AuftragsBearbeitung.Abbruch.Visible = False
                AuftragsBearbeitung.Senden.Visible = False
                AuftragsBearbeitung.SendText.Visible = False
                AuftragsBearbeitung.GroupBox5.Visible = True
                ' OK runs tagabschl. Abort returns False so the program stays open. Any other
                ' result asks for confirmation, and No also returns False.
                If result = Windows.Forms.DialogResult.OK Then
                    tagabschl()
                ElseIf result = DialogResult.Abort Then
                    ProgEnde = False
                Else
                    Dim taga As Integer = MsgBox("Daten wirklich nicht an PELVARIO senden ?", vbYesNo, "Tagesabschluss")
                    If taga = MsgBoxResult.No Then ProgEnde = False : Exit Function
                End If

            End If


        End If
    End Function

    Private Sub startmenu_close(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) _
        Handles Me.FormClosing
        ' TagAb is False when the window is closed directly rather than through zurueck1.
        ' A False return from ProgEnde cancels the close.
        If TagAb = False Then 'Beenden direkt geklickt
            AuftragsBearbeitung.Beenden.Visible = True
            If ProgEnde(sender, e) = False Then e.Cancel = True : Exit Sub
        End If
        ' Compaction runs on every close that was not cancelled, whenever the DbKompr option on
        ' DruEin is checked.
        If DruEin.DbKompr.Checked Then
            DbKompress()
        End If
    End Sub

    Private Sub DbReparierenverdichtenToolStripMenuItem_Click(sender As Object, e As System.EventArgs) _
        Handles DbReparierenverdichtenToolStripMenuItem.Click
        ' The "Datenbank" status makes ProgEnde, called from FormClosing on the following Close,
        ' skip the unsent-order check.
        Status.Text = "Datenbank reparieren/komprimieren"
        DbKompress()
        MsgBox("Datenbank repariert/komprimiert." + vbCrLf + "Programm wird beendet !")
        Close()
    End Sub


    Private Sub KalSuch_Click(sender As System.Object, e As System.EventArgs) Handles KalSuch.Click
        Kalender.Visible = True
    End Sub

    ''' <summary>
    ''' A past date is replaced by today. For today or later with a shipping type chosen, VersTab is
    ''' scanned from its first row to the row whose Bez equals VArt. If that row's TerminKZ is True,
    ''' ZTermin gets the next day moved past the weekend.
    ''' </summary>
    Private Sub Kalender_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles Kalender.DateSelected
        ADat.Text = Kalender.SelectionRange.Start
        Kalender.Visible = False
        If Kalender.SelectionRange.Start < Date.Today Then 'Wenn das Datum in der Vergangenheit liegt
            ADat.Text = Date.Today
        ElseIf Kalender.SelectionRange.Start >= Date.Today AndAlso VArt.Text <> "" Then 'Zterminlogik
            Dim Zter As Date
            VersTab.MoveFirst()
            If VersTab.Fields("Bez").Value = VArt.Text Then
            Else
                Do
                    VersTab.MoveNext()
                Loop Until VersTab.Fields("Bez").Value = VArt.Text
            End If
            If VersTab.Fields("TerminKZ").Value = False Then
                ZTermin.Text = ""
            Else
                Zter = DateAdd(DateInterval.Day, 1, CDate(ADat.Text))
                ' Weekday gives 1 for Sunday and 7 for Saturday. A Friday ADat gives Saturday, so
                ' 3 days are added to reach Monday. A Saturday ADat gives Sunday, so 2 days are
                ' added, again reaching Monday.
                If Weekday(Zter) = 1 Then
                    Zter = DateAdd(DateInterval.Day, 2, CDate(ADat.Text))
                ElseIf Weekday(Zter) = 7 Then
                    Zter = DateAdd(DateInterval.Day, 3, CDate(ADat.Text))
                End If
                ZTermin.Text = Format(Zter, "dd.MM.yyyy")
                WoTa.Text = wt(Weekday(Zter))
                If Weekday(Zter) = 1 Or Weekday(Zter) = 7 Then
                    WoTa.ForeColor = Color.Tomato
                Else : WoTa.ForeColor = Color.Black
                End If
            End If


        End If
    End Sub


    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) _
        Handles ToolStripMenuItem1.Click
        Dim nc As New System.Diagnostics.Process
        Try
            nc.StartInfo.WindowStyle = ProcessWindowStyle.Maximized
            ' xdg-open hands the handbook path to the desktop's default handler. Any exception
            ' while starting it shows the message instead.
            nc.Start("xdg-open", DBPfad + "kundofflv2_benutzerhandbuch.pdf")
        Catch ex As Exception
            MsgBox("Zum Anzeigen der Hilfe wird der Acrobat-Reader benötigt")
        End Try
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles _
        UpdateToolStripMenuItem.Click
        Dim ziel As String = "https://www.pelvario.de/Download/SetupClientUpdV3.msi"
        ' The download opens in the default handler. Status is then cleared so ProgEnde returns at
        ' its empty-status check during Close.
        System.Diagnostics.Process.Start("xdg-open", ziel)
        Status.Text = ""
        Close()
    End Sub

    Private Sub AbsendNeu_Click(sender As System.Object, e As System.EventArgs) Handles AbsendNeu.Click
        ' The menu stays disabled while the modal address dialog is open and is re-enabled after
        ' it returns.
        MenuStrip1.Enabled = False
        Status.Text = "Absender erfassen"
        ' Show followed by Hide loads the Absender form, so its flags are set on a loaded instance
        ' before AAdrNeu opens.
        Absender.Show() : Absender.Hide()
        Absender.Abs_sch = False : Absender.Abs_neu = True
        FormPos()
        AAdrNeu.SetDesktopLocation(Me.Location.X + 290 - DifX, Me.Location.Y + 200 - DifY)
        result = AAdrNeu.ShowDialog()
        Status.Text = "Auftragserfassung"
        MenuStrip1.Enabled = True
    End Sub

    Private Sub TermPL_CheckedChanged(sender As Object, e As EventArgs) Handles TermPl.Click, TermPl2.Click
        ' Unchecked TermPl unlocks the date and time fields for manual entry. Checked TermPl locks
        ' them and clears them all.
        If TermPl.Checked = False Then
            ZVon.Text = ""
            ZTermin.ReadOnly = False : ZTermin.BackColor = Color.White : ZTermin.TabStop = True
            ZVon.BackColor = Color.White : ZVon.TabStop = True : ZVon.ReadOnly = False
            ZBis.BackColor = Color.White : ZBis.TabStop = True : ZBis.ReadOnly = False
            Label21.Visible = False
            WoTa.ForeColor = Color.Black : WoTa.Visible = True
            ' This reads the "bis" time from the current VersTab row, for example 17:00, so
            ' VersTab must be on a valid row.
            ZBis.Text = Format(VersTab.Fields("bis").Value, "HH:mm")
            ZTermin.Focus()
        Else
            ZBis.ReadOnly = True : ZBis.BackColor = SystemColors.InactiveBorder
            Label21.Visible = False
            ZVon.Visible = False
            ZTermin.ReadOnly = True : ZTermin.BackColor = SystemColors.InactiveBorder
            ZTermin.Text = "" : ZVon.Text = "" : ZBis.Text = "" : WoTa.Text = ""
        End If
    End Sub

    Private Sub DruckVersandschein_Click(sender As System.Object, e As System.EventArgs) Handles _
        DruckVersandschein.Click
        Status.Text = "Versandschein drucken (Ersatz)"
        ' The shared AuftragsBearbeitung is switched to print mode and shows all orders. Its
        ' labels are set back to "Bearbeiten" afterwards, because the next user of the same
        ' instance expects edit mode.
        AuftragsBearbeitung.AnzBear.Text = "Drucken" : AuftragsBearbeitung.Anzeigen.Visible = True
        AuftragsBearbeitung.Text = "Drucken Versandschein"
        AuftragsBearbeitung.L_Satz.Visible = False
        FormPos()
        AuftragsBearbeitung.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        AuftragsBearbeitung.AKzneu.Checked = True
        AuftragsBearbeitung.AKzSend.Checked = False
        AuftragsBearbeitung.Feld_Name.SelectedIndex = 0
        AuftragsBearbeitung.Markier.Visible = False
        AuftragsBearbeitung.TAlle_Click(sender, e)
        result = AuftragsBearbeitung.ShowDialog()
        AuftragsBearbeitung.AnzBear.Text = "Bearbeiten" : AuftragsBearbeitung.Anzeigen.Visible = False
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub VorschauTL_Click(sender As System.Object, e As System.EventArgs) Handles VorschauTL.Click
        Status.Text = "Tagesabschluss Vorschau drucken"
        ' The preview passes only the first DruckTag flag, while the replacement print below
        ' passes only the third.
        DruckTag(True, False, False)
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub ErsatzTL_Click(sender As System.Object, e As System.EventArgs) Handles ErsatzTL.Click
        Status.Text = "Tagesabschluss Ersatzdruck"
        DruckTag(False, False, True)
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub AbholungAnmelden_Click(sender As System.Object, e As System.EventArgs) Handles AbholungAnmelden.Click
        Status.Text = "Abholauftrag senden"
        FormPos()
        AbholAuftrag.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        result = AbholAuftrag.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    ''' <summary>
    ''' Adds LaufZeit working days to ADat when TermPl2 is checked. Each step adds a day and skips
    ''' Saturday and Sunday. For example, Thursday with LaufZeit 2 gives Friday, then Saturday,
    ''' Sunday and Monday, so the result is Monday. A LaufZeit of 0 clears the fields.
    ''' </summary>
    Private Sub ZustellTermin()
        If TermPl2.Checked Then
            Dim e1 As Integer : Dim Zter As Date = ADat.Text
            For e1 = 1 To LaufZeit
                Zter = DateAdd(DateInterval.Day, 1, Zter)
                If Weekday(Zter) = 7 Then
                    Zter = DateAdd(DateInterval.Day, 1, Zter)
                End If
                If Weekday(Zter) = 1 Then
                    Zter = DateAdd(DateInterval.Day, 1, Zter)
                End If
            Next
            If LaufZeit <> 0 Then
                ZTermin.Text = Format(Zter, "dd.MM.yyyy")
                WoTa.Text = wt(Weekday(Zter))
            Else
                ZTermin.Text = "" : WoTa.Text = ""
            End If
        End If
    End Sub

    Private Sub EnterKey(sender As Object, e As KeyPressEventArgs) Handles Me.KeyPress
        ' Character 13 (Enter) is marked handled and replaced by a Tab keystroke, so Enter moves
        ' to the next control.
        If Asc(e.KeyChar) = 13 Then
            e.Handled = True
            SendKeys.Send("{tab}")
        End If
    End Sub

    Private Sub PreisvorschauToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles _
        PreisvorschauToolStripMenuItem.Click
        ' The customer value goes through Krypt2 before it is placed in the query string.
        Process.Start("xdg-open", "http://www.pelvario.de/vkpreisueber.php?benutzer=" + Krypt2(Kunde))
    End Sub

    Private Sub Preis_Click(sender As System.Object, e As System.EventArgs) Handles Preis.Click
        ' Text in Packstueck or Gewicht that is not a number counts as 0.
        Dim Packst As Integer : Integer.TryParse(Packstueck.Text, Packst)
        Dim Gew As Double : Double.TryParse(Gewicht.Text, Gew)

        Dim poststr As String
        ' Builds a form-encoded query string. The base fields are escaped with
        ' Uri.EscapeDataString, and optional flags are appended only when their controls are set.
        poststr = "benutzer=" + Uri.EscapeDataString(Kunde) _
                  + "&ALand=" + Uri.EscapeDataString(ALand.Text) + "&APlz=" + Uri.EscapeDataString(APlz.Text) + "&ELand=" + Uri.EscapeDataString(ELKZ.Text) + "&EPlz=" + Uri.EscapeDataString(EPLZ.Text) +
                  "&EOrt=" + Uri.EscapeDataString(EOrt.Text) + "&Gewicht=" + Uri.EscapeDataString(Gewicht.Text) + "&VDatum=" + Uri.EscapeDataString(ADat.Text)
        If ZNN.Checked Then poststr = poststr + "&NN=" + "NN"
        If ZEBest.Checked Then poststr = poststr + "&EB=" + "EB"
        If ZZVersWert.Text <> "" Then poststr = poststr + "&VWert=" + ZZVersWert.Text
        If ZReAn.Text = "Empfänger" Then
            poststr = poststr + "&UNF=" + "UNF"
        End If
        If Zoll.Text = "Absender" Then
            poststr = poststr + "&DDP=" + "DDP"
        End If
        If VArt.Text <> "" Then poststr = poststr + "&VArt=" + VArt.Text
        ' ZBis is compared as text, which for "HH:mm" values follows clock order. For example,
        ' with ZBis "12:00", " 12" is appended, giving "VArt=EXPRESS INTERNATIONAL 12".
        If VArt.Text = "EXPRESS INTERNATIONAL" And ZBis.Text < "17:00" And IsDate(ZBis.Text) Then 'für 12 Uhr zuschlag
            poststr = poststr + " 12"
        End If
        If WoTa.Text = "Sa" And TermPl2.Checked Then 'Zustellziel Samstag
            poststr = poststr + "&Weekend=1"
        End If


        'Bei Packliste
        Dim iii As Integer
        ' With a pack list, each row adds its own weight and three dimensions. Otherwise Packst
        ' identical parcels are added with zero dimensions and the total weight split evenly. For
        ' example, Gewicht 25 and Packst 2 give two entries of 12.5, written with the culture's
        ' decimal separator. A Packst of 0 adds no entries.
        If Form4.PackListe.Rows.Count > 0 Then
            For ii As Integer = 0 To Form4.PackListe.Rows.Count - 1
                poststr = poststr + "&Gew[]=" + Form4.PackListe.Item("Gewicht", ii).Value.ToString _
                          + "&Lae[]=" + Form4.PackListe.Item("Laenge", ii).Value.ToString _
                          + "&Bre[]=" + Form4.PackListe.Item("Breite", ii).Value.ToString _
                          + "&Hoe[]=" + Form4.PackListe.Item("Hoehe", ii).Value.ToString
            Next
        Else
            For iii = 0 To Packst - 1
                poststr = poststr + "&Gew[]=" + Format(Gew / Packst, "###0.0") + "&Lae[]=0&Bre[]=0&Hoe[]=0"
            Next
        End If

        Status.Text = "Versandpreis"
        FormPos()
        Preisanzeige.SetDesktopLocation(Me.Location.X + 290 - DifX, Me.Location.Y + 200 - DifY)
        ' Preisanzeige receives the finished string through its www member before it is shown.
        Preisanzeige.www = poststr
        result = Preisanzeige.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub PackSt_Click(sender As System.Object, e As System.EventArgs) Handles PackSt.Click
        MenuStrip1.Enabled = False
        Status.Text = "Packstücke erfassen"
        ' Show followed by Hide loads Form4 before it is positioned and shown modally, as is done
        ' for Absender above.
        Form4.Show() : Form4.Hide()
        FormPos()
        Form4.SetDesktopLocation(Me.Location.X + 290 - DifX, Me.Location.Y + 200 - DifY)
        result = Form4.ShowDialog()
        Status.Text = "Auftragserfassung"
        MenuStrip1.Enabled = True
    End Sub
End Class
