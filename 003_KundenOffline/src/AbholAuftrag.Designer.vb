<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AbholAuftrag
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AbholAuftrag))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Senden = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ATele = New System.Windows.Forms.MaskedTextBox()
        Me.AOrt = New System.Windows.Forms.TextBox()
        Me.APLZ = New System.Windows.Forms.TextBox()
        Me.AAdr2 = New System.Windows.Forms.TextBox()
        Me.ANr = New System.Windows.Forms.TextBox()
        Me.AAdr = New System.Windows.Forms.TextBox()
        Me.AAnspr = New System.Windows.Forms.TextBox()
        Me.AName = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DatSuch = New System.Windows.Forms.Button()
        Me.Abvon = New System.Windows.Forms.ComboBox()
        Me.Abbis = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Abdat = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.MaxAbm = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.MaxGew = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Anzpak = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Kalender = New System.Windows.Forms.MonthCalendar()
        Me.DatBox = New System.Windows.Forms.GroupBox()
        Me.zurueck = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.AG_Nr = New System.Windows.Forms.ComboBox()
        Me.AG_Name = New System.Windows.Forms.TextBox()
        Me.OrteD = New System.Windows.Forms.DataGridView()
        Me.PlzDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.OrtnameDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLZOrteBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_off = New Kunden_Offline.db_auf_off()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.ZInfo = New System.Windows.Forms.TextBox()
        Me.PLZ_OrteTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.PLZ_OrteTableAdapter()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.DatBox.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.OrteD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PLZOrteBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Senden
        '
        Me.Senden.Location = New System.Drawing.Point(750, 517)
        Me.Senden.Name = "Senden"
        Me.Senden.Size = New System.Drawing.Size(77, 24)
        Me.Senden.TabIndex = 17
        Me.Senden.Text = "Senden"
        Me.Senden.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ATele)
        Me.GroupBox1.Controls.Add(Me.AOrt)
        Me.GroupBox1.Controls.Add(Me.APLZ)
        Me.GroupBox1.Controls.Add(Me.AAdr2)
        Me.GroupBox1.Controls.Add(Me.ANr)
        Me.GroupBox1.Controls.Add(Me.AAdr)
        Me.GroupBox1.Controls.Add(Me.AAnspr)
        Me.GroupBox1.Controls.Add(Me.AName)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Location = New System.Drawing.Point(168, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(659, 212)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Abholung bei"
        '
        'ATele
        '
        Me.ATele.Location = New System.Drawing.Point(107, 181)
        Me.ATele.Mask = "000000000000000000000000000000"
        Me.ATele.Name = "ATele"
        Me.ATele.PromptChar = Global.Microsoft.VisualBasic.ChrW(32)
        Me.ATele.Size = New System.Drawing.Size(150, 20)
        Me.ATele.TabIndex = 9
        '
        'AOrt
        '
        Me.AOrt.BackColor = System.Drawing.Color.White
        Me.AOrt.Location = New System.Drawing.Point(107, 154)
        Me.AOrt.MaxLength = 30
        Me.AOrt.Name = "AOrt"
        Me.AOrt.Size = New System.Drawing.Size(246, 20)
        Me.AOrt.TabIndex = 8
        '
        'APLZ
        '
        Me.APLZ.BackColor = System.Drawing.Color.White
        Me.APLZ.Location = New System.Drawing.Point(107, 128)
        Me.APLZ.MaxLength = 5
        Me.APLZ.Name = "APLZ"
        Me.APLZ.Size = New System.Drawing.Size(60, 20)
        Me.APLZ.TabIndex = 7
        '
        'AAdr2
        '
        Me.AAdr2.BackColor = System.Drawing.Color.White
        Me.AAdr2.Location = New System.Drawing.Point(107, 103)
        Me.AAdr2.MaxLength = 30
        Me.AAdr2.Name = "AAdr2"
        Me.AAdr2.Size = New System.Drawing.Size(246, 20)
        Me.AAdr2.TabIndex = 6
        '
        'ANr
        '
        Me.ANr.BackColor = System.Drawing.Color.White
        Me.ANr.Location = New System.Drawing.Point(298, 77)
        Me.ANr.MaxLength = 10
        Me.ANr.Name = "ANr"
        Me.ANr.Size = New System.Drawing.Size(56, 20)
        Me.ANr.TabIndex = 5
        '
        'AAdr
        '
        Me.AAdr.BackColor = System.Drawing.Color.White
        Me.AAdr.Location = New System.Drawing.Point(107, 77)
        Me.AAdr.MaxLength = 30
        Me.AAdr.Name = "AAdr"
        Me.AAdr.Size = New System.Drawing.Size(184, 20)
        Me.AAdr.TabIndex = 4
        '
        'AAnspr
        '
        Me.AAnspr.BackColor = System.Drawing.Color.White
        Me.AAnspr.Location = New System.Drawing.Point(107, 51)
        Me.AAnspr.MaxLength = 30
        Me.AAnspr.Name = "AAnspr"
        Me.AAnspr.Size = New System.Drawing.Size(246, 20)
        Me.AAnspr.TabIndex = 3
        '
        'AName
        '
        Me.AName.BackColor = System.Drawing.Color.White
        Me.AName.Location = New System.Drawing.Point(107, 25)
        Me.AName.MaxLength = 30
        Me.AName.Name = "AName"
        Me.AName.Size = New System.Drawing.Size(204, 20)
        Me.AName.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(42, 184)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 57
        Me.Label17.Text = "Telefon"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(42, 157)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 56
        Me.Label16.Text = "Ort"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(42, 132)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 54
        Me.Label15.Text = "PLZ"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(42, 106)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 52
        Me.Label14.Text = "Adresse 2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(42, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 51
        Me.Label12.Text = "Straße / Nr"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(42, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 13)
        Me.Label11.TabIndex = 50
        Me.Label11.Text = "Ansprechp."
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(42, 28)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 48
        Me.Label9.Text = "Name"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.DatSuch)
        Me.GroupBox2.Controls.Add(Me.Abvon)
        Me.GroupBox2.Controls.Add(Me.Abbis)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Abdat)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(168, 276)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(659, 59)
        Me.GroupBox2.TabIndex = 2
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Wunschtermin"
        '
        'DatSuch
        '
        Me.DatSuch.FlatAppearance.BorderColor = System.Drawing.Color.Silver
        Me.DatSuch.FlatAppearance.BorderSize = 0
        Me.DatSuch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.DatSuch.Image = CType(resources.GetObject("DatSuch.Image"), System.Drawing.Image)
        Me.DatSuch.Location = New System.Drawing.Point(213, 21)
        Me.DatSuch.Name = "DatSuch"
        Me.DatSuch.Size = New System.Drawing.Size(22, 22)
        Me.DatSuch.TabIndex = 69
        Me.DatSuch.TabStop = False
        Me.DatSuch.UseVisualStyleBackColor = True
        '
        'Abvon
        '
        Me.Abvon.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Abvon.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Abvon.FormattingEnabled = True
        Me.Abvon.Items.AddRange(New Object() {"08:00", "08:30", "09:00", "09:30", "10:00", "10:30", "11:00", "11:30", "12:00", "12:30", "13:00", "13:30", "14:00", "14:30", "15:00", "15:30", "16:00", "16:30", "17:00", "17:30", "18:00", "18:30", "19:00", "19:30"})
        Me.Abvon.Location = New System.Drawing.Point(325, 22)
        Me.Abvon.Name = "Abvon"
        Me.Abvon.Size = New System.Drawing.Size(57, 21)
        Me.Abvon.TabIndex = 11
        '
        'Abbis
        '
        Me.Abbis.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Abbis.FormattingEnabled = True
        Me.Abbis.Items.AddRange(New Object() {"08:00", "08:30", "09:00", "09:30", "10:00", "10:30", "11:00", "11:30", "12:00", "12:30", "13:00", "13:30", "14:00", "14:30", "15:00", "15:30", "16:00", "16:30", "17:00", "17:30", "18:00", "18:30", "19:00", "19:30"})
        Me.Abbis.Location = New System.Drawing.Point(508, 22)
        Me.Abbis.Name = "Abbis"
        Me.Abbis.Size = New System.Drawing.Size(57, 21)
        Me.Abbis.TabIndex = 12
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(250, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Abholzeit von"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(438, 25)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Abholzeit bis"
        '
        'Abdat
        '
        Me.Abdat.Location = New System.Drawing.Point(107, 22)
        Me.Abdat.Name = "Abdat"
        Me.Abdat.Size = New System.Drawing.Size(100, 20)
        Me.Abdat.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(43, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Abholdatum"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.MaxAbm)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.MaxGew)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Anzpak)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Location = New System.Drawing.Point(168, 337)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(659, 69)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Packstück Information"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(392, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(25, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "[kg]"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(606, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "[cm]"
        '
        'MaxAbm
        '
        Me.MaxAbm.Location = New System.Drawing.Point(538, 19)
        Me.MaxAbm.Name = "MaxAbm"
        Me.MaxAbm.Size = New System.Drawing.Size(62, 20)
        Me.MaxAbm.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(445, 22)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(87, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "max. Abmessung"
        '
        'MaxGew
        '
        Me.MaxGew.Location = New System.Drawing.Point(324, 19)
        Me.MaxGew.Name = "MaxGew"
        Me.MaxGew.Size = New System.Drawing.Size(62, 20)
        Me.MaxGew.TabIndex = 14
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(247, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "max. Gewicht"
        '
        'Anzpak
        '
        Me.Anzpak.Location = New System.Drawing.Point(107, 19)
        Me.Anzpak.Name = "Anzpak"
        Me.Anzpak.Size = New System.Drawing.Size(100, 20)
        Me.Anzpak.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(43, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "Anzahl"
        '
        'Kalender
        '
        Me.Kalender.Location = New System.Drawing.Point(6, 12)
        Me.Kalender.Name = "Kalender"
        Me.Kalender.TabIndex = 68
        '
        'DatBox
        '
        Me.DatBox.Controls.Add(Me.Kalender)
        Me.DatBox.Location = New System.Drawing.Point(413, 283)
        Me.DatBox.Name = "DatBox"
        Me.DatBox.Size = New System.Drawing.Size(204, 175)
        Me.DatBox.TabIndex = 69
        Me.DatBox.TabStop = False
        Me.DatBox.Visible = False
        '
        'zurueck
        '
        Me.zurueck.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.zurueck.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.zurueck.Location = New System.Drawing.Point(656, 517)
        Me.zurueck.Name = "zurueck"
        Me.zurueck.Size = New System.Drawing.Size(77, 24)
        Me.zurueck.TabIndex = 4
        Me.zurueck.TabStop = False
        Me.zurueck.Text = "Zurück"
        Me.zurueck.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.AG_Nr)
        Me.GroupBox4.Controls.Add(Me.AG_Name)
        Me.GroupBox4.Location = New System.Drawing.Point(168, 12)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(659, 50)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Auftraggeber"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(365, 22)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(58, 13)
        Me.Label10.TabIndex = 3
        Me.Label10.Text = "Kunden-Nr"
        '
        'AG_Nr
        '
        Me.AG_Nr.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.AG_Nr.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.AG_Nr.FormattingEnabled = True
        Me.AG_Nr.Location = New System.Drawing.Point(106, 18)
        Me.AG_Nr.Name = "AG_Nr"
        Me.AG_Nr.Size = New System.Drawing.Size(198, 21)
        Me.AG_Nr.TabIndex = 1
        '
        'AG_Name
        '
        Me.AG_Name.Location = New System.Drawing.Point(429, 19)
        Me.AG_Name.Name = "AG_Name"
        Me.AG_Name.ReadOnly = True
        Me.AG_Name.Size = New System.Drawing.Size(61, 20)
        Me.AG_Name.TabIndex = 2
        Me.AG_Name.TabStop = False
        '
        'OrteD
        '
        Me.OrteD.AllowUserToAddRows = False
        Me.OrteD.AllowUserToDeleteRows = False
        Me.OrteD.AllowUserToResizeColumns = False
        Me.OrteD.AllowUserToResizeRows = False
        Me.OrteD.AutoGenerateColumns = False
        Me.OrteD.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.OrteD.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OrteD.ColumnHeadersVisible = False
        Me.OrteD.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.PlzDataGridViewTextBoxColumn, Me.OrtnameDataGridViewTextBoxColumn})
        Me.OrteD.DataSource = Me.PLZOrteBindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OrteD.DefaultCellStyle = DataGridViewCellStyle1
        Me.OrteD.Location = New System.Drawing.Point(417, 170)
        Me.OrteD.MultiSelect = False
        Me.OrteD.Name = "OrteD"
        Me.OrteD.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OrteD.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.OrteD.RowHeadersVisible = False
        Me.OrteD.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.OrteD.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OrteD.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OrteD.ShowEditingIcon = False
        Me.OrteD.Size = New System.Drawing.Size(195, 156)
        Me.OrteD.TabIndex = 129
        Me.OrteD.TabStop = False
        Me.OrteD.Visible = False
        '
        'PlzDataGridViewTextBoxColumn
        '
        Me.PlzDataGridViewTextBoxColumn.DataPropertyName = "Plz"
        Me.PlzDataGridViewTextBoxColumn.HeaderText = "Plz"
        Me.PlzDataGridViewTextBoxColumn.Name = "PlzDataGridViewTextBoxColumn"
        Me.PlzDataGridViewTextBoxColumn.ReadOnly = True
        Me.PlzDataGridViewTextBoxColumn.Width = 40
        '
        'OrtnameDataGridViewTextBoxColumn
        '
        Me.OrtnameDataGridViewTextBoxColumn.DataPropertyName = "Ortname"
        Me.OrtnameDataGridViewTextBoxColumn.HeaderText = "Ortname"
        Me.OrtnameDataGridViewTextBoxColumn.Name = "OrtnameDataGridViewTextBoxColumn"
        Me.OrtnameDataGridViewTextBoxColumn.ReadOnly = True
        Me.OrtnameDataGridViewTextBoxColumn.Width = 120
        '
        'PLZOrteBindingSource
        '
        Me.PLZOrteBindingSource.DataMember = "PLZ_Orte"
        Me.PLZOrteBindingSource.DataSource = Me.Db_auf_off
        '
        'Db_auf_off
        '
        Me.Db_auf_off.DataSetName = "db_auf_off"
        Me.Db_auf_off.EnforceConstraints = False
        Me.Db_auf_off.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.ZInfo)
        Me.GroupBox5.Location = New System.Drawing.Point(168, 408)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(659, 94)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Zusatzinformationen"
        '
        'ZInfo
        '
        Me.ZInfo.Location = New System.Drawing.Point(40, 23)
        Me.ZInfo.Multiline = True
        Me.ZInfo.Name = "ZInfo"
        Me.ZInfo.Size = New System.Drawing.Size(599, 58)
        Me.ZInfo.TabIndex = 16
        '
        'PLZ_OrteTableAdapter
        '
        Me.PLZ_OrteTableAdapter.ClearBeforeFill = True
        '
        'AbholAuftrag
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.zurueck
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.OrteD)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.zurueck)
        Me.Controls.Add(Me.DatBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Senden)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox5)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AbholAuftrag"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "AbholAuftrag"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.DatBox.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.OrteD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PLZOrteBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Senden As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents ATele As System.Windows.Forms.MaskedTextBox
    Friend WithEvents AOrt As System.Windows.Forms.TextBox
    Friend WithEvents APLZ As System.Windows.Forms.TextBox
    Friend WithEvents AAdr2 As System.Windows.Forms.TextBox
    Friend WithEvents ANr As System.Windows.Forms.TextBox
    Friend WithEvents AAdr As System.Windows.Forms.TextBox
    Friend WithEvents AAnspr As System.Windows.Forms.TextBox
    Friend WithEvents AName As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Abdat As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents MaxAbm As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents MaxGew As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Anzpak As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Abvon As System.Windows.Forms.ComboBox
    Friend WithEvents Abbis As System.Windows.Forms.ComboBox
    Friend WithEvents Kalender As System.Windows.Forms.MonthCalendar
    Friend WithEvents DatBox As System.Windows.Forms.GroupBox
    Friend WithEvents DatSuch As System.Windows.Forms.Button
    Friend WithEvents zurueck As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents AG_Name As System.Windows.Forms.TextBox
    Friend WithEvents AG_Nr As System.Windows.Forms.ComboBox
    Friend WithEvents OrteD As System.Windows.Forms.DataGridView
    Friend WithEvents Db_auf_off As Kunden_Offline.db_auf_off
    Friend WithEvents PLZOrteBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents PLZ_OrteTableAdapter As Kunden_Offline.db_auf_offTableAdapters.PLZ_OrteTableAdapter
    Friend WithEvents PlzDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents OrtnameDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents ZInfo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
