<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AuftragsBearbeitung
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AuftragsBearbeitung))
        Me.POD = New System.Windows.Forms.RichTextBox()
        Me.ZaeSend = New System.Windows.Forms.Label()
        Me.AnzahlSend = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Anzeigen = New System.Windows.Forms.Button()
        Me.Markier = New System.Windows.Forms.Button()
        Me.AnzBear = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.KalSuch = New System.Windows.Forms.Button()
        Me.TMoVor = New System.Windows.Forms.Button()
        Me.TermAnz = New System.Windows.Forms.Label()
        Me.TAlle = New System.Windows.Forms.Button()
        Me.TMoRue = New System.Windows.Forms.Button()
        Me.THeute = New System.Windows.Forms.Button()
        Me.TVor = New System.Windows.Forms.Button()
        Me.Tzrueck = New System.Windows.Forms.Button()
        Me.zurueck2 = New System.Windows.Forms.Button()
        Me.such3 = New System.Windows.Forms.ComboBox()
        Me.L_Satz = New System.Windows.Forms.Button()
        Me.AKzneu = New System.Windows.Forms.CheckBox()
        Me.such1 = New System.Windows.Forms.TextBox()
        Me.AKzSend = New System.Windows.Forms.CheckBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Feld_Name = New System.Windows.Forms.ComboBox()
        Me.Auft_anz = New System.Windows.Forms.DataGridView()
        Me.AuftDatDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AuftragMEX = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Referenz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Versandart = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GewichtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PackstueckDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Empfänger = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EOrtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Absender = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.SendKZ = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.SendKZ2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.AuftragBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_off = New Kunden_Offline.db_auf_off()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Kalender = New System.Windows.Forms.MonthCalendar()
        Me.Abbruch = New System.Windows.Forms.Button()
        Me.Senden = New System.Windows.Forms.Button()
        Me.Beenden = New System.Windows.Forms.Button()
        Me.SendText = New System.Windows.Forms.Label()
        Me.TBis = New System.Windows.Forms.Button()
        Me.AuftragTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.AuftragTableAdapter()
        Me.VersArtBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.VersArtTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.VersArtTableAdapter()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Auft_anz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuftragBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VersArtBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'POD
        '
        Me.POD.BackColor = System.Drawing.SystemColors.Info
        Me.POD.Location = New System.Drawing.Point(430, 170)
        Me.POD.Name = "POD"
        Me.POD.Size = New System.Drawing.Size(413, 63)
        Me.POD.TabIndex = 17
        Me.POD.Text = ""
        Me.POD.Visible = False
        '
        'ZaeSend
        '
        Me.ZaeSend.AutoSize = True
        Me.ZaeSend.Location = New System.Drawing.Point(153, 437)
        Me.ZaeSend.Name = "ZaeSend"
        Me.ZaeSend.Size = New System.Drawing.Size(0, 13)
        Me.ZaeSend.TabIndex = 20
        '
        'AnzahlSend
        '
        Me.AnzahlSend.AutoSize = True
        Me.AnzahlSend.Location = New System.Drawing.Point(33, 437)
        Me.AnzahlSend.Name = "AnzahlSend"
        Me.AnzahlSend.Size = New System.Drawing.Size(103, 13)
        Me.AnzahlSend.TabIndex = 19
        Me.AnzahlSend.Text = "Anzahl Sendungen: "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Anzeigen)
        Me.GroupBox5.Controls.Add(Me.Markier)
        Me.GroupBox5.Controls.Add(Me.AnzBear)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.zurueck2)
        Me.GroupBox5.Controls.Add(Me.such3)
        Me.GroupBox5.Controls.Add(Me.L_Satz)
        Me.GroupBox5.Controls.Add(Me.AKzneu)
        Me.GroupBox5.Controls.Add(Me.such1)
        Me.GroupBox5.Controls.Add(Me.AKzSend)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Feld_Name)
        Me.GroupBox5.Location = New System.Drawing.Point(27, 462)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(954, 90)
        Me.GroupBox5.TabIndex = 18
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Suchen und Löschen"
        '
        'Anzeigen
        '
        Me.Anzeigen.Location = New System.Drawing.Point(718, 54)
        Me.Anzeigen.Name = "Anzeigen"
        Me.Anzeigen.Size = New System.Drawing.Size(84, 22)
        Me.Anzeigen.TabIndex = 18
        Me.Anzeigen.Text = "Anzeigen"
        Me.Anzeigen.UseVisualStyleBackColor = True
        Me.Anzeigen.Visible = False
        '
        'Markier
        '
        Me.Markier.Location = New System.Drawing.Point(833, 54)
        Me.Markier.Name = "Markier"
        Me.Markier.Size = New System.Drawing.Size(84, 22)
        Me.Markier.TabIndex = 17
        Me.Markier.Text = "Markieren an"
        Me.Markier.UseVisualStyleBackColor = True
        '
        'AnzBear
        '
        Me.AnzBear.Location = New System.Drawing.Point(718, 22)
        Me.AnzBear.Name = "AnzBear"
        Me.AnzBear.Size = New System.Drawing.Size(84, 22)
        Me.AnzBear.TabIndex = 16
        Me.AnzBear.Text = "Bearbeiten"
        Me.AnzBear.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.KalSuch)
        Me.GroupBox6.Controls.Add(Me.TMoVor)
        Me.GroupBox6.Controls.Add(Me.TermAnz)
        Me.GroupBox6.Controls.Add(Me.TAlle)
        Me.GroupBox6.Controls.Add(Me.TMoRue)
        Me.GroupBox6.Controls.Add(Me.THeute)
        Me.GroupBox6.Controls.Add(Me.TVor)
        Me.GroupBox6.Controls.Add(Me.Tzrueck)
        Me.GroupBox6.Location = New System.Drawing.Point(360, 9)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(235, 70)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Termin-Auswahl"
        '
        'KalSuch
        '
        Me.KalSuch.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.KalSuch.FlatAppearance.BorderSize = 0
        Me.KalSuch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.KalSuch.Image = CType(resources.GetObject("KalSuch.Image"), System.Drawing.Image)
        Me.KalSuch.Location = New System.Drawing.Point(176, 19)
        Me.KalSuch.Name = "KalSuch"
        Me.KalSuch.Size = New System.Drawing.Size(23, 22)
        Me.KalSuch.TabIndex = 23
        Me.KalSuch.TabStop = False
        Me.KalSuch.UseVisualStyleBackColor = True
        '
        'TMoVor
        '
        Me.TMoVor.Location = New System.Drawing.Point(61, 45)
        Me.TMoVor.Name = "TMoVor"
        Me.TMoVor.Size = New System.Drawing.Size(45, 22)
        Me.TMoVor.TabIndex = 6
        Me.TMoVor.Text = "Mo -->"
        Me.TMoVor.UseVisualStyleBackColor = True
        '
        'TermAnz
        '
        Me.TermAnz.AutoSize = True
        Me.TermAnz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TermAnz.ForeColor = System.Drawing.Color.Red
        Me.TermAnz.Location = New System.Drawing.Point(162, 50)
        Me.TermAnz.MinimumSize = New System.Drawing.Size(50, 0)
        Me.TermAnz.Name = "TermAnz"
        Me.TermAnz.Size = New System.Drawing.Size(50, 13)
        Me.TermAnz.TabIndex = 5
        Me.TermAnz.Text = "Heute"
        Me.TermAnz.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TAlle
        '
        Me.TAlle.Location = New System.Drawing.Point(111, 45)
        Me.TAlle.Name = "TAlle"
        Me.TAlle.Size = New System.Drawing.Size(45, 22)
        Me.TAlle.TabIndex = 4
        Me.TAlle.Text = "Alle"
        Me.TAlle.UseVisualStyleBackColor = True
        '
        'TMoRue
        '
        Me.TMoRue.Location = New System.Drawing.Point(11, 45)
        Me.TMoRue.Name = "TMoRue"
        Me.TMoRue.Size = New System.Drawing.Size(45, 22)
        Me.TMoRue.TabIndex = 3
        Me.TMoRue.Text = "<-- Mo"
        Me.TMoRue.UseVisualStyleBackColor = True
        '
        'THeute
        '
        Me.THeute.Location = New System.Drawing.Point(111, 19)
        Me.THeute.Name = "THeute"
        Me.THeute.Size = New System.Drawing.Size(45, 22)
        Me.THeute.TabIndex = 2
        Me.THeute.Text = "Heute"
        Me.THeute.UseVisualStyleBackColor = True
        '
        'TVor
        '
        Me.TVor.Location = New System.Drawing.Point(61, 19)
        Me.TVor.Name = "TVor"
        Me.TVor.Size = New System.Drawing.Size(45, 22)
        Me.TVor.TabIndex = 1
        Me.TVor.Text = "-->"
        Me.TVor.UseVisualStyleBackColor = True
        '
        'Tzrueck
        '
        Me.Tzrueck.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.Tzrueck.Location = New System.Drawing.Point(11, 19)
        Me.Tzrueck.Name = "Tzrueck"
        Me.Tzrueck.Size = New System.Drawing.Size(45, 22)
        Me.Tzrueck.TabIndex = 0
        Me.Tzrueck.Text = "<--"
        Me.Tzrueck.UseVisualStyleBackColor = True
        '
        'zurueck2
        '
        Me.zurueck2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.zurueck2.Location = New System.Drawing.Point(833, 21)
        Me.zurueck2.Name = "zurueck2"
        Me.zurueck2.Size = New System.Drawing.Size(84, 22)
        Me.zurueck2.TabIndex = 13
        Me.zurueck2.Text = "Zurück"
        Me.zurueck2.UseVisualStyleBackColor = True
        '
        'such3
        '
        Me.such3.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.such3.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.such3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.such3.FormattingEnabled = True
        Me.such3.Location = New System.Drawing.Point(194, 20)
        Me.such3.Name = "such3"
        Me.such3.Size = New System.Drawing.Size(126, 21)
        Me.such3.TabIndex = 10
        Me.such3.Visible = False
        '
        'L_Satz
        '
        Me.L_Satz.Image = My.Resources.Resources.loeschen
        Me.L_Satz.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.L_Satz.Location = New System.Drawing.Point(606, 22)
        Me.L_Satz.Name = "L_Satz"
        Me.L_Satz.Size = New System.Drawing.Size(84, 22)
        Me.L_Satz.TabIndex = 12
        Me.L_Satz.Text = "   Löschen"
        Me.L_Satz.UseVisualStyleBackColor = True
        '
        'AKzneu
        '
        Me.AKzneu.AutoSize = True
        Me.AKzneu.Checked = True
        Me.AKzneu.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AKzneu.Location = New System.Drawing.Point(219, 57)
        Me.AKzneu.Name = "AKzneu"
        Me.AKzneu.Size = New System.Drawing.Size(93, 17)
        Me.AKzneu.TabIndex = 8
        Me.AKzneu.Text = "neue Aufträge"
        Me.AKzneu.UseVisualStyleBackColor = True
        '
        'such1
        '
        Me.such1.Location = New System.Drawing.Point(194, 22)
        Me.such1.Name = "such1"
        Me.such1.Size = New System.Drawing.Size(127, 20)
        Me.such1.TabIndex = 4
        '
        'AKzSend
        '
        Me.AKzSend.AutoSize = True
        Me.AKzSend.Checked = True
        Me.AKzSend.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AKzSend.Location = New System.Drawing.Point(94, 57)
        Me.AKzSend.Name = "AKzSend"
        Me.AKzSend.Size = New System.Drawing.Size(119, 17)
        Me.AKzSend.TabIndex = 7
        Me.AKzSend.Text = "gesendete Aufträge"
        Me.AKzSend.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(22, 28)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 13)
        Me.Label27.TabIndex = 3
        Me.Label27.Text = "Feldname"
        '
        'Feld_Name
        '
        Me.Feld_Name.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.Feld_Name.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Feld_Name.FormattingEnabled = True
        Me.Feld_Name.Items.AddRange(New Object() {"Versand-Nr", "Referenz", "Versandart", "Empfänger", "Absender"})
        Me.Feld_Name.Location = New System.Drawing.Point(94, 22)
        Me.Feld_Name.Name = "Feld_Name"
        Me.Feld_Name.Size = New System.Drawing.Size(94, 21)
        Me.Feld_Name.TabIndex = 2
        '
        'Auft_anz
        '
        Me.Auft_anz.AllowUserToAddRows = False
        Me.Auft_anz.AllowUserToDeleteRows = False
        Me.Auft_anz.AutoGenerateColumns = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Auft_anz.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Auft_anz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Auft_anz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AuftDatDataGridViewTextBoxColumn, Me.AuftragMEX, Me.Referenz, Me.Versandart, Me.GewichtDataGridViewTextBoxColumn, Me.PackstueckDataGridViewTextBoxColumn, Me.Empfänger, Me.EOrtDataGridViewTextBoxColumn, Me.Absender, Me.SendKZ, Me.SendKZ2})
        Me.Auft_anz.DataSource = Me.AuftragBindingSource
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Auft_anz.DefaultCellStyle = DataGridViewCellStyle4
        Me.Auft_anz.Location = New System.Drawing.Point(27, 24)
        Me.Auft_anz.Name = "Auft_anz"
        Me.Auft_anz.RowHeadersWidth = 20
        Me.Auft_anz.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Auft_anz.Size = New System.Drawing.Size(959, 406)
        Me.Auft_anz.TabIndex = 16
        '
        'AuftDatDataGridViewTextBoxColumn
        '
        Me.AuftDatDataGridViewTextBoxColumn.DataPropertyName = "AuftDat"
        Me.AuftDatDataGridViewTextBoxColumn.HeaderText = "Datum"
        Me.AuftDatDataGridViewTextBoxColumn.Name = "AuftDatDataGridViewTextBoxColumn"
        Me.AuftDatDataGridViewTextBoxColumn.Width = 65
        '
        'AuftragMEX
        '
        Me.AuftragMEX.DataPropertyName = "MEXNr"
        Me.AuftragMEX.HeaderText = "Versand-Nr"
        Me.AuftragMEX.Name = "AuftragMEX"
        Me.AuftragMEX.Width = 90
        '
        'Referenz
        '
        Me.Referenz.DataPropertyName = "Ref1"
        Me.Referenz.HeaderText = "Referenz"
        Me.Referenz.Name = "Referenz"
        Me.Referenz.Width = 90
        '
        'Versandart
        '
        Me.Versandart.DataPropertyName = "VArt"
        Me.Versandart.HeaderText = "Versandart"
        Me.Versandart.Name = "Versandart"
        Me.Versandart.Width = 155
        '
        'GewichtDataGridViewTextBoxColumn
        '
        Me.GewichtDataGridViewTextBoxColumn.DataPropertyName = "Gewicht"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GewichtDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.GewichtDataGridViewTextBoxColumn.HeaderText = "Gewicht"
        Me.GewichtDataGridViewTextBoxColumn.Name = "GewichtDataGridViewTextBoxColumn"
        Me.GewichtDataGridViewTextBoxColumn.Width = 60
        '
        'PackstueckDataGridViewTextBoxColumn
        '
        Me.PackstueckDataGridViewTextBoxColumn.DataPropertyName = "Packstueck"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PackstueckDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle2
        Me.PackstueckDataGridViewTextBoxColumn.HeaderText = "Pstck"
        Me.PackstueckDataGridViewTextBoxColumn.Name = "PackstueckDataGridViewTextBoxColumn"
        Me.PackstueckDataGridViewTextBoxColumn.Width = 40
        '
        'Empfänger
        '
        Me.Empfänger.DataPropertyName = "EName"
        Me.Empfänger.HeaderText = "Empfänger"
        Me.Empfänger.Name = "Empfänger"
        Me.Empfänger.Width = 150
        '
        'EOrtDataGridViewTextBoxColumn
        '
        Me.EOrtDataGridViewTextBoxColumn.DataPropertyName = "EOrt"
        Me.EOrtDataGridViewTextBoxColumn.HeaderText = "Empfänger Ort"
        Me.EOrtDataGridViewTextBoxColumn.Name = "EOrtDataGridViewTextBoxColumn"
        '
        'Absender
        '
        Me.Absender.DataPropertyName = "AName"
        Me.Absender.HeaderText = "Absender"
        Me.Absender.Name = "Absender"
        Me.Absender.Width = 150
        '
        'SendKZ
        '
        Me.SendKZ.DataPropertyName = "SendKZ"
        Me.SendKZ.HeaderText = "SkZ"
        Me.SendKZ.Name = "SendKZ"
        Me.SendKZ.ReadOnly = True
        Me.SendKZ.Width = 30
        '
        'SendKZ2
        '
        Me.SendKZ2.DataPropertyName = "SendKZ2"
        Me.SendKZ2.HeaderText = "SendKZ2"
        Me.SendKZ2.Name = "SendKZ2"
        Me.SendKZ2.Visible = False
        '
        'AuftragBindingSource
        '
        Me.AuftragBindingSource.AllowNew = False
        Me.AuftragBindingSource.DataMember = "Auftrag"
        Me.AuftragBindingSource.DataSource = Me.Db_auf_off
        '
        'Db_auf_off
        '
        Me.Db_auf_off.DataSetName = "db_auf_off"
        Me.Db_auf_off.EnforceConstraints = False
        Me.Db_auf_off.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Timer1
        '
        '
        'Kalender
        '
        Me.Kalender.Location = New System.Drawing.Point(557, 397)
        Me.Kalender.Name = "Kalender"
        Me.Kalender.TabIndex = 21
        Me.Kalender.Visible = False
        '
        'Abbruch
        '
        Me.Abbruch.Location = New System.Drawing.Point(630, 437)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(84, 22)
        Me.Abbruch.TabIndex = 24
        Me.Abbruch.Text = "Zurück"
        Me.Abbruch.UseVisualStyleBackColor = True
        Me.Abbruch.Visible = False
        '
        'Senden
        '
        Me.Senden.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Senden.Location = New System.Drawing.Point(745, 436)
        Me.Senden.Name = "Senden"
        Me.Senden.Size = New System.Drawing.Size(84, 22)
        Me.Senden.TabIndex = 23
        Me.Senden.Text = "Senden"
        Me.Senden.UseVisualStyleBackColor = True
        Me.Senden.Visible = False
        '
        'Beenden
        '
        Me.Beenden.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Beenden.Location = New System.Drawing.Point(860, 436)
        Me.Beenden.Name = "Beenden"
        Me.Beenden.Size = New System.Drawing.Size(84, 22)
        Me.Beenden.TabIndex = 25
        Me.Beenden.Text = "Beenden"
        Me.Beenden.UseVisualStyleBackColor = True
        Me.Beenden.Visible = False
        '
        'SendText
        '
        Me.SendText.AutoSize = True
        Me.SendText.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SendText.Location = New System.Drawing.Point(227, 5)
        Me.SendText.Name = "SendText"
        Me.SendText.Size = New System.Drawing.Size(490, 16)
        Me.SendText.TabIndex = 26
        Me.SendText.Text = "Aktuelle Auftragsliste - Übertragung zur PELVARIO Logistik GmbH"
        Me.SendText.Visible = False
        '
        'TBis
        '
        Me.TBis.Location = New System.Drawing.Point(498, 437)
        Me.TBis.Name = "TBis"
        Me.TBis.Size = New System.Drawing.Size(45, 22)
        Me.TBis.TabIndex = 27
        Me.TBis.TabStop = False
        Me.TBis.Text = "Bis"
        Me.TBis.UseVisualStyleBackColor = True
        Me.TBis.Visible = False
        '
        'AuftragTableAdapter
        '
        Me.AuftragTableAdapter.ClearBeforeFill = True
        '
        'VersArtBindingSource
        '
        Me.VersArtBindingSource.DataMember = "VersArt"
        Me.VersArtBindingSource.DataSource = Me.Db_auf_off
        '
        'VersArtTableAdapter
        '
        Me.VersArtTableAdapter.ClearBeforeFill = True
        '
        'AuftragsBearbeitung
        '
        Me.AcceptButton = Me.AnzBear
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.zurueck2
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.TBis)
        Me.Controls.Add(Me.SendText)
        Me.Controls.Add(Me.Beenden)
        Me.Controls.Add(Me.Abbruch)
        Me.Controls.Add(Me.Senden)
        Me.Controls.Add(Me.Kalender)
        Me.Controls.Add(Me.POD)
        Me.Controls.Add(Me.ZaeSend)
        Me.Controls.Add(Me.AnzahlSend)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Auft_anz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AuftragsBearbeitung"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "AuftragsBearbeitung"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.Auft_anz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuftragBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VersArtBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents POD As RichTextBox
    Friend WithEvents ZaeSend As System.Windows.Forms.Label
    Friend WithEvents AnzahlSend As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents AnzBear As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TMoVor As System.Windows.Forms.Button
    Friend WithEvents TermAnz As System.Windows.Forms.Label
    Friend WithEvents TAlle As System.Windows.Forms.Button
    Friend WithEvents TMoRue As System.Windows.Forms.Button
    Friend WithEvents THeute As System.Windows.Forms.Button
    Friend WithEvents TVor As System.Windows.Forms.Button
    Friend WithEvents Tzrueck As System.Windows.Forms.Button
    Friend WithEvents zurueck2 As System.Windows.Forms.Button
    Friend WithEvents such3 As System.Windows.Forms.ComboBox
    Friend WithEvents L_Satz As System.Windows.Forms.Button
    Friend WithEvents AKzneu As System.Windows.Forms.CheckBox
    Friend WithEvents such1 As System.Windows.Forms.TextBox
    Friend WithEvents AKzSend As System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Feld_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Auft_anz As System.Windows.Forms.DataGridView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Db_auf_off As Kunden_Offline.db_auf_off
    Friend WithEvents AuftragBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AuftragTableAdapter As Kunden_Offline.db_auf_offTableAdapters.AuftragTableAdapter
    Friend WithEvents KalSuch As System.Windows.Forms.Button
    Friend WithEvents Kalender As System.Windows.Forms.MonthCalendar
    Friend WithEvents Markier As System.Windows.Forms.Button
    Friend WithEvents Anzeigen As System.Windows.Forms.Button
    Friend WithEvents Abbruch As System.Windows.Forms.Button
    Friend WithEvents Senden As System.Windows.Forms.Button
    Friend WithEvents Beenden As System.Windows.Forms.Button
    Friend WithEvents SendText As System.Windows.Forms.Label
    Friend WithEvents TBis As System.Windows.Forms.Button
    Friend WithEvents VersArtBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents VersArtTableAdapter As Kunden_Offline.db_auf_offTableAdapters.VersArtTableAdapter
    Friend WithEvents AuftDatDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AuftragMEX As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Referenz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Versandart As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GewichtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackstueckDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Empfänger As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EOrtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Absender As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SendKZ As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents SendKZ2 As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
