' Loads a stored order from AuftTab into the entry form and reconfigures the form whenever a
' shipping type is chosen. Einlesen passes each order field with its target control to InLeer,
' calls Su_abs to match the sender, looks up country names in LaenderKz, and reads any pickup row
' from the Abholung table through AbholTab. Typing in VArt selects the first item that starts with
' the typed text, and the selection handler moves VersTab to the matching VersArt row. Einlesen
' later reads that row's "bis" time, so VersTab must already be positioned. The focus handlers
' mark the active field yellow and check weight and parcel count on exit.
Imports sftp
Imports System.Net.Sockets
Imports System.Xml.XPath

Imports ADODB


Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    Public Sub Einlesen()
        Dim a As Integer

        ' The length check on the field value keeps Substring(0, 5) in range, because
        ' ELDEDEXNr.Text was just copied from that same value. A number starting with "Gener" is
        ' cleared and aend_gen is set, so the user can type the number.
        ELDEDEXNr.Text = AuftTab.Fields("MEXNr").Value()
        aend_gen = False

        If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 Then
            If ELDEDEXNr.Text.Substring(0, 5) = "Gener" Then
                ELDEDEXNr.Text = ""
                aend_gen = True
                Eingabe_Freigeben()
                VArt.Focus()
            End If
        End If


        ' Clearing VArt runs VArt_TextChanged with empty text, which resets the selection and
        ' locks ELDEDEXNr. If InLeer then writes text into VArt, that handler can select a
        ' matching item and reload VersTab.
        VArt.Text = ""
        ' ADat holds the order date as dd.MM.yyyy, and VArt_SelectedIndexChanged parses it with
        ' CDate to work out the default delivery date.
        ADat.Text = Format(Date.Today, "dd.MM.yyyy")
        TermPl.Checked = True

        InLeer("VArt", VArt)
        opt_ein()

        InLeer("Ref1", Ref1)
        InLeer("Ref2", Ref2)

        InLeer("ANr", ANr)
        InLeer("AOrt", AOrt)

        ' Su_abs splits this text at the first " - ", so the combined text must keep this
        ' separator.
        Absend.Text = AuftTab.Fields("AName").Value + " - " + AuftTab.Fields("AAnspr").Value

        ' Su_abs matches on AOrt.Text, so AOrt must be loaded first. When nothing matches, Su_abs
        ' overwrites ANr and AOrt, which is why both are read again right after.
        Su_abs()

        InLeer("ANr", ANr)
        InLeer("AOrt", AOrt)

        InLeer("ENr", ENr)
        InLeer("EName", EName)
        InLeer("EName2", EName2)
        InLeer("EAnspr", EAnspr)
        InLeer("EStrasse", EAdr)
        InLeer("EHnr", EHnr)
        InLeer("EAdr2", EAdr2)

        ' A null country code means Germany. Otherwise LaenderKz is searched in order for the
        ' code, and if no entry matches, ELand keeps its previous text.
        If AuftTab.Fields("ELKZ").Value Is DBNull.Value Then
            ELand.Text = "Deutschland"
        Else
            For a = 0 To LaenderKz.Count - 1
                If LaenderKz(a).LKZ = AuftTab.Fields("ELKZ").Value Then
                    ELand.Text = LaenderKz(a).Bezeich
                    Exit For
                End If
            Next
        End If

        ' German postal codes are limited to 5 characters and all others to 8.
        If ELand.Text = "Deutschland" Then
            EPLZ.MaxLength = 5
        Else
            EPLZ.MaxLength = 8
        End If

        InLeer("EPLZ", EPLZ)
        InLeer("EOrt", EOrt)

        InLeer("ETelefon", ETele)
        InLeer("EMail", EMail)

        InLeer("DeuEng", DeuEng)

        ' The delivery-confirmation, personal-delivery and cash-on-delivery flags each turn on
        ' their dependent controls only when the stored flag is set.
        ZEBest.Checked = AuftTab.Fields("EBest").Value
        If ZEBest.Checked = True Then
            PODArt.Enabled = True
            PODMeld.Enabled = True
            Label30.Enabled = True
        End If
        ZPersZu.Checked = AuftTab.Fields("EPerszu").Value

        If ZPersZu.Checked = True Then
            Zustell.Enabled = True
            Zustell.BackColor = Color.White
        End If

        InLeer("EZustell", Zustell)

        InLeer("PODArt", PODArt)
        InLeer("PODMeld", PODMeld)

        ZNN.Checked = AuftTab.Fields("ENachn").Value
        If ZNN.Checked = True Then
            ZNNWert.Enabled = True
            ZNNWert.BackColor = Color.White
            ZNNArt.Enabled = True
            ZNNArt.BackColor = Color.White
            Label24.Enabled = True
        End If
        InLeer("ENachnWert", ZNNWert)
        InLeer("ENachnArt", ZNNArt)

        ZZuVers.Checked = AuftTab.Fields("EZuVers").Value
        If ZZuVers.Checked = True Then
            ZZVersWert.Enabled = True
            ZZVersWert.BackColor = Color.White
            Label25.Enabled = True
            Inhalt.BackColor = Color.White
        Else
            Inhalt.BackColor = Color.FromArgb(210, 210, 210)
        End If

        InLeer("EZuWert", ZZVersWert)

        ' "J" shows Empfänger and "N" shows Absender, and any other value goes through InLeer. If
        ' reading or comparing the field throws, for example on a value that cannot be compared
        ' with a string, the display falls back to Absender.
        Try
            If AuftTab.Fields("Rechan").Value = "J" Then
                ZReAn.Text = "Empfänger"
            ElseIf AuftTab.Fields("Rechan").Value = "N" Then
                ZReAn.Text = "Absender"
            Else
                InLeer("Rechan", ZReAn)
            End If
        Catch ex As Exception
            ZReAn.Text = "Absender"
        End Try

        InLeer("Gewicht", Gewicht)
        InLeer("Packstueck", Packstueck)
        InLeer("VProd", VProd)

        InLeer("NotizK", NotKur)
        InLeer("NotizE", NotEmpf)

        InLeer("UmstText1", UmstText1)
        InLeer("UmstText2", UmstText2)

        InLeer("Inhalt", Inhalt)

        InLeer("EBis", ZBis)

        ' With planned delivery active, the stored EBis is compared with the shipping type's
        ' default end time. For example, a default of 17:00 and a stored 12:00 differ, so the form
        ' switches to the customer date-request mode and loads ETermin. Matching times mean no
        ' custom window, so all date and time fields are cleared.
        If TermPl.Visible And TermPl.Checked = True Then
            If ZBis.Text <> Format(VersTab.Fields("bis").Value, "HH:mm") Then
                TermPl.Checked = False
                TermPl2.Checked = True
                Label20.Text = "Terminwunsch"

                If AuftTab.Fields("ETermin").Value IsNot DBNull.Value Then
                    InLeer("ETermin", ZTermin)
                End If
            Else
                ZVon.Text = ""
                ZBis.Text = ""
                ZTermin.Text = ""
            End If
        Else
            If Not AuftTab.Fields("ETermin").Value Is DBNull.Value Then
                InLeer("ETermin", ZTermin)
            End If

            InLeer("EVon", ZVon)
            InLeer("EBis", ZBis)
        End If

        InLeer("Zoll", Zoll)

        ' The recordset is closed before reopening so Open does not fail on an open object. Single
        ' quotes in the number are doubled so the SQL literal stays intact, for example O'X
        ' becomes O''X.
        If AbholTab.State = ADODB.ObjectStateEnum.adStateOpen Then AbholTab.Close()
        AbholTab.Open("Select * from Abholung where MEXNr='" + ELDEDEXNr.Text.Replace("'", "''") + "'")
        ' Only the first matching pickup row is used. When one exists, the save button reads
        ' "Senden" and is enabled; otherwise EingAbhLeer handles the empty pickup fields.
        If AbholTab.EOF = False Then
            AbID.Text = AbLeer(AbholTab.Fields("AbID").Value)
            AbName.Text = AbLeer(AbholTab.Fields("AbName").Value)
            AbName2.Text = AbLeer(AbholTab.Fields("AbName2").Value)
            AbAnspr.Text = AbLeer(AbholTab.Fields("AbAnspr").Value)
            AbAdr.Text = AbLeer(AbholTab.Fields("AbStrasse").Value)
            AbHNr.Text = AbLeer(AbholTab.Fields("AbHnr").Value)
            AbAdr2.Text = AbLeer(AbholTab.Fields("AbAdr2").Value)
            ' A null pickup country defaults to Germany with code "D". Otherwise the code is shown
            ' as is and its name is looked up in LaenderKz.
            If AbholTab.Fields("AbLKZ").Value Is DBNull.Value Then
                AbLand.Text = "Deutschland"
                AbLKZ.Text = "D"
            Else
                AbLKZ.Text = AbholTab.Fields("AbLKZ").Value
                For a = 0 To LaenderKz.Count - 1
                    If LaenderKz(a).LKZ = AbholTab.Fields("AbLKZ").Value Then
                        AbLand.Text = LaenderKz(a).Bezeich
                        Exit For
                    End If
                Next
            End If
            If AbLand.Text = "Deutschland" Then
                AbPLZ.MaxLength = 5
            Else
                AbPLZ.MaxLength = 8
            End If

            AbPLZ.Text = AbLeer(AbholTab.Fields("AbPLZ").Value)
            AbOrt.Text = AbLeer(AbholTab.Fields("AbOrt").Value)
            AbTele.Text = AbLeer(AbholTab.Fields("AbTelefon").Value)
            AbDatum.Text = AbLeer(AbholTab.Fields("AbDatum").Value)
            AbVon.Text = AbLeer(AbholTab.Fields("AbVon").Value)
            AbBis.Text = AbLeer(AbholTab.Fields("AbBis").Value)
            Speichern.Text = "Senden"
            Speichern.Enabled = True
        Else
            EingAbhLeer()
        End If

        ' plz_sch is set only after every field has been loaded.
        LadenPack(ELDEDEXNr.Text)
        plz_sch = True
    End Sub

    ''' <summary>
    ''' Name1 is the part before the first " - " and Ansprech is the part after it, skipping the
    ''' three separator characters; "A - B" gives "A" and "B". Absend.Text must contain the
    ''' separator, because IndexOf returns -1 otherwise and Substring then throws.
    ''' </summary>
    Private Sub Su_abs()
        Dim Name1 As String
        Dim Ansprech As String
        Dim I1 As Integer

        Name1 = Absend.Text.Substring(0, Absend.Text.IndexOf(" - "))
        Ansprech = Absend.Text.Substring(Absend.Text.IndexOf(" - ") + 3)

        AbsInd = 0
        ' All three conditions are evaluated, since And does not short-circuit. On the first row
        ' where name, contact and place match, AbsInd is set to that row and the method returns
        ' without changing ANr or AOrt.
        For I1 = 0 To Absender.AAdr_Anz.Rows.Count - 1
            If Absender.AAdr_Anz("Name1", I1).Value = Name1 And Absender.AAdr_Anz("Ansprech", I1).Value = Ansprech And _
                    Absender.AAdr_Anz("Ort", I1).Value = AOrt.Text Then
                AbsInd = I1
                Exit Sub
            End If
        Next
        ' With no match, AbsInd is still 0, so the place and customer number are copied from the
        ' first row, and AbsInd is reset afterwards.
        AOrt.Text = Absender.AAdr_Anz("Ort", AbsInd).Value
        ANr.Text = Absender.AAdr_Anz("KdNr", AbsInd).Value
        AbsInd = 0
    End Sub


    ''' <summary>
    ''' The focused field is highlighted in yellow, and LostFocus restores white.
    ''' </summary>
    Private Sub VArt_Focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VArt.GotFocus
        VArt.BackColor = Color.Yellow
    End Sub

    Private Sub VArt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VArt.LostFocus
        VArt.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Matching is a case-insensitive prefix test in list order, so typing "exp" selects the first
    ''' item that starts with "EXP". Items shorter than the typed text are skipped, so Substring
    ''' stays in range.
    ''' </summary>
    Private Sub VArt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VArt.TextChanged
        Dim I As Integer
        Dim VG As String

        If VArt.Text.Length > 0 Then
            For I = 0 To VArt.Items.Count - 1
                VG = VArt.Items(I)
                If VArt.Text.Length <= VG.Length Then
                    If VArt.Text.ToUpper = VG.Substring(0, VArt.Text.Length).ToUpper Then
                        VArt.SelectedIndex = I
                        Exit Sub
                    End If
                End If
            Next
        End If

        ' Empty text or no prefix match clears the selection and locks the shipment number field.
        VArt.SelectedIndex = -1
        ELDEDEXNr.ReadOnly = True
        ELDEDEXNr.TabStop = False
        ELDEDEXNr.BackColor = SystemColors.InactiveBorder
    End Sub

    Private Sub VArt_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles VArt.SelectedIndexChanged
        Dim DatAdd As Date


        ' A cleared selection, for example from VArt_TextChanged, leaves the form unchanged.
        If VArt.SelectedIndex = -1 Then Exit Sub

        Neu.Enabled = True
        If VArt.Text = "" Then
            Opt_aus()
            ZTermin.Text = ""
            ZVon.Text = ""
            ZBis.Text = ""
            Exit Sub
        End If

        If aend = True Then ELDEDEXNr.Text = ""

        ' VersTab is reopened in SortFeld order and stepped forward to the row whose Bez equals
        ' VArt.Text. The loop has no end-of-file test, so the selected text must match a Bez value
        ' in VersArt.
        VersTab.Close()
        VersTab.CursorType = ADODB.CursorTypeEnum.adOpenDynamic
        VersTab.LockType = ADODB.LockTypeEnum.adLockOptimistic
        VersTab.Open("Select * from VersArt order by SortFeld")
        VersTab.MoveFirst()
        If VersTab.Fields("Bez").Value = VArt.Text Then
        Else
            Do
                VersTab.MoveNext()
            Loop While VersTab.Fields("Bez").Value <> VArt.Text
        End If

        opt_ein()

        ZTermin.Text = ""
        ZVon.Text = Format(VersTab.Fields("von").Value, "HH:mm")
        ZBis.Text = Format(VersTab.Fields("bis").Value, "HH:mm")

        WoTa.Visible = False
        TermPl.Visible = False
        TermPl2.Visible = False
        TermPl2.Checked = False
        Label20.Text = "Termin"

        ' TerminKZ shows the date and time fields. TerminAE adds the "Terminwunsch" option, and
        ' "EXPRESS INTERNATIONAL" starts with planned delivery checked and the times cleared.
        If VersTab.Fields("TerminKZ").Value = True Then
            If VersTab.Fields("TerminAE").Value = True Then
                Label20.Text = "Terminwunsch"
                TermPl2.Checked = True
                TermPl2.Visible = True
            End If
            If VArt.Text.ToUpper = "EXPRESS INTERNATIONAL" Then
                TermPl.Visible = True
                TermPl.Checked = True
                ZVon.Text = ""
                ZBis.Text = ""
            Else
                TermPl.Checked = False
                If VersTab.Fields("TerminAE").Value = True Then
                End If
            End If
            Label20.Visible = True
            Label21.Visible = True
            Label22.Visible = True
            ZTermin.Visible = True
            ZVon.Visible = True
            ZBis.Visible = True
            WoTa.Visible = True

            ' Without planned delivery, the fields are editable only when TerminAE is set. The
            ' default date is the next working day after ADat: a Friday order gives Saturday,
            ' which becomes +3 days (Monday), and a Saturday order gives Sunday, which becomes +2
            ' days (Monday). Weekday with Sunday as the first day returns 1 for Sunday and 7 for
            ' Saturday.
            If TermPl.Checked = False Then
                If VersTab.Fields("TerminAE").Value = False Then
                    ZTermin.ReadOnly = True
                    ZTermin.BackColor = SystemColors.InactiveBorder
                    ZTermin.TabStop = False
                    ZVon.BackColor = SystemColors.InactiveBorder
                    ZVon.TabStop = False
                    ZVon.ReadOnly = True
                    ZBis.BackColor = SystemColors.InactiveBorder
                    ZBis.TabStop = False
                    ZBis.ReadOnly = True
                Else
                    ZTermin.ReadOnly = False
                    ZTermin.BackColor = Color.White
                    ZTermin.TabStop = True
                    ZVon.BackColor = Color.White
                    ZVon.TabStop = True
                    ZVon.ReadOnly = False
                    ZBis.BackColor = Color.White
                    ZBis.TabStop = True
                    ZBis.ReadOnly = False
                End If

                DatAdd = DateAdd(DateInterval.Day, 1, CDate(ADat.Text))
                If Weekday(DatAdd, FirstDayOfWeek.Sunday) = 1 Then
                    DatAdd = DateAdd(DateInterval.Day, 2, CDate(ADat.Text))
                ElseIf Weekday(DatAdd, FirstDayOfWeek.Sunday) = 7 Then
                    DatAdd = DateAdd(DateInterval.Day, 3, CDate(ADat.Text))
                End If
                ZTermin.Text = Format(DatAdd, "dd.MM.yyyy")
                WoTa.Text = wt(Weekday(DatAdd))
                WoTa.ForeColor = Color.Black

                ZVon.Visible = True
                ZBis.Visible = True
                WoTa.Visible = True
            Else
                ' With planned delivery, only the date and end time are shown, both read-only, and
                ' the start time is hidden.
                Label20.Visible = True
                Label21.Visible = False
                Label22.Visible = True
                ZTermin.Visible = True
                ZTermin.ReadOnly = True
                ZTermin.BackColor = SystemColors.InactiveBorder

                ZVon.Visible = False
                ZTermin.Visible = True
                ZBis.ReadOnly = True
                ZBis.BackColor = SystemColors.InactiveBorder
            End If
        Else
            Label20.Visible = False
            Label21.Visible = False
            Label22.Visible = False
            ZTermin.Visible = False
            ZVon.Visible = False
            ZBis.Visible = False
            WoTa.Visible = False

        End If

        ELDEDEXNr.ReadOnly = True
        ELDEDEXNr.BackColor = SystemColors.InactiveBorder


        ' A preset number from Nr_frei fills an empty shipment number.
        If ELDEDEXNr.Text = "" And VersTab.Fields("Nr_frei").Value IsNot DBNull.Value Then
            ELDEDEXNr.Text = VersTab.Fields("Nr_frei").Value
        End If

        ' While GroupBox1 is enabled, a null or empty Nr_frei makes the number editable and empty.
        ' Any other value fixes the number to Nr_frei and locks the field.
        If GroupBox1.Enabled Then
            If VersTab.Fields("Nr_frei").Value Is DBNull.Value Then
                ELDEDEXNr.TabStop = True
                ELDEDEXNr.ReadOnly = False
                ELDEDEXNr.BackColor = Color.White
                ELDEDEXNr.Text = ""
            ElseIf VersTab.Fields("Nr_frei").Value = "" Then
                ELDEDEXNr.ReadOnly = False
                ELDEDEXNr.TabStop = True
                ELDEDEXNr.BackColor = Color.White
                ELDEDEXNr.Text = ""
            Else
                ELDEDEXNr.Text = VersTab.Fields("Nr_frei").Value
                ELDEDEXNr.ReadOnly = True
                ELDEDEXNr.TabStop = False
                ELDEDEXNr.BackColor = SystemColors.InactiveBorder
            End If
        End If


        VProd = VersTab.Fields("VKProd").Value

        ' A type with Inat false forces Germany as the destination and locks the country. A type
        ' with Nat false clears a German destination, so a foreign country has to be chosen.
        If VersTab.Fields("Inat").Value = False Then
            ELand.Enabled = False
            ELand.Text = "Deutschland"
            ELKZ.Text = "D"
        ElseIf VersTab.Fields("Nat").Value = False Then
            If ELKZ.Text = "D" Then
                ELand.Enabled = True
                ELand.Text = Nothing
                ELKZ.Text = ""
            End If
        End If

        ' For pickup types, the single tab is swapped for the two pages in TabPageAb only when
        ' exactly one tab exists, so reselecting a pickup type does not add the pages twice.
        ' Billing is then fixed to Absender.
        If VersTab.Fields("PU").Value = True Then
            If TabControl1.TabPages.Count = 1 Then
                TabControl1.TabPages.RemoveAt(0)
                TabControl1.TabPages.Add(TabPageAb(0))
                TabControl1.TabPages.Add(TabPageAb(1))
                TabControl1.SelectedIndex = 0
                Speichern.Text = "Senden"
                zurueck1.Enabled = False
                Lpu = True
            End If

            GroupBox3.Text = "Auftraggeber"
            GroupBox4.Text = "Zusatzoptionen Zustellung"
            ZReAn.Text = "Absender"
            ZReAn.Enabled = False
            Label23.Enabled = False

        Else
            ' Switching back to a normal type removes the first page when two exist. The sender
            ' postcode, country and place are read from AAdr_Anz at Absend.SelectedIndex, so a
            ' sender must be selected.
            If TabControl1.TabPages.Count = 2 Then
                TabControl1.TabPages.RemoveAt(0) : TabPage1.Show()
            End If
            APlz.Text = Absender.AAdr_Anz("PLZ", Absend.SelectedIndex).Value
            ALand.Text = Absender.AAdr_Anz("LKZ", Absend.SelectedIndex).Value
            AOrt.Text = Absender.AAdr_Anz("Ort", Absend.SelectedIndex).Value
            GroupBox3.Text = "Absender"
            GroupBox4.Text = "Zuatzoptionen"
            Speichern.Text = "Speichern"
            zurueck1.Enabled = True
            Lpu = False
        End If
        Packstueck.Focus()
    End Sub

    Private Sub Gewicht_focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gewicht.GotFocus
        Gewicht.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' Non-numeric input is replaced by "0,5" with a message. Otherwise ZahlConv processes the
    ''' text, and a zero or empty result puts the focus back on the field.
    ''' </summary>
    Private Sub Gewicht_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Gewicht.LostFocus
        Gewicht.BackColor = Color.White
        If IsNumeric(Gewicht.Text) = False Then
            Gewicht.Text = "0,5"
            MsgBox("Gewicht muss numerisch sein")
            Exit Sub
        End If
        ZahlConv(Gewicht)
        If Gewicht.Text = 0 Or Gewicht.Text = "" Then Gewicht.Focus()
    End Sub

    Private Sub Packstueck_Focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Packstueck.GotFocus
        Packstueck.BackColor = Color.Yellow
    End Sub

    Private Sub Packstueck_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Packstueck.LostFocus
        Dim Pack As Double
        Packstueck.BackColor = Color.White
        ' Dots become commas before CDbl runs, so "2.6" parses as 2,6 and Format "0" rounds it to
        ' 3. Text that cannot be parsed becomes "0", and zero keeps the focus on the field.
        Packstueck.Text = Packstueck.Text.Replace(".", ",")
        Try
            Pack = CDbl(Packstueck.Text)
            Packstueck.Text = Format(Pack, "0")
        Catch ex As Exception
            Packstueck.Text = "0"

        End Try

        If Packstueck.Text = 0 Then Packstueck.Focus()
    End Sub

    ''' <summary>
    ''' Only an editable shipment number, one with TabStop set, is highlighted. On leaving, a locked
    ''' field turns grey (ActiveBorder) and an editable one turns white.
    ''' </summary>
    Private Sub Mexnr_Focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ELDEDEXNr.GotFocus
        If ELDEDEXNr.TabStop = True Then ELDEDEXNr.BackColor = Color.Yellow
    End Sub

    Private Sub Mexnr_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ELDEDEXNr.LostFocus
        If ELDEDEXNr.TabStop = False Then
            ELDEDEXNr.BackColor = SystemColors.ActiveBorder
        Else
            ELDEDEXNr.BackColor = Color.White
        End If
    End Sub

    Private Sub ENummer_focus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENr.GotFocus
        ENr.BackColor = Color.Yellow
    End Sub

    ''' <summary>
    ''' An editable recipient number returns to white, and a locked one to the grey RGB(210, 210,
    ''' 210).
    ''' </summary>
    Private Sub ENummer_lostfocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ENr.LostFocus
        If ENr.TabStop = True Then
            ENr.BackColor = Color.White
        Else
            ENr.BackColor = Color.FromArgb(210, 210, 210)
        End If
    End Sub

End Class
