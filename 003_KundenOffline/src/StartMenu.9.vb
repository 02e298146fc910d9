' Event handlers on the StartMenu form for the recipient address (E-prefixed controls) and the
' pickup address (Ab-prefixed), plus the pickup date and time window, the delivery appointment,
' the references and the POD options. Typing a number into ENr or AbID scans the shared recordset
' EAdTab from its first row and fills the matching address fields through InLeer2, turning stored
' LKZ codes into country names via LaenderKz. Most fields turn yellow on focus and go back to
' white or grey (210,210,210) when they lose it. Date and time fields are reformatted when left,
' and bad input is cleared or replaced by defaults. Postcode and city handling is passed to shared
' helpers, and both sections share the one suggestion grid OrteD, whose clicked row goes to
' whichever section's tab is selected.
Imports System.IO.Ports
Imports VB = Microsoft.VisualBasic

Imports ADODB
Imports System.Data.OleDb

Imports sftp
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Net.Mail
Imports Kunden_Offline.Db_auf_off

Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form


#Region "Empfänger"


    ''' <summary>
    ''' Runs on every keystroke, so the search repeats as the number grows. The first record whose
    ''' Nr, trimmed and upper-cased, equals the trimmed, upper-cased input fills the recipient
    ''' fields, and the loop stops there; for example "k12 " matches a stored " K12". If no record
    ''' matches, the fields keep their old contents and EAdTab is left at EOF.
    ''' </summary>
    Private Sub ENummer_TextChanged(sender As Object, e As EventArgs) Handles ENr.TextChanged

        ' A one-character entry means a new number is being typed, so empf_sch2 is cleared at that
        ' point.
        If ENr.Text.Length = 1 Then
            empf_sch2 = False
        End If
        ' BOF and EOF both being true means the recordset is empty, and MoveFirst raises an error
        ' on an empty ADODB recordset. In that case the loop below also ends at once.
        If Not (EAdTab.BOF And EAdTab.EOF) Then EAdTab.MoveFirst()
        Do Until EAdTab.EOF = True
            If Trim(EAdTab.Fields("Nr").Value).ToUpper = Trim(ENr.Text).ToUpper Then
                InLeer2("Name1", EName)
                InLeer2("Name2", EName2)
                InLeer2("Ansprech", EAnspr)
                InLeer2("Strasse", EAdr)
                InLeer2("Hnr", EHnr)
                InLeer2("Adresse2", EAdr2)

                ' A null LKZ counts as Germany. Otherwise the first LaenderKz entry with the same
                ' code supplies the country name. If no entry matches, ELand keeps whatever text
                ' it already had.
                If EAdTab.Fields("LKZ").Value Is System.DBNull.Value Then
                    ELand.Text = "Deutschland"
                Else
                    For i1 = 0 To LaenderKz.Count - 1
                        If LaenderKz(i1).LKZ = EAdTab.Fields("LKZ").Value Then
                            ELand.Text = LaenderKz(i1).Bezeich
                            Exit For
                        End If
                    Next
                End If

                InLeer2("PLZ", EPLZ)
                InLeer2("Ort", EOrt)
                InLeer2("Telefon", ETele)
                InLeer2("EMail", EMail)
                InLeer2("DeuEng", DeuEng)
                InLeer2("RechAn", ZReAn)
                Exit Do
            End If
            EAdTab.MoveNext()
        Loop

    End Sub
#End Region



