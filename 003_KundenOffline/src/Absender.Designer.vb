<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Absender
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Absender))
        Me.AZurueck = New System.Windows.Forms.Button()
        Me.ANeu = New System.Windows.Forms.Button()
        Me.AAend = New System.Windows.Forms.Button()
        Me.ASWert = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ASFeld = New System.Windows.Forms.ComboBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.AAdr_Anz = New System.Windows.Forms.DataGridView()
        Me.ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.KdNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Name1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Name2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ansprech = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Strasse = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LKZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PLZ = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Ort = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Telefon = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Email = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AAdressenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_off = New Kunden_Offline.db_auf_off()
        Me.ALoesch = New System.Windows.Forms.Button()
        Me.AAdressenTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.AAdressenTableAdapter()
        CType(Me.AAdr_Anz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AAdressenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AZurueck
        '
        Me.AZurueck.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.AZurueck.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AZurueck.Location = New System.Drawing.Point(751, 519)
        Me.AZurueck.Name = "AZurueck"
        Me.AZurueck.Size = New System.Drawing.Size(75, 22)
        Me.AZurueck.TabIndex = 21
        Me.AZurueck.Text = "Zurück"
        Me.AZurueck.UseVisualStyleBackColor = True
        '
        'ANeu
        '
        Me.ANeu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ANeu.Location = New System.Drawing.Point(481, 520)
        Me.ANeu.Name = "ANeu"
        Me.ANeu.Size = New System.Drawing.Size(75, 22)
        Me.ANeu.TabIndex = 20
        Me.ANeu.TabStop = False
        Me.ANeu.Text = "Neu"
        Me.ANeu.UseVisualStyleBackColor = True
        '
        'AAend
        '
        Me.AAend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AAend.Location = New System.Drawing.Point(571, 520)
        Me.AAend.Name = "AAend"
        Me.AAend.Size = New System.Drawing.Size(75, 22)
        Me.AAend.TabIndex = 19
        Me.AAend.TabStop = False
        Me.AAend.Text = "Ändern"
        Me.AAend.UseVisualStyleBackColor = True
        '
        'ASWert
        '
        Me.ASWert.Location = New System.Drawing.Point(267, 521)
        Me.ASWert.Name = "ASWert"
        Me.ASWert.Size = New System.Drawing.Size(167, 20)
        Me.ASWert.TabIndex = 16
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(36, 523)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(53, 13)
        Me.Label30.TabIndex = 15
        Me.Label30.Text = "Feldname"
        '
        'ASFeld
        '
        Me.ASFeld.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.ASFeld.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.ASFeld.FormattingEnabled = True
        Me.ASFeld.Items.AddRange(New Object() {"Nr", "Name", "Ansprech", "Strasse", "PLZ", "Ort"})
        Me.ASFeld.Location = New System.Drawing.Point(112, 520)
        Me.ASFeld.Name = "ASFeld"
        Me.ASFeld.Size = New System.Drawing.Size(137, 21)
        Me.ASFeld.TabIndex = 14
        Me.ASFeld.TabStop = False
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(33, 499)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(83, 13)
        Me.Label29.TabIndex = 13
        Me.Label29.Text = "Adresse suchen"
        '
        'AAdr_Anz
        '
        Me.AAdr_Anz.AllowUserToAddRows = False
        Me.AAdr_Anz.AllowUserToDeleteRows = False
        Me.AAdr_Anz.AutoGenerateColumns = False
        Me.AAdr_Anz.CausesValidation = False
        Me.AAdr_Anz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.AAdr_Anz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ID, Me.KdNr, Me.Name1, Me.Name2, Me.Ansprech, Me.Strasse, Me.HNr, Me.LKZ, Me.PLZ, Me.Ort, Me.Telefon, Me.Email})
        Me.AAdr_Anz.DataSource = Me.AAdressenBindingSource
        Me.AAdr_Anz.Location = New System.Drawing.Point(12, 12)
        Me.AAdr_Anz.Name = "AAdr_Anz"
        Me.AAdr_Anz.ReadOnly = True
        Me.AAdr_Anz.RowHeadersWidth = 20
        Me.AAdr_Anz.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.AAdr_Anz.Size = New System.Drawing.Size(998, 484)
        Me.AAdr_Anz.TabIndex = 12
        Me.AAdr_Anz.TabStop = False
        '
        'ID
        '
        Me.ID.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.ID.DataPropertyName = "ID"
        Me.ID.FillWeight = 5.0!
        Me.ID.Frozen = True
        Me.ID.HeaderText = "ID"
        Me.ID.Name = "ID"
        Me.ID.ReadOnly = True
        Me.ID.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ID.Visible = False
        Me.ID.Width = 5
        '
        'KdNr
        '
        Me.KdNr.DataPropertyName = "KdNr"
        Me.KdNr.HeaderText = "Kunden-Nr"
        Me.KdNr.Name = "KdNr"
        Me.KdNr.ReadOnly = True
        Me.KdNr.Width = 60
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
        Me.Name2.Width = 120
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
        Me.HNr.Width = 40
        '
        'LKZ
        '
        Me.LKZ.DataPropertyName = "LKZ"
        Me.LKZ.HeaderText = "LKZ"
        Me.LKZ.Name = "LKZ"
        Me.LKZ.ReadOnly = True
        Me.LKZ.Width = 40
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
        Me.Ort.Name = "Ort"
        Me.Ort.ReadOnly = True
        Me.Ort.Width = 120
        '
        'Telefon
        '
        Me.Telefon.DataPropertyName = "Telefon"
        Me.Telefon.HeaderText = "Telefon"
        Me.Telefon.Name = "Telefon"
        Me.Telefon.ReadOnly = True
        Me.Telefon.Width = 120
        '
        'Email
        '
        Me.Email.DataPropertyName = "Email"
        Me.Email.HeaderText = "Email"
        Me.Email.Name = "Email"
        Me.Email.ReadOnly = True
        '
        'AAdressenBindingSource
        '
        Me.AAdressenBindingSource.DataMember = "AAdressen"
        Me.AAdressenBindingSource.DataSource = Me.Db_auf_off
        '
        'Db_auf_off
        '
        Me.Db_auf_off.DataSetName = "db_auf_off"
        Me.Db_auf_off.EnforceConstraints = False
        Me.Db_auf_off.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ALoesch
        '
        Me.ALoesch.Image = CType(resources.GetObject("ALoesch.Image"), System.Drawing.Image)
        Me.ALoesch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ALoesch.Location = New System.Drawing.Point(661, 520)
        Me.ALoesch.Name = "ALoesch"
        Me.ALoesch.Size = New System.Drawing.Size(75, 22)
        Me.ALoesch.TabIndex = 18
        Me.ALoesch.TabStop = False
        Me.ALoesch.Text = "   Löschen"
        Me.ALoesch.UseVisualStyleBackColor = True
        '
        'AAdressenTableAdapter
        '
        Me.AAdressenTableAdapter.ClearBeforeFill = True
        '
        'Absender
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.AZurueck
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.AZurueck)
        Me.Controls.Add(Me.ANeu)
        Me.Controls.Add(Me.AAend)
        Me.Controls.Add(Me.ALoesch)
        Me.Controls.Add(Me.ASWert)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.ASFeld)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.AAdr_Anz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "Absender"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Absender"
        CType(Me.AAdr_Anz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AAdressenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents AZurueck As System.Windows.Forms.Button
    Friend WithEvents ANeu As System.Windows.Forms.Button
    Friend WithEvents AAend As System.Windows.Forms.Button
    Friend WithEvents ALoesch As System.Windows.Forms.Button
    Friend WithEvents ASWert As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ASFeld As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents AAdr_Anz As System.Windows.Forms.DataGridView
    Friend WithEvents Db_auf_off As Kunden_Offline.db_auf_off
    Friend WithEvents AAdressenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AAdressenTableAdapter As Kunden_Offline.db_auf_offTableAdapters.AAdressenTableAdapter
    Friend WithEvents ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents KdNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Name1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Name2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ansprech As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Strasse As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LKZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PLZ As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Ort As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Telefon As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Email As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
