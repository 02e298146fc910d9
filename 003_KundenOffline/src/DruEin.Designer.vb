<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DruEin
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Exem2 = New System.Windows.Forms.ComboBox()
        Me.Exem1 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Drucker2 = New System.Windows.Forms.ComboBox()
        Me.Drucker1 = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.zurueck = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.SchEMail = New System.Windows.Forms.CheckBox()
        Me.SchPOD = New System.Windows.Forms.CheckBox()
        Me.Abhol = New System.Windows.Forms.CheckBox()
        Me.DbKompr = New System.Windows.Forms.CheckBox()
        Me.VSDruck = New System.Windows.Forms.CheckBox()
        Me.AutoSprung = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.KundenNr = New System.Windows.Forms.TextBox()
        Me.DbPfad = New System.Windows.Forms.TextBox()
        Me.DbName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TestEmail = New System.Windows.Forms.Button()
        Me.SmtpSSL = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SmtpPort = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.SMTPPw = New System.Windows.Forms.TextBox()
        Me.SMTPUser = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SMTPPostfach = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SMTPServer = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.FtpTest = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Proxy = New System.Windows.Forms.TextBox()
        Me.FTPUser = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.FTPPfad = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.FTPServer = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.DruckerLabel = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.L4x6 = New System.Windows.Forms.CheckBox()
        Me.ImpDatMask = New System.Windows.Forms.TextBox()
        Me.ImpTakt = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'Exem2
        '
        Me.Exem2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Exem2.FormattingEnabled = True
        Me.Exem2.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.Exem2.Location = New System.Drawing.Point(554, 49)
        Me.Exem2.Name = "Exem2"
        Me.Exem2.Size = New System.Drawing.Size(59, 21)
        Me.Exem2.TabIndex = 15
        '
        'Exem1
        '
        Me.Exem1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Exem1.FormattingEnabled = True
        Me.Exem1.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5"})
        Me.Exem1.Location = New System.Drawing.Point(554, 23)
        Me.Exem1.Name = "Exem1"
        Me.Exem1.Size = New System.Drawing.Size(59, 21)
        Me.Exem1.TabIndex = 14
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(464, 50)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(84, 13)
        Me.Label33.TabIndex = 13
        Me.Label33.Text = "Druckexemplare"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(464, 26)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(84, 13)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Druckexemplare"
        '
        'Drucker2
        '
        Me.Drucker2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Drucker2.FormattingEnabled = True
        Me.Drucker2.Location = New System.Drawing.Point(229, 50)
        Me.Drucker2.Name = "Drucker2"
        Me.Drucker2.Size = New System.Drawing.Size(212, 21)
        Me.Drucker2.TabIndex = 11
        '
        'Drucker1
        '
        Me.Drucker1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Drucker1.FormattingEnabled = True
        Me.Drucker1.Location = New System.Drawing.Point(229, 23)
        Me.Drucker1.Name = "Drucker1"
        Me.Drucker1.Size = New System.Drawing.Size(212, 21)
        Me.Drucker1.TabIndex = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(26, 52)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(180, 13)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Drucker für Tagesabschlussprotokoll"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(26, 26)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(133, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "Drucker für Versandschein"
        '
        'zurueck
        '
        Me.zurueck.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.zurueck.Location = New System.Drawing.Point(787, 513)
        Me.zurueck.Name = "zurueck"
        Me.zurueck.Size = New System.Drawing.Size(77, 24)
        Me.zurueck.TabIndex = 16
        Me.zurueck.Text = "Zurück"
        Me.zurueck.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.Label31)
        Me.GroupBox1.Controls.Add(Me.Exem2)
        Me.GroupBox1.Controls.Add(Me.Drucker1)
        Me.GroupBox1.Controls.Add(Me.Exem1)
        Me.GroupBox1.Controls.Add(Me.Drucker2)
        Me.GroupBox1.Controls.Add(Me.Label33)
        Me.GroupBox1.Controls.Add(Me.Label32)
        Me.GroupBox1.Location = New System.Drawing.Point(96, 19)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(760, 83)
        Me.GroupBox1.TabIndex = 17
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Druckeinstellungen"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.SchEMail)
        Me.GroupBox2.Controls.Add(Me.SchPOD)
        Me.GroupBox2.Controls.Add(Me.Abhol)
        Me.GroupBox2.Controls.Add(Me.DbKompr)
        Me.GroupBox2.Controls.Add(Me.VSDruck)
        Me.GroupBox2.Controls.Add(Me.AutoSprung)
        Me.GroupBox2.Location = New System.Drawing.Point(96, 107)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(383, 108)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Optionen"
        '
        'SchEMail
        '
        Me.SchEMail.AutoSize = True
        Me.SchEMail.Location = New System.Drawing.Point(205, 71)
        Me.SchEMail.Name = "SchEMail"
        Me.SchEMail.Size = New System.Drawing.Size(160, 17)
        Me.SchEMail.TabIndex = 5
        Me.SchEMail.Text = "Emailversand Tracking POD"
        Me.SchEMail.UseVisualStyleBackColor = True
        '
        'SchPOD
        '
        Me.SchPOD.AutoSize = True
        Me.SchPOD.Checked = True
        Me.SchPOD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.SchPOD.Location = New System.Drawing.Point(205, 48)
        Me.SchPOD.Name = "SchPOD"
        Me.SchPOD.Size = New System.Drawing.Size(161, 17)
        Me.SchPOD.TabIndex = 4
        Me.SchPOD.Text = "Auslieferdaten autom. Laden"
        Me.SchPOD.UseVisualStyleBackColor = True
        '
        'Abhol
        '
        Me.Abhol.AutoSize = True
        Me.Abhol.Checked = True
        Me.Abhol.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Abhol.Location = New System.Drawing.Point(205, 25)
        Me.Abhol.Name = "Abhol"
        Me.Abhol.Size = New System.Drawing.Size(139, 17)
        Me.Abhol.TabIndex = 3
        Me.Abhol.Text = "Abholauftrag generieren"
        Me.Abhol.UseVisualStyleBackColor = True
        '
        'DbKompr
        '
        Me.DbKompr.AutoSize = True
        Me.DbKompr.Location = New System.Drawing.Point(23, 71)
        Me.DbKompr.Name = "DbKompr"
        Me.DbKompr.Size = New System.Drawing.Size(161, 17)
        Me.DbKompr.TabIndex = 2
        Me.DbKompr.Text = "Datenbank sofort verdichten"
        Me.DbKompr.UseVisualStyleBackColor = True
        '
        'VSDruck
        '
        Me.VSDruck.AutoSize = True
        Me.VSDruck.Checked = True
        Me.VSDruck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VSDruck.Location = New System.Drawing.Point(23, 48)
        Me.VSDruck.Name = "VSDruck"
        Me.VSDruck.Size = New System.Drawing.Size(167, 17)
        Me.VSDruck.TabIndex = 1
        Me.VSDruck.Text = "Versandschein sofort drucken"
        Me.VSDruck.UseVisualStyleBackColor = True
        '
        'AutoSprung
        '
        Me.AutoSprung.AutoSize = True
        Me.AutoSprung.Checked = True
        Me.AutoSprung.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AutoSprung.Location = New System.Drawing.Point(23, 25)
        Me.AutoSprung.Name = "AutoSprung"
        Me.AutoSprung.Size = New System.Drawing.Size(143, 17)
        Me.AutoSprung.TabIndex = 0
        Me.AutoSprung.Text = "Auto Sprung Pflichtfelder"
        Me.AutoSprung.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.KundenNr)
        Me.GroupBox4.Controls.Add(Me.DbPfad)
        Me.GroupBox4.Controls.Add(Me.DbName)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Location = New System.Drawing.Point(96, 419)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(760, 88)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Systemeinstellungen - Ändern nur nach Rücksprache mit PELVARIO"
        '
        'KundenNr
        '
        Me.KundenNr.Enabled = False
        Me.KundenNr.Location = New System.Drawing.Point(80, 55)
        Me.KundenNr.Name = "KundenNr"
        Me.KundenNr.Size = New System.Drawing.Size(49, 20)
        Me.KundenNr.TabIndex = 6
        '
        'DbPfad
        '
        Me.DbPfad.Location = New System.Drawing.Point(353, 25)
        Me.DbPfad.Name = "DbPfad"
        Me.DbPfad.Size = New System.Drawing.Size(282, 20)
        Me.DbPfad.TabIndex = 5
        '
        'DbName
        '
        Me.DbName.Location = New System.Drawing.Point(80, 25)
        Me.DbName.Name = "DbName"
        Me.DbName.Size = New System.Drawing.Size(121, 20)
        Me.DbName.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 58)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "Kunden-Nr"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(230, 28)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(117, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Datenbank Speicherort"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 28)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "Datenbank"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TestEmail)
        Me.GroupBox3.Controls.Add(Me.SmtpSSL)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.SmtpPort)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.SMTPPw)
        Me.GroupBox3.Controls.Add(Me.SMTPUser)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.SMTPPostfach)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.SMTPServer)
        Me.GroupBox3.Location = New System.Drawing.Point(96, 335)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(760, 78)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Versandoptionen EMail für Tracking"
        '
        'TestEmail
        '
        Me.TestEmail.Location = New System.Drawing.Point(685, 43)
        Me.TestEmail.Name = "TestEmail"
        Me.TestEmail.Size = New System.Drawing.Size(55, 25)
        Me.TestEmail.TabIndex = 22
        Me.TestEmail.Text = "Test"
        Me.TestEmail.UseVisualStyleBackColor = True
        '
        'SmtpSSL
        '
        Me.SmtpSSL.AutoSize = True
        Me.SmtpSSL.Location = New System.Drawing.Point(403, 20)
        Me.SmtpSSL.Name = "SmtpSSL"
        Me.SmtpSSL.Size = New System.Drawing.Size(15, 14)
        Me.SmtpSSL.TabIndex = 21
        Me.SmtpSSL.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(369, 21)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 13)
        Me.Label13.TabIndex = 20
        Me.Label13.Text = "SSL"
        '
        'SmtpPort
        '
        Me.SmtpPort.Location = New System.Drawing.Point(327, 18)
        Me.SmtpPort.Name = "SmtpPort"
        Me.SmtpPort.Size = New System.Drawing.Size(30, 20)
        Me.SmtpPort.TabIndex = 19
        Me.SmtpPort.Text = "25"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(295, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(26, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Port"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(432, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "SMTP-Passwort"
        '
        'SMTPPw
        '
        Me.SMTPPw.Location = New System.Drawing.Point(521, 46)
        Me.SMTPPw.Name = "SMTPPw"
        Me.SMTPPw.Size = New System.Drawing.Size(121, 20)
        Me.SMTPPw.TabIndex = 11
        Me.SMTPPw.UseSystemPasswordChar = True
        '
        'SMTPUser
        '
        Me.SMTPUser.Location = New System.Drawing.Point(520, 20)
        Me.SMTPUser.Name = "SMTPUser"
        Me.SMTPUser.Size = New System.Drawing.Size(220, 20)
        Me.SMTPUser.TabIndex = 10
        Me.SMTPUser.Text = "it@versand.example"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(432, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "SMTP-User"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(11, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "SMTP-Versender"
        '
        'SMTPPostfach
        '
        Me.SMTPPostfach.Location = New System.Drawing.Point(131, 46)
        Me.SMTPPostfach.Name = "SMTPPostfach"
        Me.SMTPPostfach.Size = New System.Drawing.Size(149, 20)
        Me.SMTPPostfach.TabIndex = 5
        Me.SMTPPostfach.Text = "it@versand.example"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "SMTP-Server"
        '
        'SMTPServer
        '
        Me.SMTPServer.Location = New System.Drawing.Point(131, 19)
        Me.SMTPServer.Name = "SMTPServer"
        Me.SMTPServer.Size = New System.Drawing.Size(149, 20)
        Me.SMTPServer.TabIndex = 3
        Me.SMTPServer.Text = "smtp.strato.de"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.FtpTest)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Proxy)
        Me.GroupBox5.Controls.Add(Me.FTPUser)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.FTPPfad)
        Me.GroupBox5.Controls.Add(Me.Label11)
        Me.GroupBox5.Controls.Add(Me.FTPServer)
        Me.GroupBox5.Location = New System.Drawing.Point(96, 221)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(760, 108)
        Me.GroupBox5.TabIndex = 20
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Versandoptionen Sendungsdaten (SFTP)"
        '
        'FtpTest
        '
        Me.FtpTest.Location = New System.Drawing.Point(685, 68)
        Me.FtpTest.Name = "FtpTest"
        Me.FtpTest.Size = New System.Drawing.Size(55, 25)
        Me.FtpTest.TabIndex = 23
        Me.FtpTest.Text = "Test"
        Me.FtpTest.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(11, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Proxy-Server"
        '
        'Proxy
        '
        Me.Proxy.Location = New System.Drawing.Point(131, 73)
        Me.Proxy.Name = "Proxy"
        Me.Proxy.Size = New System.Drawing.Size(282, 20)
        Me.Proxy.TabIndex = 11
        '
        'FTPUser
        '
        Me.FTPUser.Location = New System.Drawing.Point(520, 20)
        Me.FTPUser.Name = "FTPUser"
        Me.FTPUser.ReadOnly = True
        Me.FTPUser.Size = New System.Drawing.Size(220, 20)
        Me.FTPUser.TabIndex = 10
        Me.FTPUser.Text = "ftp_user@versand.example"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(432, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(52, 13)
        Me.Label9.TabIndex = 9
        Me.Label9.Text = "FTP-User"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "FTP-Pfad"
        '
        'FTPPfad
        '
        Me.FTPPfad.Location = New System.Drawing.Point(131, 46)
        Me.FTPPfad.Name = "FTPPfad"
        Me.FTPPfad.ReadOnly = True
        Me.FTPPfad.Size = New System.Drawing.Size(282, 20)
        Me.FTPPfad.TabIndex = 5
        Me.FTPPfad.Text = "\daten"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(11, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "FTP-Server"
        '
        'FTPServer
        '
        Me.FTPServer.Location = New System.Drawing.Point(131, 19)
        Me.FTPServer.Name = "FTPServer"
        Me.FTPServer.ReadOnly = True
        Me.FTPServer.Size = New System.Drawing.Size(282, 20)
        Me.FTPServer.TabIndex = 3
        Me.FTPServer.Text = "ssh.strato.de"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.DruckerLabel)
        Me.GroupBox6.Controls.Add(Me.Label17)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.L4x6)
        Me.GroupBox6.Controls.Add(Me.ImpDatMask)
        Me.GroupBox6.Controls.Add(Me.ImpTakt)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Location = New System.Drawing.Point(485, 107)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(371, 107)
        Me.GroupBox6.TabIndex = 22
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Optionen autom. Sendungsimport"
        '
        'DruckerLabel
        '
        Me.DruckerLabel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.DruckerLabel.FormattingEnabled = True
        Me.DruckerLabel.Location = New System.Drawing.Point(126, 80)
        Me.DruckerLabel.Name = "DruckerLabel"
        Me.DruckerLabel.Size = New System.Drawing.Size(212, 21)
        Me.DruckerLabel.TabIndex = 11
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 81)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(69, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Labeldrucker"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 61)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 13)
        Me.Label16.TabIndex = 7
        Me.Label16.Text = "Labeldruck (4x6)"
        '
        'L4x6
        '
        Me.L4x6.AutoSize = True
        Me.L4x6.Location = New System.Drawing.Point(126, 64)
        Me.L4x6.Name = "L4x6"
        Me.L4x6.Size = New System.Drawing.Size(15, 14)
        Me.L4x6.TabIndex = 6
        Me.L4x6.UseVisualStyleBackColor = True
        '
        'ImpDatMask
        '
        Me.ImpDatMask.Location = New System.Drawing.Point(126, 41)
        Me.ImpDatMask.Name = "ImpDatMask"
        Me.ImpDatMask.Size = New System.Drawing.Size(182, 20)
        Me.ImpDatMask.TabIndex = 3
        Me.ImpDatMask.Text = "eldedex*.csv"
        '
        'ImpTakt
        '
        Me.ImpTakt.Location = New System.Drawing.Point(126, 18)
        Me.ImpTakt.Name = "ImpTakt"
        Me.ImpTakt.Size = New System.Drawing.Size(54, 20)
        Me.ImpTakt.TabIndex = 2
        Me.ImpTakt.Text = "2"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 41)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Import-Dateiname"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 21)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(86, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Import-Takt (in s)"
        '
        'DruEin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.zurueck
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.zurueck)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "DruEin"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "DruckEinstellungen"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Exem2 As System.Windows.Forms.ComboBox
    Friend WithEvents Exem1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Drucker2 As System.Windows.Forms.ComboBox
    Friend WithEvents Drucker1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents zurueck As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents AutoSprung As System.Windows.Forms.CheckBox
    Friend WithEvents VSDruck As System.Windows.Forms.CheckBox
    Friend WithEvents DbKompr As System.Windows.Forms.CheckBox
    Friend WithEvents Abhol As System.Windows.Forms.CheckBox
    Friend WithEvents SchPOD As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents KundenNr As System.Windows.Forms.TextBox
    Friend WithEvents DbPfad As System.Windows.Forms.TextBox
    Friend WithEvents DbName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SchEMail As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents SMTPPw As System.Windows.Forms.TextBox
    Friend WithEvents SMTPUser As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SMTPPostfach As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SMTPServer As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Proxy As System.Windows.Forms.TextBox
    Friend WithEvents FTPUser As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents FTPPfad As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents FTPServer As System.Windows.Forms.TextBox
    Friend WithEvents TestEmail As System.Windows.Forms.Button
    Friend WithEvents SmtpSSL As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents SmtpPort As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents FtpTest As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents ImpDatMask As System.Windows.Forms.TextBox
    Friend WithEvents ImpTakt As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents L4x6 As System.Windows.Forms.CheckBox
    Friend WithEvents DruckerLabel As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
End Class
