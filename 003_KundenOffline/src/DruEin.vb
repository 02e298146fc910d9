''' <summary>
''' Dialog for printer, mail, SFTP and general options that fills its controls from public fields of
''' StartMenu, from My.Settings and from the registry key StartMenu.hkey. Most controls write back
''' at once. Combo boxes and the proxy box go into StartMenu fields, check boxes and import boxes go
''' into My.Settings, and AutoSprung also changes tab stops on StartMenu. SMTP fields and the
''' database name and path reach the registry only through Spei_Registry. The back button and both
''' test buttons call Spei_Registry first, so each test runs with what is currently in the boxes.
''' Every path of the FTP test ends at the label that closes StartMenu.mcl.
''' </summary>
Public Class DruEin
    ''' <summary>
    ''' Runs each time the dialog opens, and fills the boxes from StartMenu and the settings.
    ''' Switching windows or closing a message box keeps what was typed.
    ''' </summary>
    Private Sub DruEin_Start(sender As Object, e As EventArgs) Handles Me.Load
        'Drucker
        Drucker1.Text = StartMenu.print1
        Drucker2.Text = StartMenu.print2
        DruckerLabel.Text = StartMenu.print3
        Exem1.Text = StartMenu.expl1
        Exem2.Text = StartMenu.expl2
        'Optionen
        AutoSprung.Checked = My.Settings.AutoSprung
        ' Mail / FTP
        FTPServer.Text = StartMenu.ftp_s
        FTPUser.Text = StartMenu.ftp_u
        FTPPfad.Text = StartMenu.FtpPfad
        Proxy.Text = StartMenu.ftp_p
        SMTPPw.Text = StartMenu.SmtpPassw
        SMTPServer.Text = StartMenu.SmtpServer
        SMTPUser.Text = StartMenu.SmtpUser
        SMTPPostfach.Text = StartMenu.SmtpAbs
        SmtpSSL.Checked = StartMenu.SmtpSSL
        SmtpPort.Text = StartMenu.SmtpPort

        'OptionenNeu
        VSDruck.Checked = My.Settings.VSDruck
        DbKompr.Checked = My.Settings.DBKompress
        SchPOD.Checked = My.Settings.PodSchLoad
        ImpTakt.Text = My.Settings.ImportTakt
        ImpDatMask.Text = My.Settings.ImpDateiMask
        L4x6.Checked = My.Settings.LabelDr

        ' SystemeinstellunBEn
        If My.Settings.Abholung = "0" Then
            Abhol.Checked = False
        Else
            Abhol.Checked = True
        End If
        ' KundenNr is only shown here and never written back. DbName and DbPfad are saved again by
        ' Spei_Registry.
        DbName.Text = My.Computer.Registry.GetValue(StartMenu.hkey, "DatenDB", Nothing)
        DbPfad.Text = My.Computer.Registry.GetValue(StartMenu.hkey, "DatenPfad", Nothing)
        KundenNr.Text = My.Computer.Registry.GetValue(StartMenu.hkey, "KundNr", Nothing)


    End Sub

    ''' <summary>
    ''' Each printer and copy-count combo writes its choice into StartMenu as soon as it changes, so
    ''' it takes effect even if Spei_Registry never runs.
    ''' </summary>
    Private Sub Drucker1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Drucker1.SelectedIndexChanged
        StartMenu.print1 = Drucker1.SelectedItem
    End Sub

    Private Sub Drucker2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Drucker2.SelectedIndexChanged
        StartMenu.print2 = Drucker2.SelectedItem
    End Sub
    Private Sub DruckerLabel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles DruckerLabel.SelectedIndexChanged
        StartMenu.print3 = DruckerLabel.SelectedItem
    End Sub

    Private Sub Exem1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Exem1.SelectedIndexChanged
        StartMenu.expl1 = Exem1.SelectedItem
    End Sub
    Private Sub Exem2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Exem2.SelectedIndexChanged
        StartMenu.expl2 = Exem2.SelectedItem
    End Sub
    ''' <summary>
    ''' Saves first, then sets DialogResult to Cancel, which closes the form when it is shown
    ''' modally. The value Cancel only tells the caller which button closed the dialog.
    ''' </summary>
    Private Sub zurueck_Click(sender As Object, e As EventArgs) Handles zurueck.Click
        Spei_Registry()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub
    Private Sub Spei_Registry()
        ' With the scheduled POD load on, StartMenu's menu item for loading the delivery state is
        ' disabled. It is enabled again when the option is off.
        If SchPOD.Checked Then
            StartMenu.AuslieferzustandLadenToolStripMenuItem.Enabled = False
        Else
            StartMenu.AuslieferzustandLadenToolStripMenuItem.Enabled = True
        End If

        Try
            ' A value is written only when it differs from the stored one. A missing value comes
            ' back as Nothing, which compares equal to an empty box, so nothing is written in that
            ' case.
            If My.Computer.Registry.GetValue(StartMenu.hkey, "FtpProxy", Nothing) <> Proxy.Text Then
                My.Computer.Registry.SetValue(StartMenu.hkey, "FtpProxy", Proxy.Text)
            End If
            If My.Computer.Registry.GetValue(StartMenu.hkey, "SmtpSrv", Nothing) <> SMTPServer.Text Then
                My.Computer.Registry.SetValue(StartMenu.hkey, "SmtpSrv", SMTPServer.Text)
            End If
            StartMenu.SmtpServer = SMTPServer.Text
            If My.Computer.Registry.GetValue(StartMenu.hkey, "SmtpUser", Nothing) <> SMTPUser.Text Then
                My.Computer.Registry.SetValue(StartMenu.hkey, "SmtpUser", SMTPUser.Text)
            End If
            StartMenu.SmtpUser = SMTPUser.Text
            If My.Computer.Registry.GetValue(StartMenu.hkey, "SmtpAbs", Nothing) <> SMTPPostfach.Text Then
                My.Computer.Registry.SetValue(StartMenu.hkey, "SmtpAbs", SMTPPostfach.Text)
            End If
            StartMenu.SmtpAbs = SMTPPostfach.Text
            Try
                If EnKrypt(My.Computer.Registry.GetValue(StartMenu.hkey, "SmtpPw", Nothing), "<encryption-key>") <> SMTPPw.Text Then
                    My.Computer.Registry.SetValue(StartMenu.hkey, "SmtpPw", Krypt(SMTPPw.Text, "<encryption-key>"))
                End If
            Catch ex As Exception
            End Try

            StartMenu.SmtpPassw = SMTPPw.Text
            If My.Computer.Registry.GetValue(StartMenu.hkey, "SmtpPort", Nothing) <> SmtpPort.Text Then
                My.Computer.Registry.SetValue(StartMenu.hkey, "SmtpPort", SmtpPort.Text)
            End If
            Dim iptest As Integer
            ' The implicit conversion throws for text such as "" or "abc", and the port then falls
            ' back to "25". A value like "587" passes unchanged into StartMenu.SmtpPort.
            Try
                iptest = SmtpPort.Text
            Catch ex As Exception
                SmtpPort.Text = "25"
            End Try
            StartMenu.SmtpPort = SmtpPort.Text
            If My.Computer.Registry.GetValue(StartMenu.hkey, "SmtpSSL", Nothing) <> SmtpSSL.Checked.ToString Then
                My.Computer.Registry.SetValue(StartMenu.hkey, "SmtpSSL", SmtpSSL.Checked.ToString)
            End If
            StartMenu.SmtpSSL = SmtpSSL.Checked

            If My.Computer.Registry.GetValue(StartMenu.hkey, "DatenDB", Nothing) <> DbName.Text Then
                My.Computer.Registry.SetValue(StartMenu.hkey, "DatenDB", DbName.Text)
            End If
            If My.Computer.Registry.GetValue(StartMenu.hkey, "DatenPfad", Nothing) <> DbPfad.Text Then
                My.Computer.Registry.SetValue(StartMenu.hkey, "DatenPfad", DbPfad.Text)
            End If
        Catch ex As Exception
            MsgBox("Bitte Schreibrechte für Registry prüfen" & vbNewLine & "Änderungen nicht gespeichert")
        End Try

    End Sub

    ''' <summary>
    ''' This handles Click rather than CheckedChanged, so setting Checked in the Load handler does
    ''' not run it. Tab stops change only when the user clicks. Checked gives TabSt = False, so Tab
    ''' skips the seven StartMenu fields.
    ''' </summary>
    Private Sub AutoSprung_CheckedChanged(sender As Object, e As EventArgs) Handles AutoSprung.Click
        Dim TabSt As Boolean
        If AutoSprung.Checked Then
            TabSt = False
            My.Settings.AutoSprung = True
        Else
            TabSt = True
            My.Settings.AutoSprung = False
        End If

        With StartMenu
            .Ref1.TabStop = TabSt
            .Ref2.TabStop = TabSt
            .EName2.TabStop = TabSt
            .EAnspr.TabStop = TabSt
            .EAdr2.TabStop = TabSt
            .ELand.TabStop = TabSt
            .ETele.TabStop = TabSt
        End With
    End Sub

    ''' <summary>
    ''' Abhol is stored as the string "1" or "0". The Load handler treats any value other than "0"
    ''' as checked.
    ''' </summary>
    Private Sub Abhol_CheckedChanged(sender As Object, e As EventArgs) Handles Abhol.Click
        If Abhol.Checked Then
            My.Settings.Abholung = "1"
        Else
            My.Settings.Abholung = "0"
        End If

    End Sub

    Private Sub VSDruck_CheckedChanged(sender As Object, e As EventArgs) Handles VSDruck.Click
        My.Settings.VSDruck = VSDruck.Checked
    End Sub

    Private Sub DbKompr_CheckedChanged(sender As Object, e As EventArgs) Handles DbKompr.Click
        My.Settings.DBKompress = DbKompr.Checked
    End Sub

    Private Sub SchPOD_CheckedChanged(sender As Object, e As EventArgs) Handles SchPOD.Click
        My.Settings.PodSchLoad = SchPOD.Checked
    End Sub

    Private Sub Proxy_TextChanged(sender As Object, e As EventArgs) Handles Proxy.TextChanged
        StartMenu.ftp_p = Proxy.Text
    End Sub

    Private Sub SchEMail_CheckedChanged(sender As Object, e As EventArgs) Handles SchEMail.CheckedChanged
        My.Settings.EMailSch = SchEMail.Checked
    End Sub

    Private Sub TestEmail_Click(sender As Object, e As EventArgs) Handles TestEmail.Click
        Dim Empf As String
        Dim smtp As New System.Net.Mail.SmtpClient
        Dim Mail As New System.Net.Mail.MailMessage

        ' Saving first keeps the registry and StartMenu in line with the boxes used for this test.
        Spei_Registry()
        Mail = New System.Net.Mail.MailMessage(SMTPPostfach.Text, "it@versand.example")
        Try
            Mail.From = New System.Net.Mail.MailAddress(SMTPPostfach.Text)
            Empf = InputBox("Emailadresse Empfänger (Test)")
            ' Cancelling or leaving the input box empty ends the test without sending. An invalid
            ' address throws in Add and lands in the Catch below.
            If Empf = "" Then Exit Sub
            Mail.To.Add(Empf)

        Catch ex As Exception
            MsgBox("Fehler EMail-Adresse. Email für Sendungsverfolgung nicht gesendet.")
            Exit Sub
        End Try

        Mail.Subject = "Test EMail-Versand"
        ' The body is built like a tracking mail from StartMenu's texts before and after, with
        ' TrackLink followed by a placeholder number.
        Mail.Body = MailText(StartMenu.TextVor, TrackLink & "xxxxxxx", StartMenu.TextNach)


        ' The client is built from the box values, not from StartMenu.
        smtp = SmtpVerb(SMTPServer.Text, SmtpPort.Text, SmtpSSL.Checked, SMTPUser.Text, SMTPPw.Text)
        Try
            smtp.Send(Mail)
            MsgBox("E-Mail Test erfolgreich")
        Catch ex As Exception
            MsgBox("E-Mail Test Fehler", MsgBoxStyle.Critical)
        End Try
        Mail.Dispose()
    End Sub

    Private Sub FtpTest_Click(sender As Object, e As EventArgs) Handles FtpTest.Click
        ' The dialog is never shown. It only holds the file name and folder for the test file.
        Dim DatSave As New SaveFileDialog

        Spei_Registry()
        ' A False from FtpOpen means no connection, and the test jumps straight to closing.
        If Not StartMenu.mcl.FtpOpen(StartMenu.ftp_u, StartMenu.ftp_s, StartMenu.ftp_p) Then
            MsgBox("Test SFTP-Verbindung mit Fehler") : GoTo FtpEnde 'Fehler beim Versand
        End If
        Try
            DatSave.FileName = "Eldedex" + StartMenu.Kunde + ".test"
            DatSave.InitialDirectory = StartMenu.ExpPfad
            ' File number 1 holds a file in ExpPfad containing only the header line. DateiSenden
            ' returns 0 on failure.
            FileOpen(1, DatSave.InitialDirectory & "/" & DatSave.FileName, OpenMode.Output)
            PrintLine(1, "Version;ELDEDEXNr;Ref1;Ref2;Anr;AName;AName2;AAnspr;AStrasse;AHnr;ALKZ;APLZ;AOrt;ATelefon;ENr;EName;ENAme2;EAnspr;EStrasse;EHnr;EAdr2;ELKZ;EPLZ;EOrt;ETelefon;ETermin;EVon;EBis;EBest;PODArt;PODMeld;EPerszu;EZustell;EBestschick;ENachn;ENachnWert;ENachnArt;EZuVers;EZuWert;Inhalt;Rechan;Gewicht;Packstueck;VArt;VProd;AuftDat;NotizK;NotizE;NotizI;DDP;AbName;AbName2;AbAnspr;AbStrasse;AbHnr;AbAdr2;AbLKZ;AbPLZ;AbOrt;AbTelefon;AbDatum;AbVon;AbBis;UmstText1;UmstText2")
            FileClose(1)
            If StartMenu.mcl.DateiSenden(StartMenu.FtpPfad, StartMenu.ExpPfad, DatSave.FileName) = 0 Then
                MsgBox("Fehler beim Senden der Test-Datei") : GoTo FtpEnde 'Fehler Versand
            End If
        Catch ex As Exception
            MsgBox("Fehler beim Senden der Test-Datei") : GoTo FtpEnde 'Fehler Versand
        End Try
        Try
            ' The local copy is deleted before the download, so a file that reappears in ExpPfad
            ' can only have come back from the server.
            Kill(DatSave.InitialDirectory & "/" & DatSave.FileName)
            If StartMenu.mcl.DateiEmpfang(StartMenu.FtpPfad, DatSave.FileName, StartMenu.ExpPfad) = 0 Then
                MsgBox("Fehler beim Lesen der Test-Datei") : GoTo FtpEnde 'Fehler Empfang 
            End If
            ' The second Kill removes the downloaded copy, and DeleteFile removes the test file
            ' from the server.
            Kill(DatSave.InitialDirectory & "/" & DatSave.FileName)
            StartMenu.mcl.DeleteFile(StartMenu.FtpPfad + "/" + DatSave.FileName)
        Catch ex As Exception
            MsgBox("Fehler beim Lesen der Test-Datei") : GoTo FtpEnde 'Fehler Empfang 
        End Try
        MsgBox("Test SFTP-Verbindung erfolgreich")
FtpEnde:
        ' Reached on success and after every failure. Errors while closing are ignored so the
        ' dialog stays usable.
        Try
            StartMenu.mcl.FtpClose()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' The import interval and file mask go straight into My.Settings on each keystroke.
    ''' </summary>
    Private Sub ImpTakt_TextChanged(sender As Object, e As EventArgs) Handles ImpTakt.TextChanged
        My.Settings.ImportTakt = ImpTakt.Text
    End Sub

    Private Sub ImpDatMask_TextChanged(sender As Object, e As EventArgs) Handles ImpDatMask.TextChanged
        My.Settings.ImpDateiMask = ImpDatMask.Text
    End Sub

    Private Sub L4x6_CheckedChanged(sender As Object, e As EventArgs) Handles L4x6.CheckedChanged
        My.Settings.LabelDr = L4x6.Checked
    End Sub
End Class
