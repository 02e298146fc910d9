<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AuftragPOD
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AuftragPOD))
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.POD = New System.Windows.Forms.RichTextBox()
        Me.ZaeSend = New System.Windows.Forms.Label()
        Me.AnzahlSend = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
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
        Me.such1 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Feld_Name = New System.Windows.Forms.ComboBox()
        Me.Auft_anz = New System.Windows.Forms.DataGridView()
        Me.AuftragBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Db_auf_off = New Kunden_Offline.db_auf_off()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Kalender = New System.Windows.Forms.MonthCalendar()
        Me.AuftragTableAdapter = New Kunden_Offline.db_auf_offTableAdapters.AuftragTableAdapter()
        Me.Datum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MEXNr = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Referenz = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GewichtDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.PackstueckDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Empfänger = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EOrt = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POD_Datum = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POD_Zeit = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POD_Name = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.POD_Status = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Preis = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.Auft_anz, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AuftragBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.ZaeSend.Location = New System.Drawing.Point(146, 431)
        Me.ZaeSend.Name = "ZaeSend"
        Me.ZaeSend.Size = New System.Drawing.Size(0, 13)
        Me.ZaeSend.TabIndex = 20
        '
        'AnzahlSend
        '
        Me.AnzahlSend.AutoSize = True
        Me.AnzahlSend.Location = New System.Drawing.Point(37, 431)
        Me.AnzahlSend.Name = "AnzahlSend"
        Me.AnzahlSend.Size = New System.Drawing.Size(103, 13)
        Me.AnzahlSend.TabIndex = 19
        Me.AnzahlSend.Text = "Anzahl Sendungen: "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Controls.Add(Me.zurueck2)
        Me.GroupBox5.Controls.Add(Me.such3)
        Me.GroupBox5.Controls.Add(Me.such1)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Feld_Name)
        Me.GroupBox5.Location = New System.Drawing.Point(32, 454)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(954, 90)
        Me.GroupBox5.TabIndex = 18
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Suchen und Löschen"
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
        Me.GroupBox6.Size = New System.Drawing.Size(235, 75)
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
        Me.KalSuch.Location = New System.Drawing.Point(175, 19)
        Me.KalSuch.Name = "KalSuch"
        Me.KalSuch.Size = New System.Drawing.Size(23, 22)
        Me.KalSuch.TabIndex = 24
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
        Me.such3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.such3.FormattingEnabled = True
        Me.such3.Location = New System.Drawing.Point(194, 22)
        Me.such3.Name = "such3"
        Me.such3.Size = New System.Drawing.Size(126, 21)
        Me.such3.TabIndex = 10
        Me.such3.Visible = False
        '
        'such1
        '
        Me.such1.Location = New System.Drawing.Point(194, 22)
        Me.such1.Name = "such1"
        Me.such1.Size = New System.Drawing.Size(127, 20)
        Me.such1.TabIndex = 4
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
        Me.Feld_Name.FormattingEnabled = True
        Me.Feld_Name.Items.AddRange(New Object() {"Versand-Nr", "Referenz", "Empfänger", "EOrt"})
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
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Auft_anz.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.Auft_anz.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Auft_anz.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Datum, Me.MEXNr, Me.Referenz, Me.GewichtDataGridViewTextBoxColumn, Me.PackstueckDataGridViewTextBoxColumn, Me.Empfänger, Me.EOrt, Me.POD_Datum, Me.POD_Zeit, Me.POD_Name, Me.POD_Status, Me.Preis})
        Me.Auft_anz.DataSource = Me.AuftragBindingSource
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.Auft_anz.DefaultCellStyle = DataGridViewCellStyle2
        Me.Auft_anz.Location = New System.Drawing.Point(12, 12)
        Me.Auft_anz.Name = "Auft_anz"
        Me.Auft_anz.ReadOnly = True
        Me.Auft_anz.RowHeadersWidth = 15
        Me.Auft_anz.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Auft_anz.Size = New System.Drawing.Size(990, 411)
        Me.Auft_anz.TabIndex = 16
        '
        'AuftragBindingSource
        '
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
        Me.Kalender.Location = New System.Drawing.Point(602, 383)
        Me.Kalender.Name = "Kalender"
        Me.Kalender.TabIndex = 22
        Me.Kalender.Visible = False
        '
        'AuftragTableAdapter
        '
        Me.AuftragTableAdapter.ClearBeforeFill = True
        '
        'Datum
        '
        Me.Datum.DataPropertyName = "AuftDat"
        Me.Datum.HeaderText = "Datum"
        Me.Datum.Name = "Datum"
        Me.Datum.ReadOnly = True
        Me.Datum.Width = 70
        '
        'MEXNr
        '
        Me.MEXNr.DataPropertyName = "MEXNr"
        Me.MEXNr.HeaderText = "Versand-Nr"
        Me.MEXNr.Name = "MEXNr"
        Me.MEXNr.ReadOnly = True
        '
        'Referenz
        '
        Me.Referenz.DataPropertyName = "Ref1"
        Me.Referenz.HeaderText = "Referenz"
        Me.Referenz.Name = "Referenz"
        Me.Referenz.ReadOnly = True
        '
        'GewichtDataGridViewTextBoxColumn
        '
        Me.GewichtDataGridViewTextBoxColumn.DataPropertyName = "Gewicht"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.GewichtDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.GewichtDataGridViewTextBoxColumn.HeaderText = "Gewicht"
        Me.GewichtDataGridViewTextBoxColumn.Name = "GewichtDataGridViewTextBoxColumn"
        Me.GewichtDataGridViewTextBoxColumn.ReadOnly = True
        Me.GewichtDataGridViewTextBoxColumn.Width = 50
        '
        'PackstueckDataGridViewTextBoxColumn
        '
        Me.PackstueckDataGridViewTextBoxColumn.DataPropertyName = "Packstueck"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.PackstueckDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.PackstueckDataGridViewTextBoxColumn.HeaderText = "Pstck"
        Me.PackstueckDataGridViewTextBoxColumn.Name = "PackstueckDataGridViewTextBoxColumn"
        Me.PackstueckDataGridViewTextBoxColumn.ReadOnly = True
        Me.PackstueckDataGridViewTextBoxColumn.Width = 40
        '
        'Empfänger
        '
        Me.Empfänger.DataPropertyName = "EName"
        Me.Empfänger.HeaderText = "Empfänger"
        Me.Empfänger.Name = "Empfänger"
        Me.Empfänger.ReadOnly = True
        Me.Empfänger.Width = 120
        '
        'EOrt
        '
        Me.EOrt.DataPropertyName = "EOrt"
        Me.EOrt.HeaderText = "EOrt"
        Me.EOrt.Name = "EOrt"
        Me.EOrt.ReadOnly = True
        '
        'POD_Datum
        '
        Me.POD_Datum.DataPropertyName = "POD_Datum"
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.POD_Datum.DefaultCellStyle = DataGridViewCellStyle5
        Me.POD_Datum.HeaderText = "Liefer-Datum"
        Me.POD_Datum.Name = "POD_Datum"
        Me.POD_Datum.ReadOnly = True
        Me.POD_Datum.Width = 80
        '
        'POD_Zeit
        '
        Me.POD_Zeit.DataPropertyName = "POD_Zeit"
        DataGridViewCellStyle6.Format = "t"
        DataGridViewCellStyle6.NullValue = Nothing
        Me.POD_Zeit.DefaultCellStyle = DataGridViewCellStyle6
        Me.POD_Zeit.HeaderText = "Zeit"
        Me.POD_Zeit.Name = "POD_Zeit"
        Me.POD_Zeit.ReadOnly = True
        Me.POD_Zeit.Width = 40
        '
        'POD_Name
        '
        Me.POD_Name.DataPropertyName = "POD_Name"
        Me.POD_Name.HeaderText = "Name"
        Me.POD_Name.Name = "POD_Name"
        Me.POD_Name.ReadOnly = True
        Me.POD_Name.Width = 110
        '
        'POD_Status
        '
        Me.POD_Status.DataPropertyName = "POD_Status"
        Me.POD_Status.HeaderText = "Status"
        Me.POD_Status.Name = "POD_Status"
        Me.POD_Status.ReadOnly = True
        Me.POD_Status.Width = 80
        '
        'Preis
        '
        Me.Preis.DataPropertyName = "Preis"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N2"
        DataGridViewCellStyle7.NullValue = Nothing
        Me.Preis.DefaultCellStyle = DataGridViewCellStyle7
        Me.Preis.HeaderText = "Preis"
        Me.Preis.Name = "Preis"
        Me.Preis.ReadOnly = True
        Me.Preis.Width = 75
        '
        'AuftragPOD
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.zurueck2
        Me.ClientSize = New System.Drawing.Size(1008, 557)
        Me.ControlBox = False
        Me.Controls.Add(Me.Kalender)
        Me.Controls.Add(Me.POD)
        Me.Controls.Add(Me.ZaeSend)
        Me.Controls.Add(Me.AnzahlSend)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.Auft_anz)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "AuftragPOD"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Auftrag Sendungsstatus"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.Auft_anz, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AuftragBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Db_auf_off, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents POD As System.Windows.Forms.RichTextBox
    Friend WithEvents ZaeSend As System.Windows.Forms.Label
    Friend WithEvents AnzahlSend As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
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
    Friend WithEvents such1 As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Feld_Name As System.Windows.Forms.ComboBox
    Friend WithEvents Auft_anz As System.Windows.Forms.DataGridView
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Db_auf_off As Kunden_Offline.db_auf_off
    Friend WithEvents AuftragBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AuftragTableAdapter As Kunden_Offline.db_auf_offTableAdapters.AuftragTableAdapter
    Friend WithEvents KalSuch As System.Windows.Forms.Button
    Friend WithEvents Kalender As System.Windows.Forms.MonthCalendar
    Friend WithEvents Datum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MEXNr As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Referenz As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents GewichtDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents PackstueckDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Empfänger As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EOrt As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD_Datum As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD_Zeit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD_Name As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents POD_Status As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Preis As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
