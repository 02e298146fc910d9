' Drives focus highlighting and the enabling of optional-service inputs on the start form: each
' GotFocus handler paints its control yellow and LostFocus paints it back white or grey, while
' checkbox clicks enable or disable their dependent fields, clearing them when switched off and
' sending focus to Speichern. Focus is chained from field to field (PODArt to PODMeld, ZNNWert to
' ZNNArt, ZZVersWert to Inhalt), but only while the governing checkbox is checked. The two search
' buttons prefill the shared Form2 dialog, open it modally and pick the next focus target from its
' result. The notes panel works as an overlay that disables the surrounding containers until
' Zurueck restores them, and the KopEad overloads copy a grid cell into a text box, blanking it on
' any failure.
Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' While ZEBest is unchecked the handler does nothing, so there is neither a colour reset nor a
    ''' focus jump.
    ''' </summary>
    Private Sub PODArt_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PODArt.LostFocus
        If ZEBest.Checked = False Then
            Exit Sub
        End If

        PODArt.BackColor = Color.White
        Try
            ' For type "Email" with an empty message field, the field is prefilled from the Email
            ' column of the Absender grid at row AbsInd; any lookup exception is swallowed and
            ' leaves the field as it was.
            If PODArt.Text = "Email" And PODMeld.Text = "" Then PODMeld.Text = Absender.AAdr_Anz.Item("Email", Me.AbsInd).Value
        Catch ex As Exception
        End Try
        PODMeld.Focus()


    End Sub

    Private Sub PODMeld_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PODMeld.GotFocus
        PODMeld.BackColor = Color.Yellow
    End Sub

    Private Sub PODMeld_Lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles PODMeld.LostFocus
        PODMeld.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Unchecking clears both text and selection (SelectedIndex -1) before disabling, so no stale
    ''' delivery value survives into a save.
    ''' </summary>
    Private Sub ZPersZu_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZPersZu.Click
        If ZPersZu.Checked = True Then
            Zustell.Enabled = True
            Zustell.BackColor = Color.White
            Zustell.Focus()
        Else
            Zustell.Text = ""
            Zustell.SelectedIndex = -1
            Zustell.Enabled = False
            Zustell.BackColor = SystemColors.InactiveBorder
            Speichern.Focus()
        End If
    End Sub

  
    Private Sub Zustell_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zustell.GotFocus
        Zustell.BackColor = Color.Yellow
    End Sub

    Private Sub Zustell_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zustell.LostFocus
        Zustell.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Checking enables the value and type inputs together with Label24; unchecking clears both
    ''' inputs, greys them and moves focus to Speichern.
    ''' </summary>
    Private Sub ZNN_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZNN.Click
        If ZNN.Checked = True Then
            ZNNWert.Enabled = True
            ZNNWert.BackColor = Color.White
            ZNNArt.Enabled = True
            ZNNArt.BackColor = Color.White
            Label24.Enabled = True
            ZNNWert.Focus()
        Else
            ZNNWert.Text = ""
            ZNNArt.SelectedIndex = -1
            ZNNWert.Enabled = False
            ZNNWert.BackColor = SystemColors.InactiveBorder
            ZNNArt.Enabled = False
            ZNNArt.BackColor = SystemColors.InactiveBorder
            Label24.Enabled = False
            Speichern.Focus()
        End If
    End Sub

    Private Sub ZNNWert_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZNNWert.GotFocus
        ZNNWert.BackColor = Color.Yellow
    End Sub

    Private Sub ZNNWert_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZNNWert.LostFocus
        ' This guard keeps a disabled ZNNWert grey instead of repainting it white.
        If ZNN.Checked = False Then
            Exit Sub
        End If

        ZNNWert.BackColor = Color.White
        ZNNArt.Focus()
    End Sub

    Private Sub ZNNArt_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZNNArt.GotFocus
        ZNNArt.BackColor = Color.Yellow
    End Sub

    Private Sub ZNNArt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZNNArt.LostFocus
        If ZNN.Checked = False Then
            Exit Sub
        End If

        ZNNArt.BackColor = Color.White
    End Sub

    ''' <summary>
    ''' Although named CheckedChanged, this runs on Click. Inhalt is never cleared or disabled here,
    ''' only recoloured, and it turns light grey (210,210,210) when the option is off.
    ''' </summary>
    Private Sub ZzuVers_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZZuVers.Click
        If ZZuVers.Checked = True Then
            ZZVersWert.Enabled = True
            ZZVersWert.BackColor = Color.White
            Inhalt.BackColor = Color.White
            Label25.Enabled = True
            ZZVersWert.Focus()
        Else
            ZZVersWert.Text = ""
            ZZVersWert.Enabled = False
            ZZVersWert.BackColor = SystemColors.InactiveBorder
            Inhalt.BackColor = Color.FromArgb(210, 210, 210)
            Label25.Enabled = False
            Speichern.Focus()
        End If
    End Sub

    Private Sub ZzversWert_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZZVersWert.GotFocus
        ZZVersWert.BackColor = Color.Yellow
    End Sub

    Private Sub ZZVersWert_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZZVersWert.LostFocus
        If ZZuVers.Checked = False Then
            Exit Sub
        Else
            ' ZahlConv processes the entered value before focus moves on to Inhalt, and this is
            ' skipped entirely while ZZuVers is unchecked.
            ZahlConv(ZZVersWert)
            ZZVersWert.BackColor = Color.White
            Inhalt.Focus()
        End If

    End Sub

   

    Private Sub Inhalt_Focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Inhalt.GotFocus
        Inhalt.BackColor = Color.Yellow
    End Sub

    Private Sub Inhalt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Inhalt.LostFocus
        ' The restored colour follows ZZuVers, which matches the colours the click handler sets,
        ' so leaving Inhalt keeps the inactive look.
        If ZZuVers.Checked = True Then
            Inhalt.BackColor = Color.White
        Else
            Inhalt.BackColor = Color.FromArgb(210, 210, 210)
        End If
    End Sub

    ''' <summary>
    ''' Disabling every group, the tab control and Navi leaves only the ZNotizen panel usable until
    ''' Zurueck reverses it.
    ''' </summary>
    Private Sub ZuInfo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ZuInfo.Click
        ZNotizen.Visible = True
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox3.Enabled = False
        GroupBox4.Enabled = False
        TabControl1.Enabled = False
        Navi.Enabled = False
        NotKur.Focus()
    End Sub

    Private Sub Zurueck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Zurueck.Click
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        GroupBox3.Enabled = True
        GroupBox4.Enabled = True
        Navi.Enabled = True
        TabControl1.Enabled = True
        ZNotizen.Visible = False
    End Sub

    Private Sub NotKur_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotKur.GotFocus
        NotKur.BackColor = Color.Yellow
    End Sub

    Private Sub NotKur_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotKur.LostFocus
        NotKur.BackColor = Color.White
    End Sub

    Private Sub NotEmpf_focus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotEmpf.GotFocus
        NotEmpf.BackColor = Color.Yellow
    End Sub

    Private Sub NotEmpf_lostfocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotEmpf.LostFocus
        NotEmpf.BackColor = Color.White
    End Sub

    Private Sub EASuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EASuche.Click
        Form2.SText.Text = ""
        Form2.SFeld.SelectedIndex = 0

        ' ENr wins with SFeld 0, and otherwise the name is used with SFeld 1. For example, empty
        ' ENr and EName "Meier" give SText "Meier" with SFeld 1, and if both are empty the search
        ' opens blank with SFeld 0.
        If ENr.Text <> "" Then
            Form2.SText.Text = ENr.Text
        ElseIf EName.Text <> "" Then
            Form2.SText.Text = EName.Text
            Form2.SFeld.SelectedIndex = 1
        End If

        ' FormPos runs before DifX and DifY are read. The dialog then sits at the form's X minus
        ' DifX and 306 pixels below its Y minus DifY.
        FormPos()
        Form2.SetDesktopLocation(Location.X - DifX, Location.Y + 306 - DifY)

        result = Form2.ShowDialog()

        ' Cancel returns to ENr; otherwise focus goes to ZTermin when it is editable, or to
        ' Speichern when it is not.
        If result = Windows.Forms.DialogResult.Cancel Then
            ENr.Focus()
        ElseIf ZTermin.ReadOnly = False Then
            ZTermin.Focus()
        Else
            Speichern.Focus()
        End If

    End Sub

    ''' <summary>
    ''' This follows the same prefill, position and modal pattern for the sender fields, with AbID
    ''' preferred over AbName, and a non-cancel result moves focus to AbDatum.
    ''' </summary>
    Private Sub AbASuche_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AbASuche.Click
        Form2.SText.Text = ""
        Form2.SFeld.SelectedIndex = 0
      
        If AbID.Text <> "" Then
            Form2.SText.Text = AbID.Text
        ElseIf AbName.Text <> "" Then
            Form2.SText.Text = AbName.Text
            Form2.SFeld.SelectedIndex = 1
        End If

        FormPos()
        Form2.SetDesktopLocation(Location.X - DifX, Location.Y + 306 - DifY)

        result = Form2.ShowDialog()

        If result = Windows.Forms.DialogResult.Cancel Then
            AbID.Focus()
        Else
            AbDatum.Focus()
        End If
    End Sub

    

    ''' <summary>
    ''' This copies the cell at column namefld and row i of Form2.Auflist; any exception during the
    ''' lookup, such as an unknown column or a row out of range, leaves the box empty instead of
    ''' propagating.
    ''' </summary>
    Private Sub KopEad(ByVal namefld As String, ByVal i As Int32, ByVal namein As TextBox)
        Try
            namein.Text = Form2.Auflist.Item(namefld, i).Value
        Catch ex As Exception
            namein.Text = ""
        End Try


    End Sub

    ''' <summary>
    ''' Despite the matching signature shape, this MaskedTextBox overload reads from
    ''' Empfaenger.EAdr_Anz rather than Form2.Auflist.
    ''' </summary>
    Private Sub KopEad(ByVal namefld As String, ByVal i As Int32, ByVal namein As MaskedTextBox)
        Try
            namein.Text = Empfaenger.EAdr_Anz.Item(namefld, i).Value
        Catch ex As Exception
            namein.Text = ""
        End Try
    End Sub

End Class
