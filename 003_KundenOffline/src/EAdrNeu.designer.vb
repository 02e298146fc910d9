<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EAdrNeu
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.EOrt = New System.Windows.Forms.TextBox()
        Me.EPLZ = New System.Windows.Forms.TextBox()
        Me.EAdr2 = New System.Windows.Forms.TextBox()
        Me.ENr = New System.Windows.Forms.TextBox()
        Me.EAdr = New System.Windows.Forms.TextBox()
        Me.EAnspr = New System.Windows.Forms.TextBox()
        Me.EName2 = New System.Windows.Forms.TextBox()
        Me.EName = New System.Windows.Forms.TextBox()
        Me.ENummer = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.EmpfSpei = New System.Windows.Forms.Button()
        Me.EmpfAbbr = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.OrteD2 = New System.Windows.Forms.DataGridView()
        Me.ELKZ = New System.Windows.Forms.ComboBox()
        Me.LaenderKzBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_off = New Kunden_Offline.db_auf_off()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LaenderKzTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.LaenderKzTableAdapter()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.EMail = New System.Windows.Forms.TextBox()
        Me.ETele = New System.Windows.Forms.TextBox()
        Me.DeuEng = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ZReAn = New System.Windows.Forms.ComboBox()
        CType(Me.OrteD2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LaenderKzBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'EOrt
        '
        Me.EOrt.BackColor = System.Drawing.Color.White
        Me.EOrt.Location = New System.Drawing.Point(96, 208)
        Me.EOrt.MaxLength = 30
        Me.EOrt.Name = "EOrt"
        Me.EOrt.Size = New System.Drawing.Size(246, 20)
        Me.EOrt.TabIndex = 40
        '
        'EPLZ
        '
        Me.EPLZ.BackColor = System.Drawing.Color.White
        Me.EPLZ.Location = New System.Drawing.Point(96, 185)
        Me.EPLZ.MaxLength = 10
        Me.EPLZ.Name = "EPLZ"
        Me.EPLZ.Size = New System.Drawing.Size(60, 20)
        Me.EPLZ.TabIndex = 39
        '
        'EAdr2
        '
        Me.EAdr2.BackColor = System.Drawing.Color.White
        Me.EAdr2.Location = New System.Drawing.Point(96, 138)
        Me.EAdr2.MaxLength = 30
        Me.EAdr2.Name = "EAdr2"
        Me.EAdr2.Size = New System.Drawing.Size(246, 20)
        Me.EAdr2.TabIndex = 37
        '
        'ENr
        '
        Me.ENr.BackColor = System.Drawing.Color.White
        Me.ENr.Location = New System.Drawing.Point(286, 115)
        Me.ENr.MaxLength = 10
        Me.ENr.Name = "ENr"
        Me.ENr.Size = New System.Drawing.Size(56, 20)
        Me.ENr.TabIndex = 36
        '
        'EAdr
        '
        Me.EAdr.BackColor = System.Drawing.Color.White
        Me.EAdr.Location = New System.Drawing.Point(96, 115)
        Me.EAdr.MaxLength = 30
        Me.EAdr.Name = "EAdr"
        Me.EAdr.Size = New System.Drawing.Size(184, 20)
        Me.EAdr.TabIndex = 35
        '
        'EAnspr
        '
        Me.EAnspr.BackColor = System.Drawing.Color.White
        Me.EAnspr.Location = New System.Drawing.Point(96, 92)
        Me.EAnspr.MaxLength = 30
        Me.EAnspr.Name = "EAnspr"
        Me.EAnspr.Size = New System.Drawing.Size(246, 20)
        Me.EAnspr.TabIndex = 34
        '
        'EName2
        '
        Me.EName2.BackColor = System.Drawing.Color.White
        Me.EName2.Location = New System.Drawing.Point(96, 69)
        Me.EName2.MaxLength = 30
        Me.EName2.Name = "EName2"
        Me.EName2.Size = New System.Drawing.Size(246, 20)
        Me.EName2.TabIndex = 33
        '
        'EName
        '
        Me.EName.BackColor = System.Drawing.Color.White
        Me.EName.Location = New System.Drawing.Point(96, 46)
        Me.EName.MaxLength = 30
        Me.EName.Name = "EName"
        Me.EName.Size = New System.Drawing.Size(204, 20)
        Me.EName.TabIndex = 30
        '
        'ENummer
        '
        Me.ENummer.BackColor = System.Drawing.Color.White
        Me.ENummer.Location = New System.Drawing.Point(96, 23)
        Me.ENummer.MaxLength = 30
        Me.ENummer.Name = "ENummer"
        Me.ENummer.Size = New System.Drawing.Size(145, 20)
        Me.ENummer.TabIndex = 28
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(23, 234)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 32
        Me.Label17.Text = "Telefon"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(23, 211)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 31
        Me.Label16.Text = "Ort"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 164)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 29
        Me.Label15.Text = "Land"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(23, 141)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(54, 13)
        Me.Label14.TabIndex = 27
        Me.Label14.Text = "Adresse 2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 118)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Straße / Nr"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(32, 95)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 13)
        Me.Label11.TabIndex = 25
        Me.Label11.Text = "Ansprechp."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 24
        Me.Label10.Text = "Name 2"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Name"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "EmpfID"
        '
        'EmpfSpei
        '
        Me.EmpfSpei.Image = Global.Kunden_Offline.My.Resources.Resources.fertig
        Me.EmpfSpei.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EmpfSpei.Location = New System.Drawing.Point(157, 322)
        Me.EmpfSpei.Name = "EmpfSpei"
        Me.EmpfSpei.Size = New System.Drawing.Size(84, 22)
        Me.EmpfSpei.TabIndex = 43
        Me.EmpfSpei.Text = "Speichern"
        Me.EmpfSpei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.EmpfSpei.UseVisualStyleBackColor = True
        '
        'EmpfAbbr
        '
        Me.EmpfAbbr.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.EmpfAbbr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EmpfAbbr.Location = New System.Drawing.Point(249, 322)
        Me.EmpfAbbr.Name = "EmpfAbbr"
        Me.EmpfAbbr.Size = New System.Drawing.Size(84, 22)
        Me.EmpfAbbr.TabIndex = 44
        Me.EmpfAbbr.TabStop = False
        Me.EmpfAbbr.Text = "Zurück"
        Me.EmpfAbbr.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(255, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 13)
        Me.Label1.TabIndex = 45
        Me.Label1.Text = "schon vorhanden"
        Me.Label1.Visible = False
        '
        'OrteD2
        '
        Me.OrteD2.AllowUserToAddRows = False
        Me.OrteD2.AllowUserToDeleteRows = False
        Me.OrteD2.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OrteD2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.OrteD2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OrteD2.ColumnHeadersVisible = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OrteD2.DefaultCellStyle = DataGridViewCellStyle2
        Me.OrteD2.Location = New System.Drawing.Point(169, 185)
        Me.OrteD2.MultiSelect = False
        Me.OrteD2.Name = "OrteD2"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OrteD2.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.OrteD2.RowHeadersVisible = False
        Me.OrteD2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OrteD2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OrteD2.Size = New System.Drawing.Size(176, 142)
        Me.OrteD2.TabIndex = 46
        Me.OrteD2.Visible = False
        '
        'ELKZ
        '
        Me.ELKZ.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ELKZ.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ELKZ.DataSource = Me.LaenderKzBindingSource
        Me.ELKZ.DisplayMember = "Bezeich"
        Me.ELKZ.FormattingEnabled = True
        Me.ELKZ.Location = New System.Drawing.Point(96, 161)
        Me.ELKZ.Name = "ELKZ"
        Me.ELKZ.Size = New System.Drawing.Size(145, 21)
        Me.ELKZ.TabIndex = 38
        '
        'LaenderKzBindingSource
        '
        Me.LaenderKzBindingSource.DataMember = "LaenderKz"
        Me.LaenderKzBindingSource.DataSource = Me.Db_auf_off
        '
        'Db_auf_off
        '
        Me.Db_auf_off.DataSetName = "db_auf_off"
        Me.Db_auf_off.EnforceConstraints = False
        Me.Db_auf_off.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 188)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 47
        Me.Label2.Text = "PLZ"
        '
        'LaenderKzTableAdapter
        '
        Me.LaenderKzTableAdapter.ClearBeforeFill = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 257)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 48
        Me.Label3.Text = "EMail"
        '
        'EMail
        '
        Me.EMail.BackColor = System.Drawing.Color.White
        Me.EMail.Location = New System.Drawing.Point(96, 254)
        Me.EMail.MaxLength = 50
        Me.EMail.Name = "EMail"
        Me.EMail.Size = New System.Drawing.Size(150, 20)
        Me.EMail.TabIndex = 49
        '
        'ETele
        '
        Me.ETele.BackColor = System.Drawing.Color.White
        Me.ETele.Location = New System.Drawing.Point(96, 231)
        Me.ETele.MaxLength = 30
        Me.ETele.Name = "ETele"
        Me.ETele.Size = New System.Drawing.Size(150, 20)
        Me.ETele.TabIndex = 50
        '
        'DeuEng
        '
        Me.DeuEng.AutoSize = True
        Me.DeuEng.Location = New System.Drawing.Point(260, 255)
        Me.DeuEng.Name = "DeuEng"
        Me.DeuEng.Size = New System.Drawing.Size(66, 17)
        Me.DeuEng.TabIndex = 51
        Me.DeuEng.Text = "Englisch"
        Me.DeuEng.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 280)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Rechnung an"
        '
        'ZReAn
        '
        Me.ZReAn.AllowDrop = True
        Me.ZReAn.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ZReAn.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ZReAn.BackColor = System.Drawing.Color.White
        Me.ZReAn.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ZReAn.FormattingEnabled = True
        Me.ZReAn.Items.AddRange(New Object() {"", "Absender", "Empfänger"})
        Me.ZReAn.Location = New System.Drawing.Point(96, 277)
        Me.ZReAn.Name = "ZReAn"
        Me.ZReAn.Size = New System.Drawing.Size(85, 21)
        Me.ZReAn.TabIndex = 53
        '
        'EAdrNeu
        '
        Me.AcceptButton = Me.EmpfSpei
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.EmpfAbbr
        Me.ClientSize = New System.Drawing.Size(378, 370)
        Me.ControlBox = False
        Me.Controls.Add(Me.ZReAn)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.OrteD2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.EmpfAbbr)
        Me.Controls.Add(Me.EmpfSpei)
        Me.Controls.Add(Me.EOrt)
        Me.Controls.Add(Me.EPLZ)
        Me.Controls.Add(Me.EAdr2)
        Me.Controls.Add(Me.ENr)
        Me.Controls.Add(Me.EAdr)
        Me.Controls.Add(Me.EAnspr)
        Me.Controls.Add(Me.EName2)
        Me.Controls.Add(Me.EName)
        Me.Controls.Add(Me.ENummer)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ELKZ)
        Me.Controls.Add(Me.ETele)
        Me.Controls.Add(Me.EMail)
        Me.Controls.Add(Me.DeuEng)
        Me.Name = "EAdrNeu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Empfänger Adressen"
        Me.TopMost = True
        CType(Me.OrteD2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LaenderKzBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents EOrt As System.Windows.Forms.TextBox
    Friend WithEvents EPLZ As System.Windows.Forms.TextBox
    Friend WithEvents EAdr2 As System.Windows.Forms.TextBox
    Friend WithEvents ENr As System.Windows.Forms.TextBox
    Friend WithEvents EAdr As System.Windows.Forms.TextBox
    Friend WithEvents EAnspr As System.Windows.Forms.TextBox
    Friend WithEvents EName2 As System.Windows.Forms.TextBox
    Friend WithEvents EName As System.Windows.Forms.TextBox
    Friend WithEvents ENummer As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents EmpfSpei As System.Windows.Forms.Button
    Friend WithEvents EmpfAbbr As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OrteD2 As System.Windows.Forms.DataGridView
    Friend WithEvents ELKZ As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Db_auf_off As Kunden_Offline.db_auf_off
    Friend WithEvents LaenderKzBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents LaenderKzTableAdapter As Kunden_Offline.db_auf_offTableAdapters.LaenderKzTableAdapter
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents EMail As System.Windows.Forms.TextBox
    Friend WithEvents ETele As System.Windows.Forms.TextBox
    Friend WithEvents DeuEng As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ZReAn As System.Windows.Forms.ComboBox
End Class
