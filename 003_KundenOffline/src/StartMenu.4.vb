' Implements the start window's menu actions. Most handlers set the status label, call FormPos,
' place a modal dialog relative to the stored posx/posy, show it, and then put the status text
' back to "Auftragserfassung". Other routines compact the Jet database when no lock file exists.
' They also fetch per-customer delivery-status files and a version file over FTP through mcl, and
' write the status values into the Auftrag table through AuftTab. kopf, kopf_leer and blatt_leer
' fill or reset the shared Module1 arrays that hold page headers and body cells for the daily
' closing printout. kopf leaves several style and flag entries as they are, so those keep whatever
' kopf_leer last wrote.
Imports ADODB
Imports System.IO

Partial Public Class StartMenu
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets Handles clauses in this partial class bind to the events of this text box.
    ''' </summary>
    Friend WithEvents ELDEDEXNr As System.Windows.Forms.TextBox


    ''' <summary>
    ''' Moves the form to NewPos, then records how far the actual Location ended up from posx/posy.
    ''' Callers place dialogs at Location - Dif, which cancels the move. For example, with
    ''' Location.X 120 and posx 100, DifX is 20, so a dialog at Location.X + 6 - DifX lands at 106
    ''' (posx + 6) wherever the form sits.
    ''' </summary>
    Public Sub FormPos()
        DesktopLocation = NewPos
        ' The refresh comes before Location is read, so the differences are measured after the
        ' window has been repainted at its new position.
        Me.Refresh()
        DifX = Location.X - posx
        DifY = Location.Y - posy
    End Sub

    ''' <summary>
    ''' Closes the program only when ProgEnde returns True. The Beenden control on
    ''' AuftragsBearbeitung is made visible before that check runs. TagAb is set to True only on the
    ''' closing path.
    ''' </summary>
    Private Sub BeendenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BeendenToolStripMenuItem.Click
        AuftragsBearbeitung.Beenden.Visible = True
        If Not ProgEnde(sender, e) Then Exit Sub
        TagAb = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies row idx of the Absender.AAdr_Anz grid into the pickup address fields. Ort is written
    ''' to both AOrt and AbOrt, and AbAdr2 is always cleared.
    ''' </summary>
    Private Sub AbholAdress(ByVal idx As Integer)
        AOrt.Text = Absender.AAdr_Anz.Item("Ort", idx).Value
        AbID.Text = Absender.AAdr_Anz.Item("ID", idx).Value
        AbName.Text = Absender.AAdr_Anz.Item("Name1", idx).Value
        AbName2.Text = Absender.AAdr_Anz.Item("Name2", idx).Value
        AbAnspr.Text = Absender.AAdr_Anz.Item("Ansprech", idx).Value
        AbAdr.Text = Absender.AAdr_Anz.Item("Strasse", idx).Value
        AbHNr.Text = Absender.AAdr_Anz.Item("HNr", idx).Value
        AbAdr2.Text = ""
        ' Scans the country list for the row's LKZ and stops at the first match. If no entry
        ' matches, AbLand keeps whatever text it already had, while AbLKZ still receives the code.
        For cnt As Integer = 0 To Db_auf_off.LaenderKz.Count - 1
            If Db_auf_off.LaenderKz.Item(cnt).LKZ = Absender.AAdr_Anz.Item("LKZ", idx).Value Then
                AbLand.Text = Db_auf_off.LaenderKz.Item(cnt).Bezeich
                Exit For
            End If
        Next
        AbLKZ.Text = Absender.AAdr_Anz.Item("LKZ", idx).Value
        AbPLZ.Text = Absender.AAdr_Anz.Item("PLZ", idx).Value
        AbOrt.Text = Absender.AAdr_Anz.Item("Ort", idx).Value
        AbTele.Text = Absender.AAdr_Anz.Item("Telefon", idx).Value
    End Sub

    ''' <summary>
    ''' Compacts the Jet database into a ".temp" copy, deletes the original and renames the copy
    ''' into its place. Any runtime error jumps to fehler, which shows a message box with the error
    ''' number as its title.
    ''' </summary>
    Private Sub DbKompress()
        ' Builds the lock-file name by replacing the last four characters of DBName, so
        ' "Daten.mdb" becomes "Daten.ldb". If that file exists, compaction is skipped entirely.
        If File.Exists(DBPfad + DBName.ToString.Substring(0, DBName.ToString.Length - 4) + ".ldb") Then Exit Sub
        On Error GoTo fehler
        Dim newdb As String
        newdb = (DBPfad + DBName) & ".temp"
        CreateObject("JRO.JetEngine").CompactDatabase("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + DBPfad + DBName + ";Jet OLEDB:Database Password=<db-password>;", "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + newdb + ";Jet OLEDB:Database Password=<db-password>;")
        Kill(DBPfad + DBName)
        Rename(newdb, DBPfad + DBName)
        Exit Sub
fehler:
        MsgBox("Fehler beim Verdichten", MsgBoxStyle.Critical, Err.Number)
    End Sub

    ''' <summary>
    ''' Opens AuftragsBearbeitung in edit mode with the record label and marker visible.
    ''' THeute_Click is invoked before the modal dialog is shown.
    ''' </summary>
    Private Sub ÄndernToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ÄndernToolStripMenuItem.Click
        Status.Text = "Auftragsbearbeitung"
        AuftragsBearbeitung.AnzBear.Text = "Bearbeiten"
        AuftragsBearbeitung.Text = "AuftragsBearbeitung"
        AuftragsBearbeitung.L_Satz.Visible = True
        AuftragsBearbeitung.Markier.Visible = True
        FormPos()
        AuftragsBearbeitung.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        AuftragsBearbeitung.Feld_Name.SelectedIndex = 0
        AuftragsBearbeitung.THeute_Click(sender, e)
        result = AuftragsBearbeitung.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub TagesabschlussToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TagesabschlussToolStripMenuItem.Click

        ProgEnde(sender, e)
        Status.Text = "Auftragserfassung"
        MenuStrip1.Enabled = True

    End Sub

    ''' <summary>
    ''' Reuses AuftragsBearbeitung in print mode, with AKzneu checked, AKzSend unchecked and
    ''' TAlle_Click applied. The caption is changed to "Drucken" for this.
    ''' </summary>
    Private Sub DruckVersandscheinToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Status.Text = "Versandschein drucken (Ersatz)"

        AuftragsBearbeitung.AnzBear.Text = "Drucken"
        AuftragsBearbeitung.Anzeigen.Visible = True
        AuftragsBearbeitung.Text = "Drucken Versandschein"
        AuftragsBearbeitung.L_Satz.Visible = False
        FormPos()
        AuftragsBearbeitung.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        AuftragsBearbeitung.AKzneu.Checked = True
        AuftragsBearbeitung.AKzSend.Checked = False
        AuftragsBearbeitung.Feld_Name.SelectedIndex = 0
        AuftragsBearbeitung.TAlle_Click(sender, e)
        result = AuftragsBearbeitung.ShowDialog()
        ' Restores the edit caption and hides Anzeigen after the dialog closes, so a later opening
        ' in edit mode does not inherit the print setup.
        AuftragsBearbeitung.AnzBear.Text = "Bearbeiten"
        AuftragsBearbeitung.Anzeigen.Visible = False
        Status.Text = "Auftragserfassung"
    End Sub

    ''' <summary>
    ''' Calls DruckTag with the flags True, False, False. The replacement print below passes False,
    ''' False, True instead.
    ''' </summary>
    Private Sub DruckTagesabschlussToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Status.Text = "Tagesabschluss Vorschau drucken"
        DruckTag(True, False, False)
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub ErsatzTagesAbschluss_Click(sender As Object, e As EventArgs)
        Status.Text = "Tagesabschluss Ersatzdruck"
        DruckTag(False, False, True)
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub AbholauftragSendenToolStripMenuItem_Click(sender As Object, e As EventArgs)
        Status.Text = "Abholauftrag senden"
        FormPos()
        AbholAuftrag.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        result = AbholAuftrag.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    ''' <summary>
    ''' Showing and then hiding Empfaenger forces that form to load before EAdrNeu is opened.
    ''' empf_sch is cleared before the entry dialog runs. The entry dialog is offset by 290/200
    ''' instead of the usual 6/152.
    ''' </summary>
    Private Sub ErfassenToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ErfassenToolStripMenuItem1.Click
        Status.Text = "Empfänger erfassen"
        Empfaenger.Show()
        Empfaenger.Hide()
        Empfaenger.empf_sch = False
        FormPos()
        EAdrNeu.SetDesktopLocation(Me.Location.X + 290 - DifX, Me.Location.Y + 200 - DifY)
        result = EAdrNeu.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub ÄndernToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ÄndernToolStripMenuItem1.Click
        Status.Text = "Empfänger anzeigen/bearbeiten"
        FormPos()
        Empfaenger.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        result = Empfaenger.ShowDialog()
        ' The search field index is reset only after the dialog closes, so it takes effect on the
        ' next opening.
        Empfaenger.ESFeld.SelectedIndex = 0
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub ImportEmpfängerToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportEpfängerToolStripMenuItem.Click
        Status.Text = "Empfänger importieren"
        FormPos()
        ImportEmpf.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        result = ImportEmpf.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    ''' <summary>
    ''' Mirrors the recipient entry flow for senders: Absender is loaded by Show/Hide, Abs_sch is
    ''' cleared, and AAdrNeu opens at the 290/200 offset.
    ''' </summary>
    Private Sub ErfassenToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ErfassenToolStripMenuItem2.Click
        Status.Text = "Absender erfassen"
        Absender.Show()
        Absender.Hide()
        Absender.Abs_sch = False
        FormPos()
        AAdrNeu.SetDesktopLocation(Me.Location.X + 290 - DifX, Me.Location.Y + 200 - DifY)
        result = AAdrNeu.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub ÄndernToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ÄndernToolStripMenuItem2.Click
        Status.Text = "Absender anzeigen/bearbeiten"
        FormPos()
        Absender.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        Absender.ASFeld.SelectedIndex = 0
        result = Absender.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub SystemeinstellungenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SystemeinstellungenToolStripMenuItem.Click
        Status.Text = "Systemeinstellungen Aufträge"
        FormPos()
        SystemEinstellungen.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        ' SystemEinstellungen is positioned first, but it is shown only when Form3 returns OK.
        result = Form3.ShowDialog()
        If result = DialogResult.OK Then
            result = SystemEinstellungen.ShowDialog()
        End If
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub DruckeinstellungenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DruckeinstellungenToolStripMenuItem.Click
        Status.Text = "Druckeinstellungen"
        FormPos()
        DruEin.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        result = DruEin.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub ImportAufträgeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportAufträgeToolStripMenuItem.Click
        Status.Text = "Import Aufträge"
        ' ImpAuto is cleared so ImportAuft runs as a manual import from the menu.
        ImpAuto = False
        FormPos()
        ImportAuft.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        result = ImportAuft.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub InfoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InfoToolStripMenuItem.Click
        Status.Text = "Information"
        FormPos()
        info.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        result = info.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub AnzeigeLieferzustandToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AnzeigeLieferzustandToolStripMenuItem.Click
        Status.Text = "Aufträge Sendungsstatus"
        FormPos()
        AuftragPOD.SetDesktopLocation(Me.Location.X + 6 - DifX, Me.Location.Y + 152 - DifY)
        AuftragPOD.Feld_Name.SelectedIndex = 0
        AuftragPOD.TAlle_Click(sender, e)
        result = AuftragPOD.ShowDialog()
        Status.Text = "Auftragserfassung"
    End Sub

    Private Sub AuslieferzustandLadenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AuslieferzustandLadenToolStripMenuItem.Click
        Me.Refresh()
        POD_Einlesen()
    End Sub

    ''' <summary>
    ''' For each customer index from 0 to anzkundnr inclusive, removes any local ".pod" file and
    ''' opens an FTP session. It downloads the customer's status file and, on a return code of 1,
    ''' deletes the remote copy. The FTP session is closed before the local file is parsed. Form5
    ''' stays visible as a progress notice for the whole loop.
    ''' </summary>
    Public Sub POD_Einlesen()
        Dim speicher As New SaveFileDialog, txt As String
        Dim txts As Array
        Dim i As Integer, vFid As Integer
        Form5.Hide()
        Form5.Label1.Text = "Übernehme Sendungsstatus"
        Form5.Show()
        Form5.Refresh()
        For i = 0 To anzkundnr
            Try
                ' A failing delete, such as a missing file, is ignored, so the loop always
                ' proceeds to the download.
                Kill(ExpPfad + "Eldedex" + KundNr(i) + ".pod")
            Catch ex As Exception
            End Try
            speicher.FileName = "ELDEDEX" + KundNr(i) + ".pod"
            speicher.InitialDirectory = ExpPfad
            If mcl.FtpOpen(ftp_u, ftp_s, ftp_p) Then
                vFid = mcl.DateiEmpfang(FtpPfad, speicher.FileName, ExpPfad)
                If vFid = 1 Then
                    mcl.DeleteFile(FtpPfad + "/" + speicher.FileName)
                End If
                mcl.FtpClose()
                If vFid = 1 Then
                    ' File number 2 is shared with VersionsCheck. The Finally below closes it even
                    ' when a line throws.
                    FileOpen(2, speicher.InitialDirectory + "/" + speicher.FileName, OpenMode.Input)
                    Try
                    Do While Not EOF(2)
                        txt = LineInput(2)
                        ' Expected field order: 0 ELDEDEXNr, 1 Packstueck, 2 Gewicht, 3 date, 4
                        ' time, 5 name, 6 status, 7 price, separated by ";".
                        txts = txt.Split(";")
                        If AuftTab.State = ObjectStateEnum.adStateOpen Then
                            AuftTab.Close()
                        End If
                        ' Doubling single quotes keeps the MEXNr literal well-formed when the
                        ' first field contains a quote. The recordset is closed and reopened for
                        ' each line.
                        AuftTab.Open("Select * from Auftrag where MEXNr=" + "'" + Replace(txts(0), "'", "''") + "'", System.Reflection.Missing.Value, CursorTypeEnum.adOpenUnspecified, LockTypeEnum.adLockUnspecified, -1)
                        ' A line whose number matches no order is skipped without any message.
                        If AuftTab.EOF Then
                            '************ Verbindung kann nicht gefunden werden!!!! *****************
                        Else
                            ' Each numeric or date field is converted in its own Try. A value that
                            ' fails conversion leaves that column unchanged while the rest of the
                            ' line is still written.
                            Try
                                AuftTab.Fields("Gewicht").Value = CDbl(txts(2))
                            Catch ex As Exception
                            End Try
                            Try
                                AuftTab.Fields("Packstueck").Value = CInt(txts(1))
                            Catch ex As Exception
                            End Try
                            Try
                                AuftTab.Fields("POD_Datum").Value = CDate(txts(3))
                            Catch ex As Exception
                            End Try
                            Try
                                AuftTab.Fields("POD_Zeit").Value = CDate(txts(4))
                            Catch ex As Exception
                            End Try
                            ' POD_Name and POD_Status are assigned without a Try. A line with
                            ' fewer than seven fields throws here and leaves the loop, and the
                            ' Finally then closes the file.
                            AuftTab.Fields("POD_Name").Value = txts(5)
                            AuftTab.Fields("POD_Status").Value = txts(6)
                            Try
                                AuftTab.Fields("Preis").Value = CDbl(txts(7))
                            Catch ex As Exception
                            End Try
                            AuftTab.Update()
                        End If
                    Loop
                    Finally
                    FileClose(2)
                    End Try
                End If
            End If
        Next
        Form5.Hide()
    End Sub

    ''' <summary>
    ''' Downloads the version file over FTP and compares its first line with Version, showing an
    ''' update notice when the file's value is greater. Unlike the status files, the remote file is
    ''' not deleted. Any runtime error jumps to fehler, which simply ends the method.
    ''' </summary>
    Public Sub VersionsCheck()
        Dim speicher As New SaveFileDialog, vFid As Integer
        On Error GoTo fehler
        speicher.FileName = "EldedexDb.ve3"
        speicher.InitialDirectory = ExpPfad
        If mcl.FtpOpen(ftp_u, ftp_s, ftp_p) Then
            vFid = mcl.DateiEmpfang(FtpPfad, speicher.FileName, ExpPfad)
            mcl.FtpClose()
            If vFid = 1 Then
                Dim txt As String = ""
                ' The file path here is ExpPfad concatenated directly with the file name, with no
                ' separator added.
                FileOpen(2, speicher.InitialDirectory + "EldedexDb.ve3", OpenMode.Input)
                If Not EOF(2) Then
                    txt = LineInput(2)
                    If txt > Version Then
                        MsgBox("Meldung von PELVARIO Logistik GmbH" + Chr(13) + Chr(10) + Chr(13) + Chr(10) + "Neue Programmversion verfügbar." + Chr(13) + Chr(10) + "Bitte aktualisieren Sie demnächst Ihre Software." + Chr(13) + Chr(10) + "Das Programm-Update kann über die Funktion Tools - Update geladen werden.", MsgBoxStyle.OkOnly)
                    End If
                End If
                FileClose(2)
            End If
        End If
fehler:
    End Sub

    ''' <summary>
    ''' Fills header slot blz of the Module1 arrays: kt holds the text, ksp the x position, kz the y
    ''' position, kfont the font size and kstyle the style. When skz is False, the title gets the
    ''' "(Ersatzdruck)" suffix. Styles are set only for fields 0, 2 and 3, and kbc is never set.
    ''' </summary>
    Public Sub kopf(ByVal blz As Integer, ByVal skz As Boolean, ByVal SendDat As Date)
        Module1.kt(blz, 0) = "Tagesabschluss"
        If Not skz Then
            Module1.kt(blz, 0) = "Tagesabschluss  (Ersatzdruck)"
        End If
        Module1.ksp(blz, 0) = 20
        Module1.kz(blz, 0) = 13
        Module1.kfont(blz, 0) = 14
        Module1.kstyle(blz, 0) = FontStyle.Bold
        Module1.kt(blz, 1) = Format(SendDat, "dd.MM.yyyy")
        Module1.ksp(blz, 1) = 100
        Module1.kz(blz, 1) = 13
        Module1.kfont(blz, 1) = 14
        Module1.kt(blz, 2) = "Kunde: " + AG_Nr + ", " + AG_Name
        Module1.ksp(blz, 2) = 20
        Module1.kz(blz, 2) = 22
        Module1.kfont(blz, 2) = 14
        Module1.kstyle(blz, 2) = FontStyle.Bold
        Module1.kt(blz, 3) = New String("_"c, 100)
        Module1.ksp(blz, 3) = 20
        Module1.kz(blz, 3) = 23
        Module1.kfont(blz, 3) = 12
        Module1.kstyle(blz, 3) = FontStyle.Bold
        ' The page label is one-based, so slot 0 prints "Seite 1".
        Module1.kt(blz, 4) = "Seite " + Format(blz + 1, "0")
        Module1.kfont(blz, 4) = 9
        Module1.ksp(blz, 4) = 185
        Module1.kz(blz, 4) = 287
        ' Four dotted lines at x 20, 60, 100 and 140 (y 284) form the handover fields. Captions
        ' with the same x values sit just below them at y 287.
        Module1.kt(blz, 5) = "..............................."
        Module1.ksp(blz, 5) = 20
        Module1.kfont(blz, 5) = 9
        Module1.kz(blz, 5) = 284
        Module1.kt(blz, 6) = "..............................."
        Module1.ksp(blz, 6) = 60
        Module1.kfont(blz, 6) = 9
        Module1.kz(blz, 6) = 284
        Module1.kt(blz, 7) = "..............................."
        Module1.ksp(blz, 7) = 100
        Module1.kfont(blz, 7) = 9
        Module1.kz(blz, 7) = 284
        Module1.kt(blz, 8) = "..............................."
        Module1.ksp(blz, 8) = 140
        Module1.kfont(blz, 8) = 9
        Module1.kz(blz, 8) = 284
        Module1.kt(blz, 9) = "(Übergabedatum)"
        Module1.ksp(blz, 9) = 20
        Module1.kfont(blz, 9) = 9
        Module1.kz(blz, 9) = 287
        Module1.kt(blz, 10) = "(Übergabezeit)"
        Module1.ksp(blz, 10) = 60
        Module1.kfont(blz, 10) = 9
        Module1.kz(blz, 10) = 287
        Module1.kt(blz, 11) = "(Unterschrift)"
        Module1.ksp(blz, 11) = 100
        Module1.kfont(blz, 11) = 9
        Module1.kz(blz, 11) = 287
        Module1.kt(blz, 12) = "(Kuriernummer)"
        Module1.ksp(blz, 12) = 140
        Module1.kfont(blz, 12) = 9
        Module1.kz(blz, 12) = 287
        Module1.kt(blz, 13) = Format(Now, "dd.MM.yyyy HH:mm")
        Module1.ksp(blz, 13) = 180
        Module1.kfont(blz, 13) = 9
        Module1.kz(blz, 13) = 284
        ' Field 14 is cleared here because kopf_leer only resets fields 0 to 13.
        Module1.kt(blz, 14) = ""
    End Sub

    ''' <summary>
    ''' Resets all body cells of the Module1 page arrays: 11 pages × 15 columns × 51 rows = 8415
    ''' cells. Each cell gets empty text, zero position, font size 9, regular style and pbc False.
    ''' </summary>
    Private Sub blatt_leer()
        Dim zeile As Integer, spalte As Integer
        For spalte = 0 To 14
            For zeile = 0 To 50
                For blz As Integer = 0 To 10
                    Module1.pz(blz, spalte, zeile) = 0
                    Module1.pt(blz, spalte, zeile) = ""
                    Module1.psp(blz, spalte, zeile) = 0
                    Module1.pfont(blz, spalte, zeile) = 9
                    Module1.pstyle(blz, spalte, zeile) = FontStyle.Regular
                    Module1.pbc(blz, spalte, zeile) = False
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Resets header fields 0 to 13 for all 11 page slots to empty text, zero position, font size
    ''' 12, regular style and kbc False. kopf relies on this for the entries it does not set itself.
    ''' </summary>
    Private Sub kopf_leer()
        For feld As Integer = 0 To 13
            For blz As Integer = 0 To 10
                Module1.kfont(blz, feld) = 12
                Module1.kstyle(blz, feld) = FontStyle.Regular
                Module1.kt(blz, feld) = ""
                Module1.ksp(blz, feld) = 0
                Module1.kz(blz, feld) = 0
                Module1.kbc(blz, feld) = False
            Next
        Next
    End Sub
End Class