#Region "Abholer"

    ''' <summary>
    ''' The pickup number box is highlighted while it is being edited.
    ''' </summary>
    Private Sub AbNummer_focus(sender As Object, e As EventArgs) Handles AbID.GotFocus
        AbID.BackColor = Drawing.Color.Yellow
    End Sub

    ''' <summary>
    ''' When the box can't be tabbed to, it rests in grey to look read-only; otherwise it goes back
    ''' to white.
    ''' </summary>
    Private Sub AbNummer_lostfocus(sender As Object, e As EventArgs) Handles AbID.LostFocus
        If AbID.TabStop = True Then
            AbID.BackColor = Drawing.Color.White
        Else
            AbID.BackColor = Drawing.Color.FromArgb(210, 210, 210)
        End If
    End Sub

    ''' <summary>
    ''' überträgt die Nummer zum Abholer
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AbNummer_TextChanged(sender As Object, e As EventArgs) Handles AbID.TextChanged

        ' Follows the same lookup as the recipient number but clears abh_sch2 and fills the pickup
        ' fields. E-mail, language and invoice fields are left out here.
        If AbID.Text.Length = 1 Then
            abh_sch2 = False
        End If
        If Not (EAdTab.BOF And EAdTab.EOF) Then EAdTab.MoveFirst()
        Do Until EAdTab.EOF = True
            ' The match is trimmed and case-insensitive, exactly as in the recipient lookup.
            If Trim(EAdTab.Fields("Nr").Value).ToUpper = Trim(AbID.Text).ToUpper Then
                InLeer2("Name1", AbName)
                InLeer2("Name2", AbName2)
                InLeer2("Ansprech", AbAnspr)
                InLeer2("Strasse", AbAdr)
                InLeer2("Hnr", AbHNr)
                InLeer2("Adresse2", AbAdr2)

                If EAdTab.Fields("LKZ").Value Is System.DBNull.Value Then
                    AbLand.Text = "Deutschland"
                Else
                    For i1 = 0 To LaenderKz.Count - 1
                        With LaenderKz(i1)
                            If .LKZ = EAdTab.Fields("LKZ").Value Then
                                AbLand.Text = .Bezeich
                                Exit For
                            End If
                        End With
                    Next
                End If

                InLeer2("PLZ", AbPLZ)
                InLeer2("Ort", AbOrt)
                InLeer2("Telefon", AbTele)
                ' Because this runs on each keystroke, focus moves to the pickup date as soon as
                ' the text typed so far equals any stored Nr. For example, with a record "1" on
                ' file, typing "12" jumps after the "1".
                AbDatum.Focus()
                Exit Do
            End If
            EAdTab.MoveNext()

        Loop

    End Sub

#End Region

#Region "Empfänger Focus/Lostfocus"

    ''' <summary>
    ''' Focus highlighting follows one pattern throughout: yellow on GotFocus, then white or grey on
    ''' LostFocus. The resting colour differs from field to field, so match it when adding a
    ''' control.
    ''' </summary>
    Private Sub EName_Focus(sender As Object, e As EventArgs) Handles EName.GotFocus
        EName.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub AbName_Focus(sender As Object, e As EventArgs) Handles AbName.GotFocus
        AbName.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub EName_LostFocus(sender As Object, e As EventArgs) Handles EName.LostFocus
        EName.BackColor = Drawing.Color.White
    End Sub

    Private Sub AbName_LostFocus(sender As Object, e As EventArgs) Handles AbName.LostFocus
        AbName.BackColor = Drawing.Color.White
    End Sub


    Private Sub EName2_Focus(sender As Object, e As EventArgs) Handles EName2.GotFocus
        EName2.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub AbName2_Focus(sender As Object, e As EventArgs) Handles AbName2.GotFocus
        AbName2.BackColor = Drawing.Color.Yellow
    End Sub

    ''' <summary>
    ''' The second name line rests in grey, unlike the first name line, which rests in white.
    ''' </summary>
    Private Sub EName2_LostFocus(sender As Object, e As EventArgs) Handles EName2.LostFocus
        EName2.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub
    Private Sub AbName2_LostFocus(sender As Object, e As EventArgs) Handles AbName2.LostFocus
        AbName2.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub


    Private Sub EAnspr_Focus(sender As Object, e As EventArgs) Handles EAnspr.GotFocus
        EAnspr.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub AbAnspr_Focus(sender As Object, e As EventArgs) Handles AbAnspr.GotFocus
        AbAnspr.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub EAnspr_LostFocus(sender As Object, e As EventArgs) Handles EAnspr.LostFocus
        EAnspr.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub

    Private Sub AbAnspr_LostFocus(sender As Object, e As EventArgs) Handles AbAnspr.LostFocus
        AbAnspr.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub


    Private Sub EAdr_Focus(sender As Object, e As EventArgs) Handles EAdr.GotFocus
        EAdr.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub AbAdr_Focus(sender As Object, e As EventArgs) Handles AbAdr.GotFocus
        AbAdr.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub Eadr_LostFocus(sender As Object, e As EventArgs) Handles EAdr.LostFocus
        EAdr.BackColor = Drawing.Color.White
    End Sub
    Private Sub Abadr_LostFocus(sender As Object, e As EventArgs) Handles AbAdr.LostFocus
        AbAdr.BackColor = Drawing.Color.White
    End Sub


    Private Sub EHnr_Focus(sender As Object, e As EventArgs) Handles EHnr.GotFocus
        EHnr.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub AbHnr_Focus(sender As Object, e As EventArgs) Handles AbHNr.GotFocus
        AbHNr.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub EHnr_LostFocus(sender As Object, e As EventArgs) Handles EHnr.LostFocus
        EHnr.BackColor = Drawing.Color.White
    End Sub
    Private Sub AbHnr_LostFocus(sender As Object, e As EventArgs) Handles AbHNr.LostFocus
        AbHNr.BackColor = Drawing.Color.White
    End Sub

    Private Sub Eadr2_Focus(sender As Object, e As EventArgs) Handles EAdr2.GotFocus
        EAdr2.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub AbAdr2_Focus(sender As Object, e As EventArgs) Handles AbAdr2.GotFocus
        AbAdr2.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub Eadr2_LostFocus(sender As Object, e As EventArgs) Handles EAdr2.LostFocus
        EAdr2.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub
    Private Sub AnAdr2_LostFocus(sender As Object, e As EventArgs) Handles AbAdr2.LostFocus
        AbAdr2.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub


    Private Sub Eland_Focus(sender As Object, e As EventArgs) Handles ELand.GotFocus
        ELand.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub Abland_Focus(sender As Object, e As EventArgs) Handles AbLand.GotFocus
        AbLand.BackColor = Drawing.Color.Yellow
    End Sub

    ''' <summary>
    ''' The postcode length follows the country text. Exactly "Deutschland" allows 5 characters and
    ''' any other text allows 8, so a typed variant of the German name also gets 8.
    ''' </summary>
    Private Sub Eland_LostFocus(sender As Object, e As EventArgs) Handles ELand.LostFocus
        ELand.BackColor = Drawing.Color.White
        If ELand.Text <> "Deutschland" Then
            EPLZ.MaxLength = 8
        Else
            EPLZ.MaxLength = 5
        End If
    End Sub
    ''' <summary>
    ''' This is the same postcode-length rule as for the recipient, applied to the pickup postcode.
    ''' </summary>
    Private Sub Abland_LostFocus(sender As Object, e As EventArgs) Handles AbLand.LostFocus
        AbLand.BackColor = Drawing.Color.White
        If AbLand.Text <> "Deutschland" Then
            AbPLZ.MaxLength = 8
        Else
            AbPLZ.MaxLength = 5
        End If
    End Sub


    ''' <summary>
    ''' Finds the LaenderKz entry whose name equals the selected text and copies its code into ELKZ.
    ''' Only the first match is used. If no name matches, nothing else changes.
    ''' </summary>
    Private Sub ELand_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ELand.SelectedIndexChanged
        ELand.BackColor = Drawing.Color.White
        For y = 0 To LaenderKz.Count - 1
            If LaenderKz(y).Bezeich = ELand.Text Then
                ELKZ.Text = LaenderKz(y).LKZ
                ' Outside Germany the phone and contact fields are shown white and the
                ' invoice-recipient option is disabled. Customs is enabled first, and the EU check
                ' below then decides its final state.
                If ELKZ.Text <> "D" Then
                    ETele.BackColor = Drawing.Color.White
                    EAnspr.BackColor = Drawing.Color.White
                    ZReAn.Enabled = False
                    Label23.Enabled = False
                    LZoll.Enabled = True
                    Zoll.Enabled = True
                    ' Non-EU countries keep customs enabled and default its party to "Empfänger"
                    ' only when it is empty. EU countries disable customs and clear both the typed
                    ' text and the selection.
                    If LaenderKz(y).EU = False Then
                        Zoll.Enabled = True
                        LZoll.Enabled = True
                        If Zoll.Text = "" Then
                            Zoll.Text = "Empfänger"
                        End If
                    Else
                        Zoll.Enabled = False
                        Zoll.Text = ""
                        Zoll.SelectedIndex = -1
                        LZoll.Enabled = False
                    End If
                Else
                    ' For Germany customs is always disabled and cleared. ZReAn is only ever
                    ' enabled here and is never disabled, so it keeps its state unless the flag
                    ' below is true.
                    ETele.BackColor = System.Drawing.Color.FromArgb(210, 210, 210)
                    EAnspr.BackColor = Drawing.Color.FromArgb(210, 210, 210)
                    LZoll.Enabled = False
                    Zoll.Enabled = False

                    Zoll.Text = ""
                    Zoll.SelectedIndex = -1

                    ' Any error reading ZRechAn from VersTab is swallowed, for example when there
                    ' is no current record. ZReAn and Label23 then stay as they were.
                    Try
                        If VersTab.Fields("ZRechAn").Value = True Then
                            ZReAn.Enabled = True
                            Label23.Enabled = True
                        End If
                    Catch ex As Exception

                    End Try

                End If
                Exit For
            End If
        Next
    End Sub
    ''' <summary>
    ''' This is the pickup version of the country lookup. It sets AbLKZ, mirrors it into ALand and
    ''' only recolours phone and contact. No customs or invoice logic applies to the pickup address.
    ''' </summary>
    Private Sub AbLand_SelectedIndexChanged(sender As Object, e As EventArgs) Handles AbLand.SelectedIndexChanged
        AbLand.BackColor = Drawing.Color.White
        For y = 0 To LaenderKz.Count - 1
            With LaenderKz(y)
                If .Bezeich = AbLand.Text Then
                    AbLKZ.Text = .LKZ
                    ALand.Text = AbLKZ.Text
                    If AbLKZ.Text <> "D" Then
                        AbTele.BackColor = Drawing.Color.White
                        AbAnspr.BackColor = Drawing.Color.White
                    Else
                        AbTele.BackColor = Drawing.Color.FromArgb(210, 210, 210)
                        AbAnspr.BackColor = Drawing.Color.FromArgb(210, 210, 210)
                    End If
                    Exit For
                End If
            End With
        Next
    End Sub

