''' <summary>
''' Dialog that adds a sender address for a customer number, or changes the one selected in
''' Absender's grid, depending on Absender.Abs_sch. Saving checks the required fields with TestLeer
''' and checks a German postcode and town with EPLZSuchen. It then writes the row through Absender's
''' binding source and table adapter, reloads the table, rebuilds the main form's sender list with
''' KorrAbs and selects an entry there. The postcode and town boxes pass their events to Module1's
''' shared look-up routines, with OrteD3 as the list. These routines share the module fields im1,
''' im2, eplz1 and eort1, which the focus handlers here reset.
''' </summary>
Public Class AAdrNeu

    Private Sub AbsSpei_Click(sender As System.Object, e As System.EventArgs) Handles AbsSpei.Click
        Dim j As Integer
        ' TestLeer only ever sets this flag, so all six fields are checked and marked red before
        ' the exit, and only the first empty one gets the focus.
        Dim strFehler As Boolean = False
        Dim zeile As DataRowView
        Call TestLeer(ANummer, strFehler)
        Call TestLeer(AName, strFehler)
        Call TestLeer(AAdr, strFehler)
        Call TestLeer(ALKZ, strFehler)
        Call TestLeer(APLZ, strFehler)
        Call TestLeer(AOrt, strFehler)
        If strFehler = True Then Exit Sub

        ' EPLZSuchen returns 0 for a valid German postcode and town or for any other country; for
        ' 1 or 2 it has already shown the message and marked the field. j is reused below as a
        ' loop index.
        j = EPLZSuchen(ALKZ, APLZ, AOrt)
        If j > 0 Then
            Exit Sub
        End If

        With Absender
            ' Several sender addresses may share one customer number (KorrAbs lists each number
            ' once), so a new address gets no duplicate check. Rows are keyed by ID.
            If .Abs_sch = False Then
                ' Only a new row gets KdNr; when editing, Load disables ANummer, so the stored
                ' number stays.
                zeile = .AAdressenBindingSource.AddNew()
                zeile("KdNr") = ANummer.Text
            Else
                zeile = .AAdr_Anz.Rows(AAdr_ind).DataBoundItem
            End If

            zeile("Name1") = AName.Text
            zeile("Name2") = AName2.Text
            zeile("Ansprech") = AAnspr.Text
            zeile("Strasse") = AAdr.Text
            zeile("HNr") = ANr.Text
            ' LKZ stores the code of the LaenderKz entry whose Bezeich equals the combo text; if
            ' no entry matches, the column is left as it is.
            For j = 0 To StartMenu.Db_auf_off.LaenderKz.Count - 1
                If StartMenu.Db_auf_off.LaenderKz.Item(j).Bezeich = ALKZ.Text Then
                    zeile("LKZ") = StartMenu.Db_auf_off.LaenderKz.Item(j).LKZ
                    Exit For
                End If
            Next
            zeile("PLZ") = APLZ.Text
            zeile("Ort") = AOrt.Text
            zeile("Telefon") = ATele.Text
            zeile("Email") = AEmail.Text

            ' Ends the pending edit so the changes are in AAdressen before the adapter writes it.
            zeile.EndEdit()
            .AAdressenTableAdapter.Update(.Db_auf_off.AAdressen)
            ' A new row gets its ID from the database, so the table is read again (as Azurueck does).
            .AAdressenTableAdapter.Fill(.Db_auf_off.AAdressen)
            .KorrAbs()
            ' KorrAbs empties the sender box of the main form. Opened from its button, the new
            ' sender (highest ID) is selected there and the dialog closes; otherwise the first one.
            If .Abs_neu Then
                StartMenu.Absend.SelectedIndex = .AAdressenBindingSource.Find("ID", .Db_auf_off.AAdressen.Compute("Max(ID)", ""))
            Else
                StartMenu.Absend.SelectedIndex = 0
            End If
        End With

        ' Clears the fields and any red marks, so a dialog left open is ready for the next
        ' address.
        Call ALeer()

        ANummer.Focus()
        ' In both of these modes setting DialogResult ends the modal dialog; in plain entry mode
        ' it stays open for further addresses.
        If Absender.Abs_sch Or Absender.Abs_neu Then
            Absender.Abs_neu = False
            Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        End If
    End Sub

    Private Sub AbsAbbr_Click(sender As System.Object, e As System.EventArgs) Handles AbsAbbr.Click
        ' Resetting Abs_neu stops a later save from selecting the newest sender.
        Call ALeer()
        Absender.Abs_neu = False
        Me.Close()
    End Sub

    Private Sub ALeer()
        ANummer.Text = ""
        AName.Text = ""
        AName2.Text = ""
        AAnspr.Text = ""
        AAdr.Text = ""
        ANr.Text = ""
        ALKZ.Text = "Deutschland"
        APLZ.Text = ""
        ' Matches ALKZ_LostFocus: 5 digits for Deutschland, the default set just above.
        APLZ.MaxLength = 5
        AOrt.Text = ""
        ATele.Text = ""
        AEmail.Text = ""
        ' Undoes the red marking from TestLeer and EPLZSuchen.
        For Each c As Control In Me.Controls
            If TypeOf c Is TextBox Or TypeOf c Is ComboBox Then c.BackColor = Color.White
        Next
    End Sub

    Private Sub AAdrNeu_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' The town list shares the start menu's data source, as in EAdrNeu.
        OrteD3.DataSource = StartMenu.OrteD.DataSource
        ' Column 0 holds the country; columns 1 and 2 are postcode and town, which the look-up
        ' routines and OrteD3_CellClick read.
        OrteD3.Columns(0).Visible = False
        OrteD3.Columns(1).Width = 50
        OrteD3.Columns(2).Width = 140
        If Absender.Abs_sch = False Then
            Call ALeer()
            ANummer.Enabled = True
            ANummer.Focus()
            ANummer.BackColor = Color.Yellow
        Else
            ' When editing, the fields are not cleared, and the customer number can't be changed.
            ANummer.Enabled = False
            AName.Focus()
            AName.BackColor = Color.Yellow
        End If
    End Sub

    ''' <summary>
    ''' APLZ and AOrt are left out because their own focus handlers also reset the look-up state.
    ''' </summary>
    Private Sub Feld_Focus(sender As System.Object, e As System.EventArgs) Handles ANummer.GotFocus, AName.GotFocus,
        AName2.GotFocus, AAnspr.GotFocus, AAdr.GotFocus, ANr.GotFocus, ALKZ.GotFocus, ATele.GotFocus, AEmail.GotFocus
        CType(sender, Control).BackColor = Color.Yellow
    End Sub

    Private Sub Feld_LostFocus(sender As System.Object, e As System.EventArgs) Handles ANummer.LostFocus, AName.LostFocus,
        AName2.LostFocus, AAnspr.LostFocus, AAdr.LostFocus, ANr.LostFocus, ALKZ.LostFocus, ATele.LostFocus, AEmail.LostFocus
        CType(sender, Control).BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Any other country allows up to 8 characters, e.g. for postcodes with letters or spaces.
    ''' </summary>
    Private Sub ALKZ_LostFocus(sender As System.Object, e As System.EventArgs) Handles ALKZ.LostFocus
        If ALKZ.Text <> "Deutschland" Then
            APLZ.MaxLength = 8
        Else
            APLZ.MaxLength = 5
        End If
    End Sub

    Private Sub Aplz_Focus(sender As System.Object, e As System.EventArgs) Handles APLZ.GotFocus
        APLZ.BackColor = Color.Yellow
        ' With im1 = 0, eplz_change looks up the start row again from su1 by the first two digits.
        im1 = 0
        OrteD3.Visible = False
    End Sub

    Private Sub APLZ_Lostfocus(sender As System.Object, e As System.EventArgs) Handles APLZ.LostFocus
        Call Eplz_Lost(APLZ, AOrt, OrteD3)
    End Sub

    Private Sub APLZ_TextChanged(sender As Object, e As System.EventArgs) Handles APLZ.TextChanged
        ' eplz_change acts only while APLZ has the focus, so text set by ALeer or OrteD3_CellClick
        ' starts no search.
        Call eplz_change(APLZ, ALKZ, AOrt, OrteD3, ATele)
    End Sub

    Private Sub Aplz_Keypress(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles APLZ.KeyDown, AOrt.KeyDown
        ' Enter moves to ATele; Up and Down move the selected row of the open list.
        Call eplzeortkey(e, OrteD3, ATele)
    End Sub

    Private Sub Aort_TextChanged(sender As System.Object, e As System.EventArgs) Handles AOrt.TextChanged
        Call eort_change(AOrt, ALKZ, OrteD3)
    End Sub

    Private Sub Aort_Focus(sender As System.Object, e As System.EventArgs) Handles AOrt.GotFocus
        OrteD3.Visible = False
        AOrt.BackColor = Color.Yellow
        im2 = 0
    End Sub

    Private Sub Aort_LostFocus(sender As System.Object, e As System.EventArgs) Handles AOrt.LostFocus
        ' Takes the pending match into both boxes unless the focus went to the list itself.
        Call eort_lost(AOrt, APLZ, OrteD3)
    End Sub

    Private Sub OrteD3_CellClick(sender As System.Object, e As DataGridViewCellEventArgs) Handles OrteD3.CellClick
        APLZ.Text = OrteD3.Item(1, OrteD3.CurrentRow.Index).Value
        AOrt.Text = OrteD3.Item(2, OrteD3.CurrentRow.Index).Value
        ' Clears the pending match so a later lost-focus event on AOrt does not overwrite the
        ' picked town.
        eort1 = ""
        OrteD3.Visible = False
        ATele.Focus()
    End Sub
End Class
