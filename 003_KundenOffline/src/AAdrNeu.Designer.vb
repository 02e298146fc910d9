<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AAdrNeu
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ANummer = New System.Windows.Forms.TextBox()
        Me.AName = New System.Windows.Forms.TextBox()
        Me.AName2 = New System.Windows.Forms.TextBox()
        Me.AAnspr = New System.Windows.Forms.TextBox()
        Me.AAdr = New System.Windows.Forms.TextBox()
        Me.ANr = New System.Windows.Forms.TextBox()
        Me.APLZ = New System.Windows.Forms.TextBox()
        Me.AOrt = New System.Windows.Forms.TextBox()
        Me.ATele = New System.Windows.Forms.TextBox()
        Me.AEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ALKZ = New System.Windows.Forms.ComboBox()
        Me.OrteD3 = New System.Windows.Forms.DataGridView()
        Me.AbsSpei = New System.Windows.Forms.Button()
        Me.AbsAbbr = New System.Windows.Forms.Button()
        CType(Me.OrteD3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ANummer
        '
        Me.ANummer.BackColor = System.Drawing.Color.White
        Me.ANummer.Location = New System.Drawing.Point(96, 23)
        Me.ANummer.MaxLength = 10
        Me.ANummer.Name = "ANummer"
        Me.ANummer.Size = New System.Drawing.Size(145, 20)
        Me.ANummer.TabIndex = 0
        '
        'AName
        '
        Me.AName.BackColor = System.Drawing.Color.White
        Me.AName.Location = New System.Drawing.Point(96, 46)
        Me.AName.MaxLength = 30
        Me.AName.Name = "AName"
        Me.AName.Size = New System.Drawing.Size(204, 20)
        Me.AName.TabIndex = 1
        '
        'AName2
        '
        Me.AName2.BackColor = System.Drawing.Color.White
        Me.AName2.Location = New System.Drawing.Point(96, 69)
        Me.AName2.MaxLength = 30
        Me.AName2.Name = "AName2"
        Me.AName2.Size = New System.Drawing.Size(246, 20)
        Me.AName2.TabIndex = 2
        '
        'AAnspr
        '
        Me.AAnspr.BackColor = System.Drawing.Color.White
        Me.AAnspr.Location = New System.Drawing.Point(96, 92)
        Me.AAnspr.MaxLength = 30
        Me.AAnspr.Name = "AAnspr"
        Me.AAnspr.Size = New System.Drawing.Size(246, 20)
        Me.AAnspr.TabIndex = 3
        '
        'AAdr
        '
        Me.AAdr.BackColor = System.Drawing.Color.White
        Me.AAdr.Location = New System.Drawing.Point(96, 115)
        Me.AAdr.MaxLength = 30
        Me.AAdr.Name = "AAdr"
        Me.AAdr.Size = New System.Drawing.Size(184, 20)
        Me.AAdr.TabIndex = 4
        '
        'ANr
        '
        Me.ANr.BackColor = System.Drawing.Color.White
        Me.ANr.Location = New System.Drawing.Point(286, 115)
        Me.ANr.MaxLength = 10
        Me.ANr.Name = "ANr"
        Me.ANr.Size = New System.Drawing.Size(56, 20)
        Me.ANr.TabIndex = 5
        '
        'ALKZ
        '
        Me.ALKZ.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ALKZ.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ALKZ.FormattingEnabled = True
        Me.ALKZ.Location = New System.Drawing.Point(96, 138)
        Me.ALKZ.Name = "ALKZ"
        Me.ALKZ.Size = New System.Drawing.Size(145, 21)
        Me.ALKZ.TabIndex = 6
        '
        'APLZ
        '
        Me.APLZ.BackColor = System.Drawing.Color.White
        Me.APLZ.Location = New System.Drawing.Point(96, 161)
        Me.APLZ.MaxLength = 10
        Me.APLZ.Name = "APLZ"
        Me.APLZ.Size = New System.Drawing.Size(60, 20)
        Me.APLZ.TabIndex = 7
        '
        'AOrt
        '
        Me.AOrt.BackColor = System.Drawing.Color.White
        Me.AOrt.Location = New System.Drawing.Point(96, 184)
        Me.AOrt.MaxLength = 30
        Me.AOrt.Name = "AOrt"
        Me.AOrt.Size = New System.Drawing.Size(246, 20)
        Me.AOrt.TabIndex = 8
        '
        'ATele
        '
        Me.ATele.BackColor = System.Drawing.Color.White
        Me.ATele.Location = New System.Drawing.Point(96, 207)
        Me.ATele.MaxLength = 30
        Me.ATele.Name = "ATele"
        Me.ATele.Size = New System.Drawing.Size(150, 20)
        Me.ATele.TabIndex = 9
        '
        'AEmail
        '
        Me.AEmail.BackColor = System.Drawing.Color.White
        Me.AEmail.Location = New System.Drawing.Point(96, 230)
        Me.AEmail.MaxLength = 50
        Me.AEmail.Name = "AEmail"
        Me.AEmail.Size = New System.Drawing.Size(150, 20)
        Me.AEmail.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(31, 13)
        Me.Label8.TabIndex = 20
        Me.Label8.Text = "KdNr"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(23, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 21
        Me.Label9.Text = "Name"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(23, 72)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(44, 13)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Name 2"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(23, 95)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(61, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Ansprechp."
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(23, 118)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(60, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Straße / Nr"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(23, 141)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "Land"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 164)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 26
        Me.Label2.Text = "PLZ"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(23, 187)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(21, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "Ort"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(23, 210)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(43, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "Telefon"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 233)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 29
        Me.Label3.Text = "EMail"
        '
        'OrteD3
        '
        Me.OrteD3.AllowUserToAddRows = False
        Me.OrteD3.AllowUserToDeleteRows = False
        Me.OrteD3.BackgroundColor = System.Drawing.SystemColors.ActiveBorder
        Me.OrteD3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.OrteD3.ColumnHeadersVisible = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.OrteD3.DefaultCellStyle = DataGridViewCellStyle1
        Me.OrteD3.Location = New System.Drawing.Point(169, 161)
        Me.OrteD3.MultiSelect = False
        Me.OrteD3.Name = "OrteD3"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.OrteD3.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.OrteD3.RowHeadersVisible = False
        Me.OrteD3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.OrteD3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.OrteD3.Size = New System.Drawing.Size(176, 142)
        Me.OrteD3.TabIndex = 32
        Me.OrteD3.Visible = False
        '
        'AbsSpei
        '
        Me.AbsSpei.Image = Global.Kunden_Offline.My.Resources.Resources.fertig
        Me.AbsSpei.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AbsSpei.Location = New System.Drawing.Point(157, 270)
        Me.AbsSpei.Name = "AbsSpei"
        Me.AbsSpei.Size = New System.Drawing.Size(84, 22)
        Me.AbsSpei.TabIndex = 11
        Me.AbsSpei.Text = "Speichern"
        Me.AbsSpei.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.AbsSpei.UseVisualStyleBackColor = True
        '
        'AbsAbbr
        '
        Me.AbsAbbr.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AbsAbbr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AbsAbbr.Location = New System.Drawing.Point(249, 270)
        Me.AbsAbbr.Name = "AbsAbbr"
        Me.AbsAbbr.Size = New System.Drawing.Size(84, 22)
        Me.AbsAbbr.TabIndex = 12
        Me.AbsAbbr.TabStop = False
        Me.AbsAbbr.Text = "Zurück"
        Me.AbsAbbr.UseVisualStyleBackColor = True
        '
        'AAdrNeu
        '
        Me.AcceptButton = Me.AbsSpei
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.AbsAbbr
        Me.ClientSize = New System.Drawing.Size(378, 315)
        Me.ControlBox = False
        Me.Controls.Add(Me.OrteD3)
        Me.Controls.Add(Me.AbsAbbr)
        Me.Controls.Add(Me.AbsSpei)
        Me.Controls.Add(Me.AEmail)
        Me.Controls.Add(Me.ATele)
        Me.Controls.Add(Me.AOrt)
        Me.Controls.Add(Me.APLZ)
        Me.Controls.Add(Me.ALKZ)
        Me.Controls.Add(Me.ANr)
        Me.Controls.Add(Me.AAdr)
        Me.Controls.Add(Me.AAnspr)
        Me.Controls.Add(Me.AName2)
        Me.Controls.Add(Me.AName)
        Me.Controls.Add(Me.ANummer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Name = "AAdrNeu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Absender Adressen"
        Me.TopMost = True
        CType(Me.OrteD3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ANummer As System.Windows.Forms.TextBox
    Friend WithEvents AName As System.Windows.Forms.TextBox
    Friend WithEvents AName2 As System.Windows.Forms.TextBox
    Friend WithEvents AAnspr As System.Windows.Forms.TextBox
    Friend WithEvents AAdr As System.Windows.Forms.TextBox
    Friend WithEvents ANr As System.Windows.Forms.TextBox
    Friend WithEvents ALKZ As System.Windows.Forms.ComboBox
    Friend WithEvents APLZ As System.Windows.Forms.TextBox
    Friend WithEvents AOrt As System.Windows.Forms.TextBox
    Friend WithEvents ATele As System.Windows.Forms.TextBox
    Friend WithEvents AEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents OrteD3 As System.Windows.Forms.DataGridView
    Friend WithEvents AbsSpei As System.Windows.Forms.Button
    Friend WithEvents AbsAbbr As System.Windows.Forms.Button
End Class