#End Region

#Region "PLZ/Ort"

    ''' <summary>
    ''' Entering a postcode hides the shared suggestion grid and resets im1 to 0 before the helpers
    ''' use them again.
    ''' </summary>
    Private Sub Eplz_Focus(sender As Object, e As EventArgs) Handles EPLZ.GotFocus
        EPLZ.BackColor = Drawing.Color.Yellow
        im1 = 0
        OrteD.Visible = False
    End Sub
    Private Sub Abplz_Focus(sender As Object, e As EventArgs) Handles AbPLZ.GotFocus
        AbPLZ.BackColor = Drawing.Color.Yellow
        im1 = 0
        OrteD.Visible = False
    End Sub

    ''' <summary>
    ''' The postcode and city handlers for both sections call the same helpers with their own
    ''' controls and the shared OrteD. A change to a helper therefore affects both sections.
    ''' </summary>
    Private Sub EPLZ_Lostfocus(sender As Object, e As EventArgs) Handles EPLZ.LostFocus
        Eplz_Lost(EPLZ, EOrt, OrteD)
    End Sub
    Private Sub AbPLZ_Lostfocus(sender As Object, e As EventArgs) Handles AbPLZ.LostFocus
        Eplz_Lost(AbPLZ, AbOrt, OrteD)
    End Sub

    Private Sub EPLZ_TextChanged(sender As Object, e As EventArgs) Handles EPLZ.TextChanged
        eplz_change(EPLZ, ELand, EOrt, OrteD, ETele)
    End Sub
    Private Sub AbPLZ_TextChanged(sender As Object, e As EventArgs) Handles AbPLZ.TextChanged
        eplz_change(AbPLZ, AbLand, AbOrt, OrteD, AbTele)
        ' APlz mirrors the pickup postcode after the helper has run.
        APlz.Text = AbPLZ.Text
    End Sub

    ''' <summary>
    ''' Handles KeyDown despite its name, and passes the section's phone box along with the key
    ''' event.
    ''' </summary>
    Private Sub Eplz_Keypress(sender As Object, e As KeyEventArgs) Handles EPLZ.KeyDown
        eplzeortkey(e, OrteD, ETele)

    End Sub

    Private Sub Abplz_Keypress(sender As Object, e As KeyEventArgs) Handles AbPLZ.KeyDown
        eplzeortkey(e, OrteD, AbTele)

    End Sub

