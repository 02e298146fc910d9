<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form4
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.PackListe = New System.Windows.Forms.DataGridView()
        Me.Speichern = New System.Windows.Forms.Button()
        Me.Loeschen = New System.Windows.Forms.Button()
        Me.zurueck = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.EHoehe = New System.Windows.Forms.TextBox()
        Me.EBreite = New System.Windows.Forms.TextBox()
        Me.ELaenge = New System.Windows.Forms.TextBox()
        Me.EGewicht = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.ZIndx = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Gewicht = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Laenge = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Breite = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Hoehe = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.PackListe, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PackListe
        '
        Me.PackListe.AllowUserToAddRows = False
        Me.PackListe.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PackListe.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.PackListe.BackgroundColor = System.Drawing.SystemColors.Control
        Me.PackListe.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.PackListe.ColumnHeadersVisible = False
        Me.PackListe.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.ZIndx, Me.Gewicht, Me.Laenge, Me.Breite, Me.Hoehe})
        Me.PackListe.Location = New System.Drawing.Point(39, 58)
        Me.PackListe.MultiSelect = False
        Me.PackListe.Name = "PackListe"
        Me.PackListe.ReadOnly = True
        Me.PackListe.RowHeadersVisible = False
        Me.PackListe.RowHeadersWidth = 20
        Me.PackListe.RowTemplate.Height = 18
        Me.PackListe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.PackListe.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.PackListe.Size = New System.Drawing.Size(339, 155)
        Me.PackListe.TabIndex = 0
        '
        'Speichern
        '
        Me.Speichern.Location = New System.Drawing.Point(132, 228)
        Me.Speichern.Name = "Speichern"
        Me.Speichern.Size = New System.Drawing.Size(74, 23)
        Me.Speichern.TabIndex = 13
        Me.Speichern.Text = "Speichern"
        Me.Speichern.UseVisualStyleBackColor = True
        '
        'Loeschen
        '
        Me.Loeschen.Location = New System.Drawing.Point(219, 228)
        Me.Loeschen.Name = "Loeschen"
        Me.Loeschen.Size = New System.Drawing.Size(74, 23)
        Me.Loeschen.TabIndex = 14
        Me.Loeschen.Text = "Löschen"
        Me.Loeschen.UseVisualStyleBackColor = True
        '
        'zurueck
        '
        Me.zurueck.Location = New System.Drawing.Point(306, 228)
        Me.zurueck.Name = "zurueck"
        Me.zurueck.Size = New System.Drawing.Size(74, 23)
        Me.zurueck.TabIndex = 15
        Me.zurueck.Text = "Zurück"
        Me.zurueck.UseVisualStyleBackColor = True
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(298, 18)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(81, 20)
        Me.TextBox4.TabIndex = 16
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(218, 18)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(81, 20)
        Me.TextBox3.TabIndex = 15
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(138, 18)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(81, 20)
        Me.TextBox2.TabIndex = 14
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(58, 18)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(81, 20)
        Me.TextBox1.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Location = New System.Drawing.Point(64, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Gewicht (kg)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Location = New System.Drawing.Point(146, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Länge (cm)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Location = New System.Drawing.Point(226, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Breite (cm)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Location = New System.Drawing.Point(305, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Höhe (cm)"
        '
        'EHoehe
        '
        Me.EHoehe.Location = New System.Drawing.Point(298, 37)
        Me.EHoehe.Name = "EHoehe"
        Me.EHoehe.Size = New System.Drawing.Size(81, 20)
        Me.EHoehe.TabIndex = 12
        Me.EHoehe.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EBreite
        '
        Me.EBreite.Location = New System.Drawing.Point(218, 37)
        Me.EBreite.Name = "EBreite"
        Me.EBreite.Size = New System.Drawing.Size(81, 20)
        Me.EBreite.TabIndex = 11
        Me.EBreite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ELaenge
        '
        Me.ELaenge.Location = New System.Drawing.Point(138, 37)
        Me.ELaenge.Name = "ELaenge"
        Me.ELaenge.Size = New System.Drawing.Size(81, 20)
        Me.ELaenge.TabIndex = 10
        Me.ELaenge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'EGewicht
        '
        Me.EGewicht.Location = New System.Drawing.Point(58, 37)
        Me.EGewicht.Name = "EGewicht"
        Me.EGewicht.Size = New System.Drawing.Size(81, 20)
        Me.EGewicht.TabIndex = 9
        Me.EGewicht.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(39, 18)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(30, 20)
        Me.TextBox5.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "PS"
        '
        'TextBox6
        '
        Me.TextBox6.Enabled = False
        Me.TextBox6.Location = New System.Drawing.Point(39, 37)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(20, 20)
        Me.TextBox6.TabIndex = 19
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ZIndx
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.ZIndx.DefaultCellStyle = DataGridViewCellStyle2
        Me.ZIndx.FillWeight = 20.0!
        Me.ZIndx.HeaderText = "ZIndx"
        Me.ZIndx.Name = "ZIndx"
        Me.ZIndx.ReadOnly = True
        Me.ZIndx.Width = 19
        '
        'Gewicht
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Gewicht.DefaultCellStyle = DataGridViewCellStyle3
        Me.Gewicht.FillWeight = 80.0!
        Me.Gewicht.HeaderText = "Gewicht (kg)"
        Me.Gewicht.Name = "Gewicht"
        Me.Gewicht.ReadOnly = True
        Me.Gewicht.Width = 79
        '
        'Laenge
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Laenge.DefaultCellStyle = DataGridViewCellStyle4
        Me.Laenge.HeaderText = "Länge (cm)"
        Me.Laenge.Name = "Laenge"
        Me.Laenge.ReadOnly = True
        Me.Laenge.Width = 80
        '
        'Breite
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Breite.DefaultCellStyle = DataGridViewCellStyle5
        Me.Breite.HeaderText = "Breite (cm)"
        Me.Breite.Name = "Breite"
        Me.Breite.ReadOnly = True
        Me.Breite.Width = 80
        '
        'Hoehe
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.Hoehe.DefaultCellStyle = DataGridViewCellStyle6
        Me.Hoehe.HeaderText = "Höhe (cm)"
        Me.Hoehe.Name = "Hoehe"
        Me.Hoehe.ReadOnly = True
        Me.Hoehe.Width = 80
        '
        'Form4
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(438, 274)
        Me.ControlBox = False
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.EGewicht)
        Me.Controls.Add(Me.ELaenge)
        Me.Controls.Add(Me.zurueck)
        Me.Controls.Add(Me.EBreite)
        Me.Controls.Add(Me.Loeschen)
        Me.Controls.Add(Me.EHoehe)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Speichern)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.PackListe)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBox5)
        Me.KeyPreview = True
        Me.Name = "Form4"
        Me.Text = "Erfassung Packstücke"
        CType(Me.PackListe, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PackListe As System.Windows.Forms.DataGridView
    Friend WithEvents Speichern As System.Windows.Forms.Button
    Friend WithEvents Loeschen As System.Windows.Forms.Button
    Friend WithEvents zurueck As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EHoehe As System.Windows.Forms.TextBox
    Friend WithEvents EBreite As System.Windows.Forms.TextBox
    Friend WithEvents ELaenge As System.Windows.Forms.TextBox
    Friend WithEvents EGewicht As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents ZIndx As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Gewicht As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Laenge As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Breite As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Hoehe As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
