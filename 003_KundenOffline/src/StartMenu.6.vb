' Saves the shipping order entered on the form when the save button is clicked. Input is checked
' first, and problem fields are coloured red. The pickup country and the postcodes are then
' checked, the next shipment number is drawn from the counter in the current VersTab row, and the
' AuftTab record is filled from the sender, recipient and service fields. When Lpu is set, a
' matching Abholung row is also written and the order is sent; otherwise it may be printed. The
' Packstuecke rows are then replaced from Form4.PackListe. The flags aend, aend_gen, aend_alt and
' Lpu select these paths, and VersTab and AuftTab must already be open and positioned on the
' chosen shipping type and order.
Imports Base64EncoderDecoder
Imports System.Data.OleDb
Imports System.Net.Mail
Imports ADODB
Imports ADODB.DataTypeEnum
Imports System.Globalization
Imports System.Web
Partial Public Class StartMenu
    Inherits Form

    Private Sub Speichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Speichern.Click
        Dim ind As Integer, leer As Boolean = False, zahl As Integer, ZterminDat As Date, fehlertxt As String, verstmp As String
        ' With aend_alt set, nothing is validated or stored. Only a pickup order (Lpu) is sent
        ' again, and the code then falls through to the form reset at the end. Without Lpu the sub
        ' exits and the form keeps its contents.
        If aend_alt Then
            If Not Lpu Then Exit Sub
            SendenPU()
            MsgBox("Pickup-Auftrag erneut gesendet.")
        Else
            ' A disabled Ref1 box blocks saving completely.
            If Not Ref1.Enabled Then Exit Sub
            ' A dot becomes a comma, so the text is converted with a comma decimal mark. Text that
            ' is zero, negative or not numeric makes the comparison fail or throw, and the box is
            ' emptied so that the TestLeer call on it further down sees an empty field.
            Gewicht.Text = Gewicht.Text.Replace(".", ",")
            Try
                If Gewicht.Text <= 0 Then Gewicht.Text = ""
            Catch ex As Exception
                Gewicht.Text = ""
            End Try
            ' This uses the same scheme as the weight, but the box is read as an integer, so "2.5"
            ' becomes "2,5" and is converted by CInt.
            Packstueck.Text = Packstueck.Text.Replace(".", ",")
            Try
                If CInt(Packstueck.Text) <= 0 Then Packstueck.Text = ""
            Catch ex As Exception
                Packstueck.Text = ""
            End Try
            ' TestLeer receives the shared leer flag each time. The shipping type is checked by
            ' hand here so that it turns red and takes focus first.
            If VArt.Text = "" Then
                VArt.BackColor = Color.Red
                VArt.Focus()
                leer = True
            End If
            If ZEBest.Checked Then
                TestLeer(PODArt, leer)
                TestLeer(PODMeld, leer)
            End If
            If ZPersZu.Checked Then TestLeer(Zustell, leer)
            If ZNN.Checked Then
                ZahlConv(ZNNWert)
                ' After ZahlConv, the text is compared as a number. An amount above 1500 is
                ' cleared, so the TestLeer check that follows marks it.
                If ZNNWert.Text > 1500 Then
                    MsgBox("Nachnahme max. 1.500 Euro")
                    ZNNWert.Text = ""
                End If
                TestLeer(ZNNWert, leer)
                TestLeer(ZNNArt, leer)
            Else
                ' Resetting an unchecked option to "0,00" makes the later CDbl conversion store
                ' zero instead of a stale amount.
                ZNNWert.Text = "0,00"
                ZNNArt.Text = ""
            End If
            If ZZuVers.Checked Then
                ZahlConv(ZZVersWert)
                TestLeer(ZZVersWert, leer)
                TestLeer(Inhalt, leer)
            Else
                ZZVersWert.Text = "0,00"
            End If
            ' Removing the dots lets a box that holds only date separators count as empty, and it
            ' is skipped. A date that cannot be parsed, or that is today or earlier, is cleared
            ' and flagged.
            If Trim(ZTermin.Text.Replace(".", "")) <> "" Then
                Try
                    ZterminDat = CDate(ZTermin.Text)
                    If ZterminDat <= Date.Today Then
                        ZTermin.Text = ""
                        TestLeer(ZTermin, leer)
                    End If
                Catch ex As Exception
                    ZTermin.Text = ""
                    TestLeer(ZTermin, leer)
                End Try
            End If
            TestLeer(Packstueck, leer)
            TestLeer(Gewicht, leer)
            If AdrCtrl.Checked Then TestLeer(ENr, leer)
            ' The times are compared as text, character by character. For example, "08:00" <
            ' "16:30" passes, but the comparison is only meaningful when both boxes use the same
            ' fixed-width format. Focus moves to ZVon only if no earlier field has been flagged.
            If ZBis.Text < ZVon.Text Then
                If Not leer Then ZVon.Focus()
                leer = True
                ZVon.BackColor = Color.Red
                ZBis.BackColor = Color.Red
            End If
            If ZTermin.Visible Then
                If TermPl2.Checked Then TestLeer(ZTermin, leer)
            End If
            TestLeer(EName, leer)
            TestLeer(EAdr, leer)
            TestLeer(EHnr, leer)
            TestLeer(ELand, leer)
            TestLeer(EPLZ, leer)
            TestLeer(EOrt, leer)
            ' For any country code other than "D", a contact person and a phone number are also
            ' required.
            If ELKZ.Text <> "D" Then
                TestLeer(EAnspr, leer)
                TestLeer(ETele, leer)
            End If
            If ELKZ.Text = "." Or ELKZ.Text = "" Then
                ELand.BackColor = Color.Red
                leer = True
            End If
            ' For pickup orders, the whole pickup address, date and time window must be filled in,
            ' and a country must be chosen.
            If Lpu Then
                TestLeer(AbName, leer)
                TestLeer(AbAdr, leer)
                TestLeer(AbHNr, leer)
                TestLeer(AbLand, leer)
                TestLeer(AbPLZ, leer)
                TestLeer(AbOrt, leer)
                TestLeer(AbAnspr, leer)
                TestLeer(AbTele, leer)
                If AbLKZ.Text = "." Or AbLKZ.Text = "" Then
                    AbLand.BackColor = Color.Red
                    leer = True
                End If
                TestLeer(AbDatum, leer)
                TestLeer(AbVon, leer)
                TestLeer(AbBis, leer)
            End If
            ' Every check above runs before this single exit, so the user sees all the red fields
            ' at once.
            If leer Then
                MsgBox("Bitte markierte Datenfelder korrigieren/ergänzen.", vbCritical)
                leer = False
                Exit Sub
            End If
            If Lpu Then
                ' Every country row is scanned. A match on the pickup country whose PU flag is off
                ' aborts the save.
                For ind = 0 To Db_auf_off.LaenderKz.Rows.Count - 1
                    If Db_auf_off.LaenderKz(ind).LKZ = AbLKZ.Text Then
                        If Not Db_auf_off.LaenderKz(ind).PU Then
                            MsgBox("PickUp-Service für Abhol-Land nicht verfügbar!")
                            Exit Sub
                        End If
                    End If
                Next
            End If
            ' Any positive result from EPLZSuchen aborts the save, and nothing has been written at
            ' that point.
            ind = EPLZSuchen(ELand, EPLZ, EOrt)
            If ind > 0 Then Exit Sub
            ' The pickup postcode is checked here too, before a number is drawn or the order is
            ' written.
            If Lpu Then
                ind = EPLZSuchen(AbLand, AbPLZ, AbOrt)
                If ind > 0 Then Exit Sub
            End If
            ' New orders need no positioning here. For a change, AuftTab is moved to the
            ' bookmarked order so that the field writes below edit that record.
            If Not aend And Not aend_gen Then
            Else
                AuftTab.Bookmark = auft_ind
                If Not aend_gen Then
                    MsgBox("Auftrag geändert. Bitte Versandschein austauschen.", MsgBoxStyle.Information)
                End If
            End If
            ' The current SortFeld is remembered so that, after VersTab is reopened as an
            ' updatable dynamic recordset, Find can return it to the same shipping type.
            verstmp = VersTab.Fields("SortFeld").Value
            VersTab.Close()
            VersTab.CursorType = CursorTypeEnum.adOpenDynamic
            VersTab.LockType = LockTypeEnum.adLockOptimistic
            VersTab.Open("Select * from VersArt order by SortFeld")
            VersTab.Find("SortFeld='" & verstmp & "'")
            ' A new number is drawn for a new order, when aend_gen is set, or for a change whose
            ' current number equals the next free number.
            If aend_gen OrElse Not aend OrElse (aend AndAlso VersTab.Fields("Nr_frei").Value IsNot DBNull.Value AndAlso MEXNr.Text = VersTab.Fields("Nr_frei").Value) Then
                If VersTab.Fields("Nr_frei").Value IsNot DBNull.Value AndAlso Trim(VersTab.Fields("Nr_frei").Value.ToString) <> "" Then
                    MEXNr.Text = VersTab.Fields("Nr_frei").Value
                    ' The part after the first eight characters is the running number. For
                    ' example, a free number ending in "0041" gives zahl = 42, and "0042" is
                    ' written back behind the same eight-character prefix. A value above the
                    ' suffix of Nr_bis wraps around to 1, which is stored as "0001".
                    zahl = MEXNr.Text.Substring(8) + 1
                    If zahl > CInt(VersTab.Fields("Nr_bis").Value.ToString.Substring(8)) Then
                        MsgBox("Sendungsnummern-Kreis erschöpft. Auf Anfangswert (1) zurückgesetzt." & vbNewLine & "Bitte informieren Sie PELVARIO !")
                        zahl = 1
                    End If
                    VersTab.Fields("Nr_frei").Value = MEXNr.Text.Substring(0, 8) & Format(zahl, "0000")
                    ' For a new order, any old AuftTab record that already carries this number is
                    ' deleted before the new record is added. Errors such as those from an empty
                    ' recordset are ignored.
                    If Not aend And Not aend_gen Then
                        Try
                            AuftTab.MoveFirst()
                            AuftTab.Find("MEXNr='" & MEXNr.Text & "'")
                            If Not AuftTab.EOF Then
                                AuftTab.Delete()
                            End If
                        Catch ex As Exception
                        End Try
                        AuftTab.AddNew()
                        AuftTab.Fields("Sendkz").Value = False
                        AuftTab.Fields("Sendkz2").Value = False
                    End If
                    ' The advanced counter is saved before the order is written. VersTab is then
                    ' reopened and positioned again, as it was above.
                    VersTab.Update()
                    VersTab.Close()
                    VersTab.CursorType = CursorTypeEnum.adOpenDynamic
                    VersTab.LockType = LockTypeEnum.adLockOptimistic
                    VersTab.Open("Select * from VersArt order by SortFeld")
                    VersTab.Find("SortFeld='" & verstmp & "'")
                End If
            End If

            Su_abs()

            ' The stored number keeps the first three characters and everything from index 7
            ' onwards, with the sender's KdNr placed between them. For example, a 12-character
            ' number keeps its last five characters.
            AuftTab.Fields("MEXNr").Value = MEXNr.Text.Substring(0, 3) + Absender.AAdr_Anz("KdNr", AbsInd).Value + MEXNr.Text.Substring(7)

            ' Each free-text box goes through ZKTausch before its text is copied, so the stored
            ' value is whatever ZKTausch leaves in the box.
            ZKTausch(Ref1)
            AuftTab.Fields("Ref1").Value = Ref1.Text
            ZKTausch(Ref2)
            AuftTab.Fields("Ref2").Value = Ref2.Text
            AuftTab.Fields("ANr").Value = Absender.AAdr_Anz("KdNr", AbsInd).Value
            AuftTab.Fields("AName").Value = Absender.AAdr_Anz("Name1", AbsInd).Value
            AuftTab.Fields("AName2").Value = Absender.AAdr_Anz("Name2", AbsInd).Value
            AuftTab.Fields("AAnspr").Value = Absender.AAdr_Anz("Ansprech", AbsInd).Value
            AuftTab.Fields("AStrasse").Value = Absender.AAdr_Anz("Strasse", AbsInd).Value
            AuftTab.Fields("AHnr").Value = Absender.AAdr_Anz("HNr", AbsInd).Value
            AuftTab.Fields("ALKZ").Value = Absender.AAdr_Anz("LKZ", AbsInd).Value
            AuftTab.Fields("APLZ").Value = Absender.AAdr_Anz("PLZ", AbsInd).Value
            ' A sender postcode of "." is replaced by a fixed postcode.
            If AuftTab.Fields("APLZ").Value = "." Then AuftTab.Fields("APLZ").Value = "01187"
            AuftTab.Fields("AOrt").Value = Absender.AAdr_Anz("Ort", AbsInd).Value
            AuftTab.Fields("ATelefon").Value = Absender.AAdr_Anz("Telefon", AbsInd).Value

            ZKTausch(ENr)
            AuftTab.Fields("ENr").Value = ENr.Text
            ZKTausch(EName)
            AuftTab.Fields("EName").Value = EName.Text
            ZKTausch(EName2)
            AuftTab.Fields("EName2").Value = EName2.Text
            ZKTausch(EAnspr)
            AuftTab.Fields("EAnspr").Value = EAnspr.Text
            ZKTausch(EAdr)
            AuftTab.Fields("EStrasse").Value = EAdr.Text
            ZKTausch(EHnr)
            AuftTab.Fields("EHnr").Value = EHnr.Text
            ZKTausch(EAdr2)
            AuftTab.Fields("EAdr2").Value = EAdr2.Text
            ' The shipping type's Nat and INat flags decide whether it may go to Germany or
            ' abroad. On a mismatch, CancelUpdate discards the pending record edits. The counter
            ' saved earlier in VersTab stays advanced.
            If VersTab.Fields("Nat").Value = False And ELand.Text = "Deutschland" Then
                MsgBox("Versandart für Land nicht möglich, EXPRESS NATIONAL oder Paket wählen !", MsgBoxStyle.Critical)
                AuftTab.CancelUpdate()
                VArt.Focus()
                Exit Sub
            End If
            If VersTab.Fields("INat").Value = False And ELand.Text <> "Deutschland" Then
                MsgBox("Versandart für Land nicht möglich, EXPRESS INTERNATIONAL wählen !", MsgBoxStyle.Critical)
                AuftTab.CancelUpdate()
                VArt.Focus()
                Exit Sub
            End If
            ' The country is looked up by its display name to store its code, and only the first
            ' match is used because of Exit For. Parcels abroad need the country's Paket flag.
            ' Non-EU countries show a customs notice. EU countries other than Germany show a
            ' notice only for EXPRESS INTERNATIONAL, which also adds a phone-registration hint.
            For ind = 0 To Db_auf_off.LaenderKz.Count - 1
                If Db_auf_off.LaenderKz.Item(ind).Bezeich = ELand.Text Then
                    AuftTab.Fields("ELKZ").Value = Db_auf_off.LaenderKz(ind).LKZ
                    If ELand.Text <> "Deutschland" And VArt.Text = "Paket" And Db_auf_off.LaenderKz(ind).Paket = False Then
                        MsgBox("Versandart für Land nicht möglich, EXPRESS INTERNATIONAL wählen !", MsgBoxStyle.Critical)
                        AuftTab.CancelUpdate()
                        VArt.Focus()
                        Exit Sub
                    End If
                    If VArt.Text.ToUpper = "EXPRESS INTERNATIONAL" Then
                        fehlertxt = vbNewLine & "Bitte telefonisch bis 16:30 Uhr anmelden."
                    Else
                        fehlertxt = ""
                    End If
                    If Db_auf_off.LaenderKz(ind).EU = False Then
                        MsgBox("Internationale Sendung." & vbNewLine & "Bei Warensendung Handels-Rechnung (3-fach)" & vbNewLine & "bzw. Zoll-Papiere beifügen." & fehlertxt, MsgBoxStyle.Information)
                        Exit For
                    Else
                        If ELand.Text <> "Deutschland" And VArt.Text.ToUpper = "EXPRESS INTERNATIONAL" Then
                            MsgBox("Sendung EXPRESS INTERNATIONAL." & fehlertxt, MsgBoxStyle.Information)
                        End If
                        Exit For
                    End If
                End If
            Next
            ' The postcode and phone number are stored as typed, without ZKTausch.
            AuftTab.Fields("EPLZ").Value = EPLZ.Text
            ZKTausch(EOrt)
            AuftTab.Fields("EOrt").Value = EOrt.Text
            AuftTab.Fields("ETelefon").Value = ETele.Text
            AuftTab.Fields("EMail").Value = EMail.Text
            AuftTab.Fields("DeuEng").Value = DeuEng.Checked
            ' The appointment date defaults to null. It is set only when TermPl2 is checked or the
            ' box is editable and not empty, and a parse failure leaves it null.
            AuftTab.Fields("ETermin").Value = DBNull.Value
            Try
                If (TermPl2.Checked Or Not ZTermin.ReadOnly) AndAlso ZTermin.Text <> "" Then
                    AuftTab.Fields("ETermin").Value = CDate(ZTermin.Text)
                End If
            Catch ex As Exception

            End Try
            ' A time that cannot be parsed falls back to the default von/bis time of the shipping
            ' type.
            Try
                AuftTab.Fields("EVon").Value = CDate(ZVon.Text)
            Catch ex As Exception
                AuftTab.Fields("EVon").Value = VersTab.Fields("von").Value
            End Try
            Try
                AuftTab.Fields("EBis").Value = CDate(ZBis.Text)
            Catch ex As Exception
                AuftTab.Fields("EBis").Value = VersTab.Fields("bis").Value
            End Try
            AuftTab.Fields("EBest").Value = ZEBest.Checked
            AuftTab.Fields("PODArt").Value = PODArt.Text
            ZKTausch(PODMeld)
            AuftTab.Fields("PODMeld").Value = PODMeld.Text
            AuftTab.Fields("EPerszu").Value = ZPersZu.Checked
            AuftTab.Fields("EZustell").Value = Zustell.Text
            AuftTab.Fields("EBestschick").Value = False
            AuftTab.Fields("ENachn").Value = ZNN.Checked
            ' When cash on delivery or extra insurance is unchecked, the amounts were reset to
            ' "0,00" above. Text that cannot be converted also stores 0.
            Try
                AuftTab.Fields("ENachnWert").Value = CDbl(ZNNWert.Text)
            Catch ex As Exception
                AuftTab.Fields("ENachnWert").Value = 0
            End Try
            AuftTab.Fields("ENachnArt").Value = ZNNArt.Text
            AuftTab.Fields("EZuVers").Value = ZZuVers.Checked
            Try
                AuftTab.Fields("EZuWert").Value = CDbl(ZZVersWert.Text)
            Catch ex As Exception
                AuftTab.Fields("EZuWert").Value = 0
            End Try
            ' The billing flag is "N" when the bill goes to the sender or the box is blank, and
            ' "J" otherwise.
            If ZReAn.Text = "Absender" Or ZReAn.Text = "" Then AuftTab.Fields("Rechan").Value = "N" Else AuftTab.Fields("Rechan").Value = "J"
            Try
                ' A weight that cannot be converted is stored as 0.5.
                AuftTab.Fields("Gewicht").Value = CDbl(Gewicht.Text)
            Catch ex As Exception
                AuftTab.Fields("Gewicht").Value = 0.5
            End Try
            AuftTab.Fields("Packstueck").Value = CDbl(Packstueck.Text)
            AuftTab.Fields("VArt").Value = VArt.Text
            AuftTab.Fields("VProd").Value = VersTab.Fields("VKProd").Value
            AuftTab.Fields("AuftDat").Value = CDate(ADat.Text)
            AuftTab.Fields("SendKZ").Value = False
            ZKTausch(NotKur)
            AuftTab.Fields("NotizK").Value = NotKur.Text
            ZKTausch(NotEmpf)
            AuftTab.Fields("NotizE").Value = NotEmpf.Text
            ZKTausch(UmstText1)
            AuftTab.Fields("UmstText1").Value = UmstText1.Text
            ZKTausch(UmstText2)
            AuftTab.Fields("UmstText2").Value = UmstText2.Text
            ZKTausch(Inhalt)
            AuftTab.Fields("Inhalt").Value = Inhalt.Text
            ' A pickup order overrides the SendKZ set just above with True and clears SendKZ2.
            If Lpu Then
                AuftTab.Fields("SendKZ").Value = True
                AuftTab.Fields("SendKZ2").Value = False
            End If
            AuftTab.Fields("Zoll").Value = Zoll.Text
            ' The order is committed here. The recipient and pickup addresses are then saved to
            ' their address lists only when their checkboxes are ticked and an ID is given, and
            ' the pickup address also requires the second tab page to exist.
            AuftTab.Update()
            If AdrCtrl.Checked And Trim(ENr.Text) <> "" Then Spei_EAdr()
            If TabControl1.TabPages.Count = 2 AndAlso (AAdrCtrl.Checked And Trim(AbID.Text) <> "") Then Spei_AbAdr()
            If Lpu Then
                ' The pickup row is keyed by the shipment number, with single quotes doubled for
                ' the SQL text. If no row exists, a new one is added; otherwise the existing one
                ' is overwritten.
                If AbholTab.State = ADODB.ObjectStateEnum.adStateOpen Then AbholTab.Close()
                AbholTab.Open("Select * from Abholung where MEXNr='" & MEXNr.Text.Replace("'", "''") & "'")
                If AbholTab.EOF Then
                    AbholTab.AddNew()
                    AbholTab.Fields("MEXNr").Value = MEXNr.Text
                End If
                ZKTausch(AbID)
                AbholTab.Fields("AbID").Value = AbID.Text
                ZKTausch(AbName)
                AbholTab.Fields("AbName").Value = AbName.Text
                ZKTausch(AbName2)
                AbholTab.Fields("AbName2").Value = AbName2.Text
                ZKTausch(AbAnspr)
                AbholTab.Fields("AbAnspr").Value = AbAnspr.Text
                ZKTausch(AbAdr)
                AbholTab.Fields("AbStrasse").Value = AbAdr.Text
                ZKTausch(AbHNr)
                AbholTab.Fields("AbHnr").Value = AbHNr.Text
                ZKTausch(AbAdr2)
                AbholTab.Fields("AbAdr2").Value = AbAdr2.Text
                ' Unlike the recipient lookup, this loop has no Exit For, so the last country with
                ' a matching name sets the code.
                For ind = 0 To Db_auf_off.LaenderKz.Count - 1
                    If Db_auf_off.LaenderKz.Item(ind).Bezeich = AbLand.Text Then
                        AbholTab.Fields("AbLKZ").Value = Db_auf_off.LaenderKz(ind).LKZ
                    End If
                Next
                AbholTab.Fields("AbPLZ").Value = AbPLZ.Text
                ZKTausch(AbOrt)
                AbholTab.Fields("AbOrt").Value = AbOrt.Text
                AbholTab.Fields("AbTelefon").Value = AbTele.Text
                ' The date and times are stored as the raw box text.
                AbholTab.Fields("AbDatum").Value = AbDatum.Text
                AbholTab.Fields("AbVon").Value = AbVon.Text
                AbholTab.Fields("AbBis").Value = AbBis.Text
                ' Printing and sending happen before the pickup row is committed by Update.
                Dru_Vers(False, True)
                SendenPU()
                AbholTab.Update()
            Else
                ' Without a pickup, the shipping note is printed only when the VSDruck option is
                ' checked.
                If DruEin.VSDruck.Checked Then
                    Dru_Vers(False, False)
                End If
            End If
            ' For a change, the package rows stored under the previous number are deleted first,
            ' and MexNrAlt is cleared. Each PackListe row is then inserted under the current
            ' number.
            If Form4.PackListe.Rows.Count > 0 Then
                If aend Then
                    DelPack.ActiveConnection = conDb
                    DelPack.Open("Delete from Packstuecke where SendNr='" & MexNrAlt.Replace("'", "''") & "'")
                    MexNrAlt = ""
                End If
                For ind = 0 To Form4.PackListe.Rows.Count - 1
                    With Form4
                        DelPack.ActiveConnection = conDb
                        ' Val reads only a dot as the decimal mark, so the weight has its commas
                        ' replaced first. For example, "2,5" becomes 2.5 and is written as "2.5".
                        ' The dimensions are not converted, so "30,5" is read as 30.
                        DelPack.Open("Insert into Packstuecke (SendNr,Gewicht,Laenge,Breite,Hoehe) values('" & MEXNr.Text.Replace("'", "''") & "'," & _
                                     Val(.PackListe("Gewicht", ind).Value.ToString.Replace(",", ".")).ToString(CultureInfo.InvariantCulture) & "," & _
                                     Val(.PackListe("Laenge", ind).Value.ToString).ToString(CultureInfo.InvariantCulture) & "," & _
                                     Val(.PackListe("Breite", ind).Value.ToString).ToString(CultureInfo.InvariantCulture) & "," & _
                                     Val(.PackListe("Hoehe", ind).Value.ToString).ToString(CultureInfo.InvariantCulture) & ")")
                    End With
                Next
            End If
        End If
        ' This is reached after a full save or a pickup resend. Every early Exit Sub above skips
        ' it, so the form keeps its input for correction.
        Eingabe_Leer()
        z_sch = False
        v_sch = False
    End Sub

End Class