#End Region

#Region "Ort"
    Private Sub Eort_TextChanged(sender As Object, e As EventArgs) Handles EOrt.TextChanged
        eort_change(EOrt, ELand, OrteD)
    End Sub
    Private Sub Abort_TextChanged(sender As Object, e As EventArgs) Handles AbOrt.TextChanged
        eort_change(AbOrt, AbLand, OrteD)
    End Sub

    Private Sub Eort_Keypress(sender As Object, e As KeyEventArgs) Handles EOrt.KeyDown
        eplzeortkey(e, OrteD, ETele)
    End Sub

    Private Sub Abort_Keypress(sender As Object, e As KeyEventArgs) Handles AbOrt.KeyDown
        eplzeortkey(e, OrteD, AbTele)
    End Sub

    ''' <summary>
    ''' Entering a city hides the grid and resets im2, the counterpart of im1 for the postcode
    ''' fields.
    ''' </summary>
    Private Sub Eort_Focus(sender As Object, e As EventArgs) Handles EOrt.GotFocus
        OrteD.Visible = False
        EOrt.BackColor = Drawing.Color.Yellow
        im2 = 0
    End Sub
    Private Sub Abort_Focus(sender As Object, e As EventArgs) Handles AbOrt.GotFocus
        OrteD.Visible = False
        AbOrt.BackColor = Drawing.Color.Yellow
        im2 = 0
    End Sub

    Private Sub Eort_LostFocus(sender As Object, e As EventArgs) Handles EOrt.LostFocus
        eort_lost(EOrt, EPLZ, OrteD)
    End Sub
    Private Sub Abort_LostFocus(sender As Object, e As EventArgs) Handles AbOrt.LostFocus
        eort_lost(AbOrt, AbPLZ, OrteD)
    End Sub

    ''' <summary>
    ''' The grid is shared, so the selected tab decides the target: "TabPage1" gets the recipient
    ''' and any other tab gets the pickup. Column 1 holds the postcode and column 2 the city.
    ''' Setting these Text properties fires the postcode and city TextChanged handlers again.
    ''' </summary>
    Private Sub OrteD_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles OrteD.CellClick
        If TabControl1.SelectedTab.Name = "TabPage1" Then
            EPLZ.Text = OrteD.Item(1, OrteD.CurrentRow.Index).Value
            EOrt.Text = OrteD.Item(2, OrteD.CurrentRow.Index).Value
            ETele.Focus()
        Else
            AbPLZ.Text = OrteD.Item(1, OrteD.CurrentRow.Index).Value
            AbOrt.Text = OrteD.Item(2, OrteD.CurrentRow.Index).Value
            AbTele.Focus()
        End If
        ' eort1 is cleared and the grid hidden after a choice, so the next city input starts
        ' fresh.
        eort1 = ""
        OrteD.Visible = False

    End Sub
#End Region

#Region "Telefon/Mail"
    ''' <summary>
    ''' Phone and e-mail fields rest in grey after editing.
    ''' </summary>
    Private Sub Etele_Focus(sender As Object, e As EventArgs) Handles ETele.GotFocus
        ETele.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub Abtele_Focus(sender As Object, e As EventArgs) Handles AbTele.GotFocus
        AbTele.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub Etele_LostFocus(sender As Object, e As EventArgs) Handles ETele.LostFocus
        ETele.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub
    Private Sub Abtele_LostFocus(sender As Object, e As EventArgs) Handles AbTele.LostFocus
        AbTele.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub

    Private Sub EMail_Focus(sender As Object, e As EventArgs) Handles EMail.GotFocus
        EMail.BackColor = Drawing.Color.Yellow
    End Sub

    Private Sub EMail_LostFocus(sender As Object, e As EventArgs) Handles EMail.LostFocus
        EMail.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub
