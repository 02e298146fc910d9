<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form2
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.uebernehme = New System.Windows.Forms.Button()
        Me.SFeld = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SText = New System.Windows.Forms.TextBox()
        Me.Abbruch = New System.Windows.Forms.Button()
        Me.Auflist = New System.Windows.Forms.DataGridView()
        Me.EAdressenBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_Auftrag2 = New Kunden_Offline.db_auf_off()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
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
        Me.RechAn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.Auflist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EAdressenBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_Auftrag2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'uebernehme
        '
        Me.uebernehme.Image = My.Resources.Resources.fertig
        Me.uebernehme.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.uebernehme.Location = New System.Drawing.Point(791, 330)
        Me.uebernehme.Name = "uebernehme"
        Me.uebernehme.Size = New System.Drawing.Size(95, 24)
        Me.uebernehme.TabIndex = 1
        Me.uebernehme.TabStop = False
        Me.uebernehme.Text = "Übernehmen"
        Me.uebernehme.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.uebernehme.UseVisualStyleBackColor = True
        '
        'SFeld
        '
        Me.SFeld.FormattingEnabled = True
        Me.SFeld.Items.AddRange(New Object() {"Nr", "Name", "Ansprech", "Strasse", "PLZ", "Ort"})
        Me.SFeld.Location = New System.Drawing.Point(128, 333)
        Me.SFeld.Name = "SFeld"
        Me.SFeld.Size = New System.Drawing.Size(151, 21)
        Me.SFeld.TabIndex = 2
        Me.SFeld.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(56, 337)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(49, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Suchfeld"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(340, 337)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Suchtext"
        '
        'SText
        '
        Me.SText.Location = New System.Drawing.Point(404, 334)
        Me.SText.Name = "SText"
        Me.SText.Size = New System.Drawing.Size(150, 20)
        Me.SText.TabIndex = 5
        '
        'Abbruch
        '
        Me.Abbruch.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Abbruch.Image = My.Resources.Resources.loeschen
        Me.Abbruch.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Abbruch.Location = New System.Drawing.Point(683, 330)
        Me.Abbruch.Name = "Abbruch"
        Me.Abbruch.Size = New System.Drawing.Size(95, 24)
        Me.Abbruch.TabIndex = 7
        Me.Abbruch.TabStop = False
        Me.Abbruch.Text = "Abbruch    "
        Me.Abbruch.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Abbruch.UseVisualStyleBackColor = True
        '
        'Auflist
        '
        Me.Auflist.AllowUserToAddRows = False
        Me.Auflist.AllowUserToDeleteRows = False
        Me.Auflist.AutoGenerateColumns = False
        Me.Auflist.CausesValidation = False
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Auflist.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Auflist.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Auflist.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Nr, Me.Name1, Me.Name2, Me.Ansprech, Me.Strasse, Me.HNr, Me.Adresse2, Me.LKZ, Me.PLZ, Me.Ort, Me.Telefon, Me.EMail, Me.DeuEng, Me.RechAn})
        Me.Auflist.DataSource = Me.EAdressenBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Auflist.DefaultCellStyle = DataGridViewCellStyle2
        Me.Auflist.Location = New System.Drawing.Point(2, 4)
        Me.Auflist.Name = "Auflist"
        Me.Auflist.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Auflist.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.Auflist.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Auflist.Size = New System.Drawing.Size(1009, 320)
        Me.Auflist.TabIndex = 8
        Me.Auflist.TabStop = False
        '
        'EAdressenBindingSource
        '
        Me.EAdressenBindingSource.DataMember = "EAdressen"
        Me.EAdressenBindingSource.DataSource = Me.Db_auf_Auftrag2
        '
        'Db_auf_Auftrag2
        '
        Me.Db_auf_Auftrag2.DataSetName = "db_auf_Auftrag"
        Me.Db_auf_Auftrag2.EnforceConstraints = False
        Me.Db_auf_Auftrag2.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EAdressenTableAdapter
        '
        Me.EAdressenTableAdapter.ClearBeforeFill = True
        '
        'Nr
        '
        Me.Nr.DataPropertyName = "Nr"
        Me.Nr.HeaderText = "Nr"
        Me.Nr.Name = "Nr"
        Me.Nr.ReadOnly = True
        Me.Nr.Width = 70
        '
        'Name1
        '
        Me.Name1.DataPropertyName = "Name1"
        Me.Name1.HeaderText = "Name"
        Me.Name1.Name = "Name1"
        Me.Name1.ReadOnly = True
        Me.Name1.Width = 150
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
        '
        'Strasse
        '
        Me.Strasse.DataPropertyName = "Strasse"
        Me.Strasse.HeaderText = "Strasse"
        Me.Strasse.Name = "Strasse"
        Me.Strasse.ReadOnly = True
        Me.Strasse.Width = 120
        '
        'HNr
        '
        Me.HNr.DataPropertyName = "HNr"
        Me.HNr.HeaderText = "HNr"
        Me.HNr.Name = "HNr"
        Me.HNr.ReadOnly = True
        Me.HNr.Width = 50
        '
        'Adresse2
        '
        Me.Adresse2.DataPropertyName = "Adresse2"
        Me.Adresse2.HeaderText = "Adr2"
        Me.Adresse2.Name = "Adresse2"
        Me.Adresse2.ReadOnly = True
        Me.Adresse2.Width = 80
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
        Me.PLZ.Width = 40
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
        'RechAn
        '
        Me.RechAn.DataPropertyName = "RechAn"
        Me.RechAn.HeaderText = "RechAn"
        Me.RechAn.Name = "RechAn"
        Me.RechAn.ReadOnly = True
        '
        'Form2
        '
        Me.AcceptButton = Me.uebernehme
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.CancelButton = Me.Abbruch
        Me.ClientSize = New System.Drawing.Size(1010, 398)
        Me.ControlBox = False
        Me.Controls.Add(Me.Auflist)
        Me.Controls.Add(Me.Abbruch)
        Me.Controls.Add(Me.SText)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SFeld)
        Me.Controls.Add(Me.uebernehme)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Auswahl Empfängeradresse"
        Me.TopMost = True
        CType(Me.Auflist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EAdressenBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_Auftrag2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents uebernehme As System.Windows.Forms.Button
    Friend WithEvents SFeld As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SText As System.Windows.Forms.TextBox
    Friend WithEvents Abbruch As System.Windows.Forms.Button
    Friend WithEvents Auflist As System.Windows.Forms.DataGridView
    Friend WithEvents EAdressenBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents KdNrDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Db_auf_Auftrag2 As Kunden_Offline.db_auf_off
    Friend WithEvents EAdressenTableAdapter As Kunden_Offline.db_auf_offTableAdapters.EAdressenTableAdapter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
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
    Friend WithEvents RechAn As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
