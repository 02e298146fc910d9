' Drives the order form: it steps through unsent, dated orders in the shared AuftTab recordset,
' locks, unlocks and resets the input controls, and adds a recipient or pickup address to
' EAdressen when its number is not there yet. Navigation state lives in fields the handlers share:
' posi says whether AuftTab is already open and positioned, z_sch and v_sch say whether the next
' back or forward click steps before reading, and auft_ind keeps the bookmark of the shown order.
' vor and zurück clear the form, lock it and then call Einlesen, in that order, while ivor and
' izurueck lock and read without clearing. aend and aend_alt carry the edit mode from Aendern,
' Kopieren and Neu into the lock and delete logic.
Imports ADODB

Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the recipient in ENr to EAdressen unless a row with the same number exists. The check
    ''' scans every row and compares trimmed, upper-cased numbers, so " k12 " matches "K12". An
    ''' empty ENr saves nothing. The country code comes from the current AuftTab record, not from
    ''' the ELKZ box, so AuftTab must be positioned on an order when this runs.
    ''' </summary>
    Private Sub Spei_EAdr()
        If Trim(ENr.Text) = "" Then Exit Sub
        ' EAdTab is closed and reopened on conDb so the duplicate scan reads the table afresh.
        EAdTab.Close()
        EAdTab.ActiveConnection = conDb
        EAdTab.Open("Select * from EAdressen")
        ' MoveFirst is skipped on an empty table, where BOF and EOF are both true and the loop
        ' below does not run.
        If Not (EAdTab.BOF And EAdTab.EOF) Then EAdTab.MoveFirst()
        While Not EAdTab.EOF
            If Trim(EAdTab.Fields("Nr").Value).ToUpper = Trim(ENr.Text).ToUpper Then Exit Sub
            EAdTab.MoveNext()
        End While
        ' Insert writes the row directly through the table adapter, without going through the
        ' Empfaenger grid.
        Empfaenger.EAdressenTableAdapter.Insert(ENr.Text, EName.Text, EName2.Text, EAnspr.Text, EAdr.Text, EHnr.Text, EAdr2.Text, AuftTab.Fields("ELKZ").Value, EPLZ.Text, EOrt.Text, ETele.Text, EMail.Text, DeuEng.Checked, ZReAn.Text)
    End Sub

    ''' <summary>
    ''' Adds the pickup address from the Ab fields as an EAdressen row keyed by AbID, after the same
    ''' trimmed, case-insensitive duplicate scan as Spei_EAdr. A blank AbID or an existing number
    ''' saves nothing. Unlike Spei_EAdr, the row goes through the Empfaenger grid and binding
    ''' source, and the country code comes from the AbLKZ box.
    ''' </summary>
    Private Sub Spei_AbAdr()
        If Trim(AbID.Text) = "" Then Exit Sub
        EAdTab.Close()
        EAdTab.ActiveConnection = conDb
        EAdTab.Open("Select * from EAdressen")
        If Not (EAdTab.BOF And EAdTab.EOF) Then EAdTab.MoveFirst()
        While Not EAdTab.EOF
            If Trim(EAdTab.Fields("Nr").Value).ToUpper = Trim(AbID.Text).ToUpper Then Exit Sub
            EAdTab.MoveNext()
        End While
        ' Show and Hide load Empfaenger (as for the recipient menu), so its grid has rows.
        Empfaenger.Show() : Empfaenger.Hide()
        Empfaenger.EAdressenBindingSource.AddNew()
        ' The new row is the last one in the list and is made current, so EndEdit commits it.
        ' Cells are written by column position 0 to 10, so the column order of EAdr_Anz must match.
        Dim i As Integer = Empfaenger.EAdressenBindingSource.Count - 1
        Empfaenger.EAdressenBindingSource.Position = i
        With Empfaenger
            .EAdr_Anz(0, i).Value = AbID.Text
            .EAdr_Anz(1, i).Value = AbName.Text
            .EAdr_Anz(2, i).Value = AbName2.Text
            .EAdr_Anz(3, i).Value = AbAnspr.Text
            .EAdr_Anz(4, i).Value = AbAdr.Text
            .EAdr_Anz(5, i).Value = AbHNr.Text
            .EAdr_Anz(6, i).Value = AbAdr2.Text
            .EAdr_Anz(7, i).Value = AbLKZ.Text
            .EAdr_Anz(8, i).Value = AbPLZ.Text
            .EAdr_Anz(9, i).Value = AbOrt.Text
            .EAdr_Anz(10, i).Value = AbTele.Text
        End With
        Empfaenger.EAdressenBindingSource.EndEdit()
        ' Update on the table writes every pending change in the dataset's EAdressen table, not
        ' only the new row.
        Empfaenger.EAdressenTableAdapter.Update(Empfaenger.Db_auf_off.EAdressen)
    End Sub

    ''' <summary>
    ''' Toggles whether ENr can be tabbed to and shows it white or grey. It has no Handles clause,
    ''' so it runs only if it is wired with AddHandler. Eingabe_Leer reads ENr.TabStop to pick the
    ''' same colour.
    ''' </summary>
    Private Sub AdrCtrl_checked(sender As Object, e As EventArgs)
        If AdrCtrl.Checked Then
            ENr.TabStop = True
            ENr.BackColor = Color.White
        Else
            ENr.TabStop = False
            ENr.BackColor = Color.FromArgb(210, 210, 210)
        End If
    End Sub


    ''' <summary>
    ''' Shows the previous unsent, dated order whose MEXNr does not start with Gener. On the first
    ''' click after posi was cleared, it reopens the query and starts from the last order instead of
    ''' stepping.
    ''' </summary>
    Private Sub zurück_Click(sender As Object, e As EventArgs) Handles zurück.Click
        Dim gezeigt As Object = Nothing
        ' posi is False after Neu or Aendern, so the recordset is rebuilt and picks up orders
        ' saved or deleted since.
        If Not posi Then
            If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
            AuftTab.Open("Select * from Auftrag where (Sendkz=false or Sendkz is null) and not AuftDat is null")
            If AuftTab.RecordCount <= 0 Then
                Exit Sub
            End If
            posi = True
            AuftTab.MoveLast()
            GoTo weiter1
        End If
        ' The shown order, which the cursor returns to when only generated orders lie before it.
        If Not (AuftTab.EOF Or AuftTab.BOF) Then gezeigt = AuftTab.Bookmark