#End Region


#Region "AbholdatumVonBis"

    ''' <summary>
    ''' When the field is tabbable, all of its text is selected, so typing replaces the old date
    ''' rather than adding to it.
    ''' </summary>
    Private Sub AbDatum_Focus(sender As Object, e As EventArgs) Handles AbDatum.GotFocus
        AbDatum.BackColor = Drawing.Color.Yellow
        If AbDatum.TabStop = True Then
            AbDatum.BackColor = Drawing.Color.Yellow
            AbDatum.Select(0, AbDatum.Text.Length)
        End If
    End Sub
    ''' <summary>
    ''' Leaving the field converts its text to Date using the current culture and writes it back as
    ''' dd.MM.yyyy. Text that can't be converted, including an empty field, is cleared and focus is
    ''' sent back, so the user can't leave without a valid date.
    ''' </summary>
    Private Sub AbDatum_LostFocus(sender As Object, e As EventArgs) Handles AbDatum.LostFocus

        AbDatum.BackColor = Drawing.Color.White
        If AbDatum.TabStop = True Then
            AbDatum.BackColor = Drawing.Color.White
        Else
            AbDatum.BackColor = Drawing.SystemColors.ActiveBorder
        End If
        Try
            Dim d1 As Date
            d1 = AbDatum.Text
            AbDatum.Text = Format(d1, "dd.MM.yyyy")
        Catch ex As Exception
            AbDatum.Text = ""
            AbDatum.Focus()
        End Try

    End Sub


    Private Sub AbVon_Focus(sender As Object, e As EventArgs) Handles AbVon.GotFocus
        AbVon.BackColor = Drawing.Color.Yellow
        If AbVon.TabStop = True Then
            AbVon.BackColor = Drawing.Color.Yellow
            AbVon.Select(0, AbVon.Text.Length)
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the pickup date but keeps only the time as HH:mm. For example "8:30"
    ''' becomes "08:30". Invalid or empty text is cleared and focus returns.
    ''' </summary>
    Private Sub AbVon_LostFocus(sender As Object, e As EventArgs) Handles AbVon.LostFocus
        AbVon.BackColor = Drawing.Color.White
        If AbVon.TabStop = True Then
            AbVon.BackColor = Drawing.Color.White
        Else
            AbVon.BackColor = Drawing.SystemColors.ActiveBorder
        End If
        Try
            Dim d1 As Date
            d1 = AbVon.Text
            AbVon.Text = Format(d1, "HH:mm")
        Catch ex As Exception
            AbVon.Text = ""
            AbVon.Focus()
        End Try

    End Sub

    Private Sub AbBis_Focus(sender As Object, e As EventArgs) Handles AbBis.GotFocus
        AbBis.BackColor = Drawing.Color.Yellow
        If AbBis.TabStop = True Then
            AbBis.BackColor = Drawing.Color.Yellow
            AbBis.Select(0, AbBis.Text.Length)
        End If
    End Sub
    ''' <summary>
    ''' The end of the pickup window follows the same rules as its start.
    ''' </summary>
    Private Sub AbBis_LostFocus(sender As Object, e As EventArgs) Handles AbBis.LostFocus
        AbBis.BackColor = Drawing.Color.White
        If AbBis.TabStop = True Then
            AbBis.BackColor = Drawing.Color.White
        Else
            AbBis.BackColor = Drawing.SystemColors.ActiveBorder
        End If
        Try
            Dim d1 As Date
            d1 = AbBis.Text
            AbBis.Text = Format(d1, "HH:mm")
        Catch ex As Exception
            AbBis.Text = ""
            AbBis.Focus()
        End Try

    End Sub
