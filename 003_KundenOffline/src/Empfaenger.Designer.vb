<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Empfaenger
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Empfaenger))
        Me.Zurueck1 = New System.Windows.Forms.Button()
        Me.ENeu = New System.Windows.Forms.Button()
        Me.EAend = New System.Windows.Forms.Button()
        Me.ESWert = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ESFeld = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.EAdr_Anz = New System.Windows.Forms.DataGridView()
        Me.ELoesch = New System.Windows.Forms.Button()
        Me.EAdressenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_off = New Kunden_Offline.db_auf_off()
        Me.EAdressenTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.EAdressenTableAdapter()
        Me.Nr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Name1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Name2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ansprech = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Strasse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Adresse2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LKZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EMail = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DeuEng = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.ZReAn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.EAdr_Anz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EAdressenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Zurueck1
        '
        Me.Zurueck1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Zurueck1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Zurueck1.Location = New System.Drawing.Point(755, 519)
        Me.Zurueck1.Name = "Zurueck1"
        Me.Zurueck1.Size = New System.Drawing.Size(75, 22)
        Me.Zurueck1.TabIndex = 21
        Me.Zurueck1.Text = "Zurück"
        Me.Zurueck1.UseVisualStyleBackColor = True
        '
        'ENeu
        '
        Me.ENeu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ENeu.Location = New System.Drawing.Point(485, 520)
        Me.ENeu.Name = "ENeu"
        Me.ENeu.Size = New System.Drawing.Size(75, 22)
        Me.ENeu.TabIndex = 20
        Me.ENeu.TabStop = False
        Me.ENeu.Text = "Neu"
        Me.ENeu.UseVisualStyleBackColor = True
        '
        'EAend
        '
        Me.EAend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.EAend.Location = New System.Drawing.Point(575, 520)
        Me.EAend.Name = "EAend"
        Me.EAend.Size = New System.Drawing.Size(75, 22)
        Me.EAend.TabIndex = 19
        Me.EAend.TabStop = False
        Me.EAend.Text = "Ändern"
        Me.EAend.UseVisualStyleBackColor = True
        '
        'ESWert
        '
        Me.ESWert.Location = New System.Drawing.Point(271, 521)
        Me.ESWert.Name = "ESWert"
        Me.ESWert.Size = New System.Drawing.Size(167, 20)
        Me.ESWert.TabIndex = 16
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(40, 523)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 13)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "Feldname"
        '
        'ESFeld
        '
        Me.ESFeld.FormattingEnabled = True
        Me.ESFeld.Items.AddRange(New Object() {"EmpfID", "Name", "Ansprech", "Straße", "PLZ", "Ort"})
        Me.ESFeld.Location = New System.Drawing.Point(116, 520)
        Me.ESFeld.Name = "ESFeld"
        Me.ESFeld.Size = New System.Drawing.Size(137, 21)
        Me.ESFeld.TabIndex = 14
        Me.ESFeld.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(37, 499)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 13)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Adresse suchen"
        '
        'EAdr_Anz
        '
        Me.EAdr_Anz.AllowUserToAddRows = False
        Me.EAdr_Anz.AllowUserToDeleteRows = False
        Me.EAdr_Anz.AutoGenerateColumns = False
        Me.EAdr_Anz.CausesValidation = False
        Me.EAdr_Anz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EAdr_Anz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nr, Me.Name1, Me.Name2, Me.Ansprech, Me.Strasse, Me.HNr, Me.Adresse2, Me.LKZ, Me.PLZ, Me.Ort, Me.Telefon, Me.EMail, Me.DeuEng, Me.ZReAn})
        Me.EAdr_Anz.DataSource = Me.EAdressenBindingSource
        Me.EAdr_Anz.Location = New System.Drawing.Point(12, 12)
        Me.EAdr_Anz.Name = "EAdr_Anz"
        Me.EAdr_Anz.ReadOnly = True
        Me.EAdr_Anz.RowHeadersWidth = 20
        Me.EAdr_Anz.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.EAdr_Anz.Size = New System.Drawing.Size(990, 478)
        Me.EAdr_Anz.TabIndex = 12
        Me.EAdr_Anz.TabStop = False
        '
        'ELoesch
        '
        Me.ELoesch.Image = CType(resources.GetObject("ELoesch.Image"), System.Drawing.Image)
        Me.ELoesch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ELoesch.Location = New System.Drawing.Point(665, 520)
        Me.ELoesch.Name = "ELoesch"
        Me.ELoesch.Size = New System.Drawing.Size(75, 22)
        Me.ELoesch.TabIndex = 18
        Me.ELoesch.TabStop = False
        Me.ELoesch.Text = "   Löschen"
        Me.ELoesch.UseVisualStyleBackColor = True
        '
        'EAdressenBindingSource
        '
        Me.EAdressenBindingSource.DataMember = "EAdressen"
        Me.EAdressenBindingSource.DataSource = Me.Db_auf_off
        '
        'Db_auf_off
        '
        Me.Db_auf_off.DataSetName = "db_auf_off"
        Me.Db_auf_off.EnforceConstraints = False
        Me.Db_auf_off.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EAdressenTableAdapter
        '
        Me.EAdressenTableAdapter.ClearBeforeFill = True
        '
        'Nr
        '
        Me.Nr.DataPropertyName = "Nr"
        Me.Nr.HeaderText = "EmpfID"
        Me.Nr.Name = "Nr"
        Me.Nr.ReadOnly = True
        Me.Nr.Width = 60
        '
        'Name1
        '
        Me.Name1.DataPropertyName = "Name1"
        Me.Name1.HeaderText = "Name"
        Me.Name1.Name = "Name1"
        Me.Name1.ReadOnly = True
        Me.Name1.Width = 120
        '
        'Name2
        '
        Me.Name2.DataPropertyName = "Name2"
        Me.Name2.HeaderText = "Name2"
        Me.Name2.Name = "Name2"
        Me.Name2.ReadOnly = True
        '
        'Ansprech
        '
        Me.Ansprech.DataPropertyName = "Ansprech"
        Me.Ansprech.HeaderText = "Ansprech"
        Me.Ansprech.Name = "Ansprech"
        Me.Ansprech.ReadOnly = True
        Me.Ansprech.Width = 120
        '
        'Strasse
        '
        Me.Strasse.DataPropertyName = "Strasse"
        Me.Strasse.HeaderText = "Straße"
        Me.Strasse.Name = "Strasse"
        Me.Strasse.ReadOnly = True
        Me.Strasse.Width = 120
        '
        'HNr
        '
        Me.HNr.DataPropertyName = "HNr"
        Me.HNr.HeaderText = "Nr"
        Me.HNr.Name = "HNr"
        Me.HNr.ReadOnly = True
        Me.HNr.Width = 45
        '
        'Adresse2
        '
        Me.Adresse2.DataPropertyName = "Adresse2"
        Me.Adresse2.HeaderText = "Adresse2"
        Me.Adresse2.Name = "Adresse2"
        Me.Adresse2.ReadOnly = True
        '
        'LKZ
        '
        Me.LKZ.DataPropertyName = "LKZ"
        Me.LKZ.HeaderText = "LKZ"
        Me.LKZ.Name = "LKZ"
        Me.LKZ.ReadOnly = True
        Me.LKZ.Width = 30
        '
        'PLZ
        '
        Me.PLZ.DataPropertyName = "PLZ"
        Me.PLZ.HeaderText = "PLZ"
        Me.PLZ.Name = "PLZ"
        Me.PLZ.ReadOnly = True
        Me.PLZ.Width = 50
        '
        'Ort
        '
        Me.Ort.DataPropertyName = "Ort"
        Me.Ort.HeaderText = "Ort"
        Me.Ort.MaxInputLength = 50
        Me.Ort.Name = "Ort"
        Me.Ort.ReadOnly = True
        Me.Ort.Width = 120
        '
        'Telefon
        '
        Me.Telefon.DataPropertyName = "Telefon"
        Me.Telefon.HeaderText = "Telefon"
        Me.Telefon.MaxInputLength = 50
        Me.Telefon.Name = "Telefon"
        Me.Telefon.ReadOnly = True
        '
        'EMail
        '
        Me.EMail.DataPropertyName = "EMail"
        Me.EMail.HeaderText = "EMail"
        Me.EMail.Name = "EMail"
        Me.EMail.ReadOnly = True
        '
        'DeuEng
        '
        Me.DeuEng.DataPropertyName = "DeuEng"
        Me.DeuEng.HeaderText = "DeuEng"
        Me.DeuEng.Name = "DeuEng"
        Me.DeuEng.ReadOnly = True
        '
        'ZReAn
        '
        Me.ZReAn.DataPropertyName = "RechAn"
        Me.ZReAn.HeaderText = "ZReAn"
        Me.ZReAn.Name = "ZReAn"
        Me.ZReAn.ReadOnly = True
        '
        'Empfaenger
        '
        Me.AcceptButton = Me.EAend
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Zurueck1
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.Zurueck1)
        Me.Controls.Add(Me.ENeu)
        Me.Controls.Add(Me.EAend)
        Me.Controls.Add(Me.ELoesch)
        Me.Controls.Add(Me.ESWert)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ESFeld)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.EAdr_Anz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Empfaenger"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Empfaenger"
        CType(Me.EAdr_Anz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EAdressenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Zurueck1 As System.Windows.Forms.Button
    Friend WithEvents ENeu As System.Windows.Forms.Button
    Friend WithEvents EAend As System.Windows.Forms.Button
    Friend WithEvents ELoesch As System.Windows.Forms.Button
    Friend WithEvents ESWert As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ESFeld As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents EAdr_Anz As System.Windows.Forms.DataGridView
    Friend WithEvents Db_auf_off As Kunden_Offline.db_auf_off
    Friend WithEvents EAdressenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EAdressenTableAdapter As Kunden_Offline.db_auf_offTableAdapters.EAdressenTableAdapter
    Friend WithEvents Nr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Name1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Name2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ansprech As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Strasse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Adresse2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LKZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EMail As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DeuEng As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents ZReAn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