weiter0:
        'Positionierung auf der Zeile
        If AuftTab.RecordCount > 0 And Not AuftTab.BOF And z_sch Then AuftTab.MovePrevious()
weiter1:
        ' Stepping back from the first order lands on BOF. The cursor returns to the first row,
        ' and if that row is not generated it is read in again. vor behaves differently: it stops
        ' at EOF without reloading.
        If AuftTab.BOF Then 'wenn 1. erreicht
            AuftTab.MoveFirst()
            If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 AndAlso AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then
                ' After a fresh open gezeigt is Nothing. If every earlier order is generated, the
                ' cursor is then left on the first row and nothing is read into the form.
                If gezeigt IsNot Nothing Then AuftTab.Bookmark = gezeigt
                Exit Sub
            End If
        End If
        z_sch = True
        ' Generated orders are skipped by jumping back to weiter0, which steps back again.
        ' Example: with orders A, Gener1 and B, and B shown, one click moves to Gener1, skips it
        ' and shows A.
        If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 AndAlso AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then GoTo weiter0
        ' Set so that a following vor click steps forward from this order instead of reading it
        ' again.
        v_sch = True 'mitgehen mit vorwärtssuchen
        aend_alt = False
        Eingabe_Leer()
        Eingabe_Sperren()
        Einlesen()
        ' The bookmark is stored after Einlesen, so auft_ind stays on the displayed order even if
        ' the recordset cursor moves later.
        auft_ind = AuftTab.Bookmark
        Kopieren.Enabled = True
    End Sub

    ''' <summary>
    ''' Mirror of zurück that steps forward, and a fresh open starts at the first order. Reaching
    ''' EOF puts the cursor on the last row, or back on the shown order, and exits without
    ''' reloading. So clicking vor on the last non-generated order changes nothing on screen.
    ''' </summary>
    Private Sub vor_Click(sender As Object, e As EventArgs) Handles vor.Click
        Dim gezeigt As Object = Nothing
        If Not posi Then
            If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
            AuftTab.Open("Select * from Auftrag where (Sendkz=false or Sendkz is null) and not AuftDat is null")
            If AuftTab.RecordCount <= 0 Then Exit Sub
            posi = True
            AuftTab.MoveFirst()
            GoTo weiter1
        End If
        If Not (AuftTab.EOF Or AuftTab.BOF) Then gezeigt = AuftTab.Bookmark
weiter0:
        'Positionierung auf der Zeile
        If AuftTab.RecordCount > 0 And Not AuftTab.EOF And v_sch Then AuftTab.MoveNext()
weiter1:
        If AuftTab.EOF Then                     'wenn letzter erreicht
            AuftTab.MoveLast()
            If gezeigt IsNot Nothing Then AuftTab.Bookmark = gezeigt
            Exit Sub
        End If
        v_sch = True
        ' Same skip as in zurück. If only generated orders follow, the loop runs to EOF, leaves
        ' the shown order unchanged and puts the cursor back on it.
        If AuftTab.Fields("MEXNr").Value.ToString.Length >= 5 AndAlso AuftTab.Fields("MEXNr").Value.ToString.Substring(0, 5) = "Gener" Then GoTo weiter0
        z_sch = True 'mitgehen mit zurücksuchen
        aend_alt = False
        Eingabe_Leer()
        Eingabe_Sperren()
        Einlesen()
        auft_ind = AuftTab.Bookmark
        Kopieren.Enabled = True
    End Sub

    ''' <summary>
    ''' Steps back through generated orders only, since the query adds MEXNr LIKE 'Gener%', and a
    ''' fresh open starts at the first of them. The query is reopened only while posi is False, and
    ''' posi is shared with vor and zurück. Once posi is set, this steps through whichever set is
    ''' open.
    ''' </summary>
    Private Sub izurueck_Click(sender As Object, e As EventArgs) Handles izurueck.Click
        If Not posi Then
            If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
            AuftTab.Open("Select * from Auftrag where (Sendkz=false or Sendkz is null) and not AuftDat is null and MEXNr LIKE 'Gener%'")
            If AuftTab.RecordCount <= 0 Then Exit Sub
            posi = True
            AuftTab.MoveFirst()
        Else    'Positionierung auf der Zeile
            If AuftTab.RecordCount > 0 And Not AuftTab.BOF And z_sch Then AuftTab.MovePrevious()
        End If
        ' Both statements after Then belong to the single-line If. At BOF the cursor goes back to
        ' the first row and nothing is read.
        If AuftTab.BOF Then AuftTab.MoveFirst() : Exit Sub 'wenn 1. erreicht
        z_sch = True
        v_sch = True 'mitgehen mit Zurücksuchen
        aend_alt = False
        ' Unlike vor and zurück, this marks the record as changed. It also neither clears the
        ' input nor updates Kopieren. auft_ind is the order that a save writes to.
        aend = True
        Eingabe_Sperren()
        Einlesen()
        auft_ind = AuftTab.Bookmark
    End Sub

    ''' <summary>
    ''' Forward counterpart of izurueck over generated orders. At the end the cursor goes to the
    ''' last row and the form is left as it is.
    ''' </summary>
    Private Sub ivor_Click(sender As Object, e As EventArgs) Handles ivor.Click
        If Not posi Then
            If AuftTab.State = ADODB.ObjectStateEnum.adStateOpen Then AuftTab.Close()
            AuftTab.Open("Select * from Auftrag where (Sendkz=false or Sendkz is null) and not AuftDat is null and MEXNr LIKE 'Gener%'")
            If AuftTab.RecordCount <= 0 Then Exit Sub
            posi = True
            AuftTab.MoveFirst()
        Else    'Positionierung auf der Zeile
            If AuftTab.RecordCount > 0 And Not AuftTab.EOF And v_sch Then AuftTab.MoveNext()
        End If
        If AuftTab.EOF Then                     'wenn letzter erreicht
            AuftTab.MoveLast()
        Else
            v_sch = True
            z_sch = True 'mitgehen mit alle gesucht wird
            aend_alt = False
            aend = True
            Eingabe_Sperren()
            Einlesen()
            auft_ind = AuftTab.Bookmark
        End If
    End Sub

    ''' <summary>
    ''' Locks the input areas for viewing a loaded order and offers Aendern. Loeschen is offered
    ''' only while aend_alt is False, matching the early exit in Loeschen_Click.
    ''' </summary>
    Sub Eingabe_Sperren()
        GroupBox1.Enabled = False
        Loeschen.Enabled = False
        Speichern.Enabled = False
        TabControl1.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        Aendern.Enabled = True
        If Not aend_alt Then
            Loeschen.Enabled = True
        End If
        Speichern.Enabled = False
    End Sub
    ''' <summary>
    ''' Unlocks the input areas for editing, ending with Aendern and Loeschen disabled and Speichern
    ''' enabled. Weight and package count stay locked while Form4's packing list has rows, so the
    ''' call order matters. Loeschen_Click clears the list through Eingabe_Leer first. Neu_Click
    ''' calls Eingabe_Leer afterwards, which enables both again.
    ''' </summary>
    Sub Eingabe_Freigeben()
        GroupBox1.Enabled = True
        Loeschen.Enabled = True
        Speichern.Enabled = True
        TabControl1.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        Aendern.Enabled = False
        Loeschen.Enabled = False
        Speichern.Enabled = True
        If Form4.PackListe.Rows.Count > 0 Then
            Gewicht.Enabled = False
            Packstueck.Enabled = False
        End If
    End Sub
    ''' <summary>
    ''' Resets every input to its empty or Std_ default, greys and locks the fields that start
    ''' read-only, and clears the edit flags aend and aend_alt. Decimal defaults use a comma, as in
    ''' "0,50", and ADat gets today's date as dd.MM.yyyy.
    ''' </summary>
    Sub Eingabe_Leer()
        Neu.Enabled = False
        MEXNr.Text = ""
        MEXNr.BackColor = SystemColors.InactiveBorder
        MEXNr.TabStop = False
        MEXNr.ReadOnly = True
        Ref1.Text = Std_Ref1
        Ref1.BackColor = Color.FromArgb(210, 210, 210)
        Ref2.Text = Std_Ref2
        Ref2.BackColor = Color.FromArgb(210, 210, 210)
        ENr.Text = ""
        ' ENr keeps the white or grey look that AdrCtrl_checked chose, read here through its
        ' TabStop.
        If ENr.TabStop Then
            ENr.BackColor = Color.White
        Else
            ENr.BackColor = Color.FromArgb(210, 210, 210)
        End If
        EingEmpfLeer()
        EingAbhLeer()
        ZTermin.Text = ""
        ZTermin.BackColor = SystemColors.InactiveBorder
        ZTermin.TabStop = False
        ZTermin.ReadOnly = True
        ZVon.Text = ""
        ZVon.ReadOnly = True
        ZVon.BackColor = SystemColors.InactiveBorder
        ZVon.TabStop = False
        ZBis.Text = ""
        ZBis.ReadOnly = True
        ZBis.BackColor = SystemColors.InactiveBorder
        ZBis.TabStop = False
        PODArt.SelectedIndex = -1
        PODArt.Enabled = False
        PODArt.BackColor = SystemColors.InactiveBorder
        PODMeld.Text = ""
        PODMeld.Enabled = False
        PODMeld.BackColor = SystemColors.InactiveBorder
        ZEBest.Checked = False
        ZEBest.Enabled = False
        Label30.Enabled = False
        Label30.Enabled = False
        ZPersZu.Checked = Std_ZPersZu
        ZPersZu.Enabled = False
        Zustell.Text = Std_Zustell
        Zustell.Enabled = False
        Zustell.BackColor = SystemColors.InactiveBorder
        ZNN.Checked = False
        ZNN.Enabled = False
        ZNNWert.Text = ""
        ZNNWert.Enabled = False
        ZNNWert.BackColor = SystemColors.InactiveBorder
        ZNNArt.SelectedIndex = -1
        ZNNArt.Enabled = False
        ZNNArt.BackColor = SystemColors.InactiveBorder
        Label24.Enabled = False
        ZZuVers.Checked = False
        ZZVersWert.BackColor = SystemColors.InactiveBorder
        ZZVersWert.Text = ""
        Label25.Enabled = False
        Inhalt.BackColor = Color.FromArgb(210, 210, 210)
        Inhalt.Text = Std_Inhalt
        ' ZReAn is set to its first list entry, so the list needs at least one item.
        ZReAn.Text = ZReAn.Items(0)
        Zoll.Text = Std_Zoll
        ' An empty Std_Zoll also drops any list selection in Zoll.
        If Zoll.Text = "" Then Zoll.SelectedIndex = -1
        Gewicht.Text = "0,50"
        Gewicht.BackColor = Color.White
        Gewicht.Enabled = True
        Packstueck.Text = "1"
        Packstueck.BackColor = Color.White
        Packstueck.Enabled = True
        VArt.SelectedIndex = -1
        VArt.BackColor = Color.White

        ADat.Text = Format(Date.Today, "dd.MM.yyyy")
        NotKur.Text = Std_NotKur
        NotEmpf.Text = Std_NotEmpf
        UmstText1.Text = ""
        UmstText2.Text = ""
        aend = False
        aend_alt = False
        ' With two tab pages the first is removed, leaving one. Both statements after Then are
        ' conditional.
        If TabControl1.TabPages.Count = 2 Then TabControl1.TabPages.RemoveAt(0) : TabPage1.Show()
        Opt_aus()
        VArt.Focus()
        Speichern.Text = "Speichern"
        zurueck1.Enabled = True
        ' Clearing the packing list is what lets Eingabe_Freigeben leave weight and package count
        ' editable.
        Form4.PackListe.Rows.Clear()
    End Sub
    ''' <summary>
    ''' Blanks the recipient block and resets the country to Deutschland with code D and a
    ''' five-character PLZ limit. plz_sch is cleared as well.
    ''' </summary>
    Private Sub EingEmpfLeer()
        EName.Text = ""
        EName.BackColor = Color.White
        EName2.Text = ""
        EName2.BackColor = Color.FromArgb(210, 210, 210)
        EAnspr.Text = ""
        EAnspr.BackColor = Color.FromArgb(210, 210, 210)
        EAdr.Text = ""
        EAdr.BackColor = Color.White
        EHnr.Text = ""
        EHnr.BackColor = Color.White
        EAdr2.Text = ""
        EAdr2.BackColor = Color.FromArgb(210, 210, 210)
        ELand.Text = "Deutschland"
        ELand.BackColor = Color.White
        EPLZ.MaxLength = 5
        EPLZ.Text = ""
        EPLZ.BackColor = Color.White
        ELKZ.Text = "D"
        EOrt.Text = ""
        EOrt.BackColor = Color.White
        ETele.Text = ""
        ETele.BackColor = Color.FromArgb(210, 210, 210)
        EMail.Text = ""
        EMail.BackColor = Color.FromArgb(210, 210, 210)
        DeuEng.Checked = False
        plz_sch = False
    End Sub
    ''' <summary>
    ''' The same reset for the pickup block, including its date and its from and to times.
    ''' </summary>
    Private Sub EingAbhLeer()
        AbID.Text = ""
        AbName.Text = ""
        AbName.BackColor = Color.White
        AbName2.Text = ""
        AbName2.BackColor = Color.FromArgb(210, 210, 210)
        AbAnspr.Text = ""
        AbAnspr.BackColor = Color.White
        AbAdr.Text = ""
        AbAdr.BackColor = Color.White
        AbHNr.Text = ""
        AbHNr.BackColor = Color.White
        AbAdr2.Text = ""
        AbAdr2.BackColor = Color.FromArgb(210, 210, 210)
        AbLand.Text = "Deutschland"
        AbLand.BackColor = Color.White
        AbPLZ.MaxLength = 5
        AbPLZ.Text = ""
        AbPLZ.BackColor = Color.White
        AbLKZ.Text = "D"
        AbOrt.Text = ""
        AbOrt.BackColor = Color.White
        AbTele.Text = ""
        AbTele.BackColor = Color.FromArgb(210, 210, 210)
        AbDatum.Text = ""
        AbDatum.BackColor = Color.White
        AbVon.Text = ""
        AbVon.BackColor = Color.White
        AbBis.Text = ""
        AbBis.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Disables every optional service control, hides TermPl and TermPl2 and restores the Termin
    ''' caption. opt_ein enables the controls again per shipping type.
    ''' </summary>
    Private Sub Opt_aus()
        ZEBest.Enabled = False
        Label30.Enabled = False
        PODArt.Enabled = False
        PODMeld.Enabled = False
        ZReAn.Enabled = False
        Label23.Enabled = False
        ZPersZu.Enabled = False
        Zustell.Enabled = False
        ZNN.Enabled = False
        ZNNWert.Enabled = False
        Label24.Enabled = False
        ZNNArt.Enabled = False
        ZZuVers.Enabled = False
        Label25.Enabled = False
        TermPl.Visible = False
        TermPl2.Visible = False
        Label20.Text = "Termin"
    End Sub

    ''' <summary>
    ''' Enables the optional services that the current VersTab record allows, one flag per group, so
    ''' VersTab must be positioned on the chosen shipping type. When a flag is off, its group is
    ''' disabled and its values are cleared. Example: with ZZuVers off, the insured value becomes
    ''' "0,00" even if one was entered.
    ''' </summary>
    Private Sub opt_ein()
        ZVon.Enabled = True
        If VersTab.Fields("ZEmpfBest").Value = True Then
            ZEBest.Enabled = True
            Label30.Enabled = False
            PODArt.Enabled = False
            PODMeld.Enabled = False
        Else
            ZEBest.Enabled = False
            ZEBest.Checked = False
            Label30.Enabled = False
            PODArt.Enabled = False
            PODArt.SelectedIndex = -1
            PODMeld.Text = ""
            PODMeld.Enabled = False
        End If
        If VersTab.Fields("ZPersZu").Value = True Then
            ZPersZu.Enabled = True
            Zustell.Enabled = True
        Else
            ZPersZu.Enabled = False
            ZPersZu.Checked = False
            Zustell.Enabled = False
            Zustell.SelectedIndex = -1
        End If
        If VersTab.Fields("ZNachName").Value = True Then
            ' Only the ZNN checkbox is enabled here. Its value and type fields follow the
            ' checkbox, as in Aendern_Click.
            ZNN.Enabled = True
            ZNNWert.Enabled = False
            ZNNArt.Enabled = False
            Label24.Enabled = False
        Else
            ZNN.Enabled = False
            ZNN.Checked = False
            ZNNWert.Enabled = False
            ZNNWert.Text = "0,00"
            ZNNArt.Enabled = False
            ZNNArt.SelectedIndex = -1
            Label24.Enabled = False
        End If
        If VersTab.Fields("ZZuVers").Value = True Then
            ZZuVers.Enabled = True
            If ZZuVers.Checked Then
                ZZVersWert.Enabled = True
                Label25.Enabled = True

            Else
                ZZVersWert.Enabled = False
                Label25.Enabled = False
            End If
        Else
            ZZuVers.Enabled = False
            ZZuVers.Checked = False
            Label25.Enabled = False
            ZZVersWert.Enabled = False
            ZZVersWert.Text = "0,00"
            Inhalt.BackColor = Color.FromArgb(210, 210, 210)
        End If
        ' ZReAn is offered only with the flag set and ELKZ equal to "D". Otherwise it is reset to
        ' its first entry.
        If VersTab.Fields("ZRechAn").Value = True And ELKZ.Text = "D" Then
            ZReAn.Enabled = True
            Label23.Enabled = True
        Else
            ZReAn.Enabled = False
            Label23.Enabled = False
            ZReAn.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Unlocks the shown order for editing. posi is cleared, so the next navigation click rebuilds
    ''' the recordset. The unlock branch runs only while Ref1 is disabled. With aend_alt set, the
    ''' form becomes a new order: MEXNr and VArt are cleared and aend is False. Otherwise MexNrAlt
    ''' keeps the current MEXNr.
    ''' </summary>
    Private Sub Aendern_Click(sender As Object, e As EventArgs) Handles Aendern.Click
        posi = False
        If Ref1.Enabled = False Then
            Eingabe_Freigeben()
            Loeschen.Enabled = False 'Eingeb_enthaelt Aend frei
            Speichern.Enabled = True
            aend = True
            MexNrAlt = ""
            If aend_alt Then
                MEXNr.Text = ""
                VArt.SelectedIndex = -1
                aend_alt = False
                aend = False 'für neu
                aend_gen = False
            Else
                MexNrAlt = MEXNr.Text
            End If
            ' Dependent fields follow their checkboxes. For example, with ZNN unchecked, ZNNWert,
            ' ZNNArt and Label24 stay disabled.
            Zustell.Enabled = ZPersZu.Checked
            ZNNWert.Enabled = ZNN.Checked
            ZNNArt.Enabled = ZNN.Checked
            If ZNNWert.Enabled Then
                Label24.Enabled = True
            Else
                Label24.Enabled = False
            End If
            ZZVersWert.Enabled = ZZuVers.Checked
        End If
        Kopieren.Enabled = False
        VArt.Focus()
        Navi.Visible = True
    End Sub

    ''' <summary>
    ''' Keeps all displayed values but clears MEXNr and VArt and resets aend, aend_alt and aend_gen,
    ''' so the form holds an unsaved copy of the order. Unlike Aendern, it leaves posi unchanged.
    ''' </summary>
    Private Sub Kopieren_Click(sender As Object, e As EventArgs) Handles Kopieren.Click
        Eingabe_Freigeben()
        Loeschen.Enabled = False 'Eingeb_enthaelt Aend frei
        Speichern.Enabled = True
        MEXNr.Text = ""
        VArt.SelectedIndex = -1
        aend_alt = False
        aend = False 'für kopieren
        aend_gen = False
        Zustell.Enabled = ZPersZu.Checked
        ZNNWert.Enabled = ZNN.Checked
        ZNNArt.Enabled = ZNN.Checked
        If ZNNWert.Enabled Then
            Label24.Enabled = True
        Else
            Label24.Enabled = False
        End If
        ZZVersWert.Enabled = ZZuVers.Checked
        Kopieren.Enabled = False
        VArt.Focus()
        Speichern.Text = "Speichern"
        zurueck1.Enabled = True
    End Sub

    ''' <summary>
    ''' Unlocks an empty form for a new order. Eingabe_Freigeben runs before Eingabe_Leer, which
    ''' enables weight and package count again and clears the packing list. All navigation flags are
    ''' reset, so the next vor or zurück reopens the query.
    ''' </summary>
    Private Sub Neu_Click(sender As Object, e As EventArgs) Handles Neu.Click
        Eingabe_Freigeben()
        Eingabe_Leer()
        posi = False
        aend = False
        aend_alt = False
        aend_gen = False
        z_sch = False
        v_sch = False
        VArt.Focus()
        ELand.Enabled = True
        ELand.Text = "Deutschland"
        Kopieren.Enabled = False
        Navi.Visible = True
    End Sub

    ''' <summary>
    ''' Deletes the shown order after a Yes/No question. While aend_alt is set, nothing happens.
    ''' While Ref1 is enabled, only the focus and the country fields are reset.
    ''' </summary>
    Private Sub Loeschen_Click(sender As Object, e As EventArgs) Handles Loeschen.Click
        If aend_alt Then Exit Sub 'da Loeschen nicht vorgesehen!
        If Ref1.Enabled = False Then
            Dim Rueckfrage As MsgBoxResult
            Rueckfrage = MsgBox("Auftrag wirklich löschen", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If Rueckfrage = MsgBoxResult.Yes Then

                AuftTab.Delete(AffectEnum.adAffectCurrent)

                ' Delete leaves the deleted row current, so the cursor moves to the next order. If
                ' the deleted order was the last one and others remain, the nested single-line If
                ' moves to the last order instead.
                AuftTab.MoveNext() 'geht nicht über EOF
                If AuftTab.EOF Then If AuftTab.RecordCount > 0 Then AuftTab.MoveLast()
            End If
            ' This and the reset below run whether the answer was Yes or No, so answering No still
            ' clears and unlocks the form.
            If AuftTab.RecordCount > 0 Then
                auft_ind = AuftTab.Bookmark
            End If
            Eingabe_Leer()
            Eingabe_Freigeben()
        End If
        VArt.Focus()
        ELand.Enabled = True
        ELand.Text = "Deutschland"
        EPLZ.MaxLength = 5
        Kopieren.Enabled = False
    End Sub
End Class