#End Region

#Region "Referenz"

    ''' <summary>
    ''' Reference fields rest in grey after editing.
    ''' </summary>
    Private Sub Ref1_Focus(sender As Object, e As EventArgs) Handles Ref1.GotFocus
        Ref1.BackColor = Drawing.Color.Yellow
    End Sub
    Private Sub Ref1_LostFocus(sender As Object, e As EventArgs) Handles Ref1.LostFocus
        Ref1.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub

    Private Sub Ref2_Focus(sender As Object, e As EventArgs) Handles Ref2.GotFocus
        Ref2.BackColor = Drawing.Color.Yellow
    End Sub
    Private Sub Ref2_LostFocus(sender As Object, e As EventArgs) Handles Ref2.LostFocus
        Ref2.BackColor = Drawing.Color.FromArgb(210, 210, 210)
    End Sub

#End Region

#Region "Terminzustellung"
    Private Sub ZTermin_focus(sender As Object, e As EventArgs) Handles ZTermin.GotFocus
        If ZTermin.TabStop = True Then
            ZTermin.BackColor = Drawing.Color.Yellow
            ZTermin.Select(0, ZTermin.Text.Length)
        End If

    End Sub

    ''' <summary>
    ''' The text is parsed as a date. When it is today or earlier and VersTab's TerminKz flag is
    ''' true, it becomes the next working day instead. For example, on a Friday tomorrow is Saturday
    ''' (Weekday 7), so the date becomes today+3, a Monday. If tomorrow is Sunday (Weekday 1), it
    ''' becomes today+2. Future weekend dates are kept but shown in tomato red. On any failure the
    ''' field is only cleared, with no refocus.
    ''' </summary>
    Private Sub ZTermin_Los(sender As Object, e As EventArgs) Handles ZTermin.LostFocus
        Dim d1 As Date
        If ZTermin.TabStop = True Then
            ZTermin.BackColor = Drawing.Color.White
        Else
            ZTermin.BackColor = Drawing.SystemColors.ActiveBorder
        End If
        Try
            d1 = ZTermin.Text
            ' AndAlso means TerminKz is read only for dates that aren't in the future.
            If d1 <= Date.Today AndAlso VersTab.Fields("TerminKz").Value = True Then
                d1 = DateAdd(DateInterval.Day, 1, Date.Today)
                If Weekday(d1) = 1 Then
                    d1 = DateAdd(DateInterval.Day, 2, Date.Today)
                ElseIf Weekday(d1) = 7 Then
                    d1 = DateAdd(DateInterval.Day, 3, Date.Today)
                End If
            End If

            ZTermin.Text = Format(d1, "dd.MM.yyyy")
            WoTa.Text = wt(Weekday(d1))

            If Weekday(d1) = 1 Or Weekday(d1) = 7 Then
                WoTa.ForeColor = Color.Tomato
            Else
                WoTa.ForeColor = Color.Black
            End If

        Catch ex As Exception
            ZTermin.Text = ""
        End Try
    End Sub

    Private Sub ZVon_focus(sender As Object, e As EventArgs) Handles ZVon.GotFocus
        If ZVon.TabStop = True Then
            ZVon.BackColor = Drawing.Color.Yellow
            ZVon.Select(0, ZVon.Text.Length)
        End If
    End Sub

    Private Sub ZVon_lostfocus(sender As Object, e As EventArgs) Handles ZVon.LostFocus

        If ZVon.TabStop = True Then
            ZVon.BackColor = Drawing.Color.White
        Else
            ZVon.BackColor = Drawing.SystemColors.ActiveBorder
        End If
        ' Refocusing on empty doesn't stop the code below. An empty text becomes "000", whose
        ' 5-character Substring throws, so the catch fills in the default.
        If ZVon.Text = "" Then
            ZVon.Focus()
        End If
        Try
            Dim d1 As Date
            ' Pads a single-digit hour and appends zeros before cutting to 5 characters. "8:3"
            ' gives "08:3000" and then "08:30"; "8:30" gives "08:30". Input such as "14" gives
            ' "14000", which is not a time and falls to the catch.
            d1 = (If(ZVon.Text.IndexOf(":") = 1, "0", "") & ZVon.Text & "000").Substring(0, 5)
            ZVon.Text = Format(d1, "HH:mm")
        Catch ex As Exception
            ' Falls back to the shipping type's "von" time when VArt has text, and to "08:00"
            ' otherwise.
            If VArt.Text <> "" Then
                ZVon.Text = Format(VersTab.Fields("von").Value, "HH:mm")
            Else
                ZVon.Text = "08:00"
            End If
        End Try

    End Sub

    Private Sub ZBis_focus(sender As Object, e As EventArgs) Handles ZBis.GotFocus
        If ZBis.TabStop = True Then
            ZBis.BackColor = Drawing.Color.Yellow
            ZBis.Select(0, ZBis.Text.Length)
        End If

    End Sub
    ''' <summary>
    ''' The end time uses the same normalisation as ZVon with "20:00" as the last fallback. When
    ''' VersTab's PU flag is true, an entry after the shipping type's "bis" time is capped to that
    ''' limit and focus returns.
    ''' </summary>
    Private Sub Zbis_lostfocus(sender As Object, e As EventArgs) Handles ZBis.LostFocus

        If ZBis.TabStop = True Then
            ZBis.BackColor = Drawing.Color.White
        Else
            ZBis.BackColor = Drawing.SystemColors.ActiveBorder
        End If
        If ZBis.Text = "" Then
            ZBis.Focus()
        End If
        Try
            Dim d1 As Date
            d1 = (If(ZBis.Text.IndexOf(":") = 1, "0", "") & ZBis.Text & "000").Substring(0, 5)
            If VersTab.Fields("PU").Value = True Then
                ' This compares the raw entered text with the formatted limit as strings, before
                ' normalisation. For example "19:30" against a limit of "18:00" is reset to
                ' "18:00".
                If ZBis.Text > Format(VersTab.Fields("bis").Value, "HH:mm") Then
                    ZBis.Text = Format(VersTab.Fields("bis").Value, "HH:mm")
                    ZBis.Focus()
                    Exit Sub
                End If
            End If
            ZBis.Text = Format(d1, "HH:mm")
        Catch ex As Exception
            If VArt.Text <> "" Then
                ZBis.Text = Format(VersTab.Fields("bis").Value, "HH:mm")
            Else
                ZBis.Text = "20:00"
            End If
        End Try
    End Sub
#End Region

#Region "POD"
    ''' <summary>
    ''' Click runs after the checkbox has toggled, so Checked is the new state. Unchecking clears
    ''' and disables the POD type and message and moves on to Speichern. Checking enables both in
    ''' white and puts focus on the POD type.
    ''' </summary>
    Private Sub ZEBest_Click(sender As Object, e As EventArgs) Handles ZEBest.Click
        If ZEBest.Checked = False Then
            ' SelectedIndex -1 removes the chosen POD type, so no stale choice is kept while the
            ' option is off.
            PODArt.SelectedIndex = -1
            PODArt.BackColor = SystemColors.InactiveBorder
            PODArt.Enabled = False
            PODMeld.Text = ""
            PODMeld.BackColor = System.Drawing.SystemColors.InactiveBorder
            PODMeld.Enabled = False
            Label30.Enabled = False

            Speichern.Focus()
        Else
            PODArt.Enabled = True
            PODArt.BackColor = Color.White
            Label30.Enabled = True
            PODMeld.Enabled = True
            PODMeld.BackColor = Color.White
            PODArt.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The POD type list is highlighted while it has focus, like the other input fields.
    ''' </summary>
    Private Sub PODArt_Focus(sender As Object, e As EventArgs) Handles PODArt.GotFocus
        PODArt.BackColor = Drawing.Color.Yellow
    End Sub
#End Region

End Class
