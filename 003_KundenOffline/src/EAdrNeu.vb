''' <summary>
''' Dialog that adds a new recipient address or, when Empfaenger.empf_sch is True, overwrites an
''' existing one in Empfaenger's EAdressen list. Form4_Load chooses the mode: a new entry gets a
''' cleared form with an editable number, while an edit locks the number box. EmpfSpei_Click checks
''' the required boxes and the postal code, then finds or creates the grid row. It copies the boxes
''' into columns 1 to 13 of Empfaenger.EAdr_Anz and saves them through the table adapter. The postal
''' code and town boxes share the suggestion grid OrteD2 through the helpers Eplz_Lost, eplz_change,
''' eort_change, eort_lost and eplzeortkey, and picking a row there fills both boxes; most other
''' handlers only highlight the focused box in yellow.
''' </summary>
Public Class EAdrNeu

    Private Sub EmpfSpei_Click(sender As System.Object, e As System.EventArgs) Handles EmpfSpei.Click
        Dim i, j As Integer
        Dim strFehler As Boolean = False
        ' Each required box goes to TestLeer together with one shared flag, and the save goes on
        ' only if the flag is still False after all six checks. EName2, EAnspr, ENr, EAdr2, ETele,
        ' EMail and ZReAn are not checked and may stay empty.
        Call TestLeer(ENummer, strFehler)
        Call TestLeer(EName, strFehler)
        Call TestLeer(EAdr, strFehler)
        Call TestLeer(ELKZ, strFehler)
        Call TestLeer(EPLZ, strFehler)
        Call TestLeer(EOrt, strFehler)
        If strFehler = True Then Exit Sub

        ' EPLZSuchen checks country, postal code and town together. Any result above zero cancels
        ' the save, while zero or less lets it go on.
        j = EPLZSuchen(ELKZ, EPLZ, EOrt)
        If j > 0 Then
            Exit Sub
        End If


        ' Looks for a row whose first column, trimmed, equals the trimmed number. In edit mode the
        ' first match becomes the row to overwrite. In add mode a match is a duplicate, so Label1
        ' is shown, focus goes back to the number and nothing is saved.
        For i = 0 To Empfaenger.EAdr_Anz.RowCount - 1
            If Trim$(Empfaenger.EAdr_Anz.Item(0, i).Value) = Trim(ENummer.Text) Then
                If Empfaenger.empf_sch Then
                    EADr_Ind = i
                    Exit For
                End If
                Label1.Visible = True
                ENummer.Focus()
                Exit Sub
            End If
        Next

        With Empfaenger
            ' Only a new entry gets a row and a number. In edit mode column 0 is kept, and
            ' EADr_Ind is the row chosen by the search above.
            If Empfaenger.empf_sch = False Then
                .EAdressenBindingSource.AddNew()
                ' AddNew places the new row last in the list and makes it current, so EndEdit
                ' below commits it. Otherwise the fields below would overwrite another address.
                EADr_Ind = .EAdressenBindingSource.Count - 1
                .EAdressenBindingSource.Position = EADr_Ind
                .EAdr_Anz.Item(0, EADr_Ind).Value = ENummer.Text
            End If

            .EAdr_Anz.Item(1, EADr_Ind).Value = EName.Text
            .EAdr_Anz.Item(2, EADr_Ind).Value = EName2.Text
            .EAdr_Anz.Item(3, EADr_Ind).Value = EAnspr.Text
            .EAdr_Anz.Item(4, EADr_Ind).Value = EAdr.Text
            .EAdr_Anz.Item(5, EADr_Ind).Value = ENr.Text
            .EAdr_Anz.Item(6, EADr_Ind).Value = EAdr2.Text
            ' Column 7 stores the code, not the country name shown in ELKZ. LaenderKz is searched
            ' for the entry whose Bezeich equals the text exactly, and if none matches, column 7
            ' is left unchanged.
            For j = 0 To StartMenu.Db_auf_off.LaenderKz.Count - 1
                If StartMenu.Db_auf_off.LaenderKz.Item(j).Bezeich = ELKZ.Text Then
                    .EAdr_Anz.Item(7, EADr_Ind).Value = StartMenu.Db_auf_off.LaenderKz.Item(j).LKZ
                    Exit For
                End If
            Next

            .EAdr_Anz.Item(8, EADr_Ind).Value = EPLZ.Text
            .EAdr_Anz.Item(9, EADr_Ind).Value = EOrt.Text
            .EAdr_Anz.Item(10, EADr_Ind).Value = ETele.Text
            .EAdr_Anz.Item(11, EADr_Ind).Value = EMail.Text
            .EAdr_Anz.Item(13, EADr_Ind).Value = ZReAn.Text
            ' Column 12 takes the check box state as a Boolean. Writing column 13 before 12 has no
            ' effect on the result, because each cell is set on its own.
            .EAdr_Anz.Item(12, EADr_Ind).Value = DeuEng.Checked

            ' EndEdit commits the pending row before Update writes the changed rows of the
            ' EAdressen table to the database. With the order swapped, the row still being edited
            ' would not be saved.
            .EAdressenBindingSource.EndEdit()
            .EAdressenTableAdapter.Update(Empfaenger.Db_auf_off.EAdressen)
            ' Mono's grid shows blank rows for rows added through the list until it is rebuilt
            .EAdressenBindingSource.ResetBindings(False)
        End With

        ' Clears the form so the next address can be typed straight away in add mode.
        Call EmpfLeer()

        ENummer.Focus()
        ' Setting DialogResult closes the dialog, so edit mode ends after one save while add mode
        ' stays open for further entries.
        If Empfaenger.empf_sch = True Then Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub EmpfAbbr_Click(sender As System.Object, e As System.EventArgs) Handles EmpfAbbr.Click
        Call EmpfLeer()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resets the form to a blank new entry: Deutschland as country, a postal code limit of 5
    ''' characters to match it, and white backgrounds. EName2, EAnspr and EAdr2 keep their
    ''' background colour.
    ''' </summary>
    Private Sub EmpfLeer()
        ENummer.Text = ""
        ENummer.BackColor = Color.White
        EName.Text = ""
        EName.BackColor = Color.White
        EName2.Text = ""
        EAnspr.Text = ""
        EAdr.Text = ""
        EAdr.BackColor = Color.White
        ENr.Text = ""
        ENr.BackColor = Color.White
        EAdr2.Text = ""
        ELKZ.Text = "Deutschland"
        ELKZ.BackColor = Color.White
        EPLZ.Text = ""
        EPLZ.BackColor = Color.White
        EPLZ.MaxLength = 5
        EOrt.Text = ""
        EOrt.BackColor = Color.White
        ETele.Text = ""
        ETele.BackColor = Color.White
        EMail.Text = ""
        EMail.BackColor = Color.White
        ZReAn.Text = ""
        ZReAn.BackColor = Color.White
        DeuEng.Checked = False
    End Sub


    Private Sub Form4_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        ' OrteD2 shows the same town list as StartMenu.OrteD. Column 0 is hidden, and columns 1
        ' and 2 hold the postal code and town that Orted2_cellContentClick copies into the boxes.
        OrteD2.DataSource = StartMenu.OrteD.DataSource
        OrteD2.Columns(0).Visible = False
        OrteD2.Columns(1).Width = 50
        OrteD2.Columns(2).Width = 140
        ' Add mode starts blank with the number editable. Edit mode leaves the boxes as they are
        ' and locks the number, because EmpfSpei_Click matches rows by it.
        If Empfaenger.empf_sch = False Then
            Call EmpfLeer()
            ENummer.Enabled = True
            ENummer.Focus()
            ENummer.BackColor = Color.Yellow
        Else
            ENummer.Enabled = False
            EName.Focus()
            EName.BackColor = Color.Yellow
        End If
    End Sub

    Private Sub ENummer_TextChanged(sender As System.Object, e As System.EventArgs) Handles ENummer.TextChanged
        ' Hides the duplicate-number warning once the number is changed.
        Label1.Visible = False
    End Sub

    Private Sub ENummer_Focus(sender As System.Object, e As System.EventArgs) Handles ENummer.GotFocus
        ENummer.BackColor = Color.Yellow
    End Sub

    Private Sub ENummer_LostFocus(sender As System.Object, e As System.EventArgs) Handles ENummer.LostFocus
        ENummer.BackColor = Color.White
    End Sub

    Private Sub EName_Focus(sender As System.Object, e As System.EventArgs) Handles EName.GotFocus
        EName.BackColor = Color.Yellow
    End Sub

    Private Sub EName_LostFocus(sender As System.Object, e As System.EventArgs) Handles EName.LostFocus
        EName.BackColor = Color.White
    End Sub

    Private Sub EName2_Focus(sender As System.Object, e As System.EventArgs) Handles EName2.GotFocus
        EName2.BackColor = Color.Yellow
    End Sub

    Private Sub EName2_LostFocus(sender As System.Object, e As System.EventArgs) Handles EName2.LostFocus
        EName2.BackColor = Color.White
    End Sub

    Private Sub EAnspr_Focus(sender As System.Object, e As System.EventArgs) Handles EAnspr.GotFocus
        EAnspr.BackColor = Color.Yellow
    End Sub

    Private Sub EAnspr_LostFocus(sender As System.Object, e As System.EventArgs) Handles EAnspr.LostFocus
        EAnspr.BackColor = Color.White
    End Sub

    Private Sub EAdr_Focus(sender As System.Object, e As System.EventArgs) Handles EAdr.GotFocus
        EAdr.BackColor = Color.Yellow
    End Sub

    Private Sub EAdr_LostFocus(sender As System.Object, e As System.EventArgs) Handles EAdr.LostFocus
        EAdr.BackColor = Color.White
    End Sub

    Private Sub ENr_Focus(sender As System.Object, e As System.EventArgs) Handles ENr.GotFocus
        ENr.BackColor = Color.Yellow
    End Sub

    Private Sub ENr_LostFocus(sender As System.Object, e As System.EventArgs) Handles ENr.LostFocus
        ENr.BackColor = Color.White
    End Sub

    Private Sub EAdr2_Focus(sender As System.Object, e As System.EventArgs) Handles EAdr2.GotFocus
        EAdr2.BackColor = Color.Yellow
    End Sub

    Private Sub EAdr2_LostFocus(sender As System.Object, e As System.EventArgs) Handles EAdr2.LostFocus
        EAdr2.BackColor = Color.White
    End Sub

    Private Sub Elkz_Focus(sender As System.Object, e As System.EventArgs) Handles ELKZ.GotFocus
        ELKZ.BackColor = Color.Yellow
    End Sub

    Private Sub Elkz_LostFocus(sender As System.Object, e As System.EventArgs) Handles ELKZ.LostFocus
        ELKZ.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Despite its name, this runs on LostFocus, not on text changes. Leaving the country box
    ''' allows up to 8 characters for a foreign postal code and 5 for Deutschland; switching to
    ''' another country and back restores the limit of 5.
    ''' </summary>
    Private Sub ELKZ_TextChanged(sender As System.Object, e As System.EventArgs) Handles ELKZ.LostFocus
        If ELKZ.Text <> "Deutschland" Then
            EPLZ.MaxLength = 8
        Else
            EPLZ.MaxLength = 5
        End If
    End Sub

    Private Sub Eplz_Focus(sender As System.Object, e As System.EventArgs) Handles EPLZ.GotFocus
        EPLZ.BackColor = Color.Yellow

        ' Each time the postal code box is entered, the form-external counter im1 is reset and the
        ' suggestion grid is hidden.
        im1 = 0
        OrteD2.Visible = False
    End Sub

    Private Sub EPLZ_Lostfocus(sender As System.Object, e As System.EventArgs) Handles EPLZ.LostFocus
        Call Eplz_Lost(EPLZ, EOrt, OrteD2)
    End Sub

    Private Sub EPLZ_TextChanged(sender As Object, e As System.EventArgs) Handles EPLZ.TextChanged
        Call eplz_change(EPLZ, ELKZ, EOrt, OrteD2, ETele)
    End Sub

    ''' <summary>
    ''' The postal code and town boxes pass their key presses to eplzeortkey with the same grid and
    ''' phone box.
    ''' </summary>
    Private Sub Eplz_Keypress(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles EPLZ.KeyDown
        Call eplzeortkey(e, OrteD2, ETele)
    End Sub

    Private Sub Eort_TextChanged(sender As System.Object, e As System.EventArgs) Handles EOrt.TextChanged
        Call eort_change(EOrt, ELKZ, OrteD2)
    End Sub

    Private Sub Eort_Keypress(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles EOrt.KeyDown
        Call eplzeortkey(e, OrteD2, ETele)
    End Sub

    Private Sub Eort_Focus(sender As System.Object, e As System.EventArgs) Handles EOrt.GotFocus
        OrteD2.Visible = False
        EOrt.BackColor = Color.Yellow
        ' im2 is reset the same way for the town box.
        im2 = 0
    End Sub

    Private Sub Eort_LostFocus(sender As System.Object, e As System.EventArgs) Handles EOrt.LostFocus
        Call eort_lost(EOrt, EPLZ, OrteD2)
    End Sub

    Private Sub Orted2_cellContentClick(sender As System.Object, e As DataGridViewCellEventArgs) Handles OrteD2.CellClick
        ' A click on the header gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then Exit Sub
        EPLZ.Text = OrteD2.Item(1, e.RowIndex).Value
        EOrt.Text = OrteD2.Item(2, e.RowIndex).Value
        ' After a pick, eort1 is cleared, the grid is hidden and focus moves past the address
        ' boxes to the phone box.
        eort1 = ""
        OrteD2.Visible = False
        ETele.Focus()
    End Sub

    Private Sub ETele_Focus(sender As System.Object, e As System.EventArgs) Handles ETele.GotFocus
        ETele.BackColor = Color.Yellow
    End Sub

    Private Sub ETele_LostFocus(sender As System.Object, e As System.EventArgs) Handles ETele.LostFocus
        ETele.BackColor = Color.White
    End Sub

    Private Sub EMail_Focus(sender As System.Object, e As System.EventArgs) Handles EMail.GotFocus
        EMail.BackColor = Color.Yellow
    End Sub

    Private Sub EMail_LostFocus(sender As System.Object, e As System.EventArgs) Handles EMail.LostFocus
        EMail.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' ZReAn is saved to column 13 of the grid row.
    ''' </summary>
    Private Sub ZReAn_Focus(sender As System.Object, e As System.EventArgs) Handles ZReAn.GotFocus
        ZReAn.BackColor = Color.Yellow
    End Sub

    Private Sub ZReAn_LostFocus(sender As System.Object, e As System.EventArgs) Handles ZReAn.LostFocus
        ZReAn.BackColor = Color.White
    End Sub
End Class
