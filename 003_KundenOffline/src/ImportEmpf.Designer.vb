<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImportEmpf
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ImportDatei = New System.Windows.Forms.TextBox()
        Me.SuchDat = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Import = New System.Windows.Forms.Button()
        Me.Zurueck = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Import-Datei"
        '
        'ImportDatei
        '
        Me.ImportDatei.Location = New System.Drawing.Point(90, 21)
        Me.ImportDatei.Name = "ImportDatei"
        Me.ImportDatei.Size = New System.Drawing.Size(330, 20)
        Me.ImportDatei.TabIndex = 1
        '
        'SuchDat
        '
        Me.SuchDat.Location = New System.Drawing.Point(430, 19)
        Me.SuchDat.Name = "SuchDat"
        Me.SuchDat.Size = New System.Drawing.Size(75, 22)
        Me.SuchDat.TabIndex = 2
        Me.SuchDat.Text = "Suchen"
        Me.SuchDat.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(493, 42)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Trennzeichen ;  -  erste Zeile mit Spaltennamen: Nr;Name1;Name2;Ansprech;Strasse;HNr;Adresse2;LKZ;PLZ;Ort;Telefon;Email;DeuEng;RechAn"
        '
        'Import
        '
        Me.Import.Image = Global.Kunden_Offline.My.Resources.Resources.fertig
        Me.Import.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Import.Location = New System.Drawing.Point(330, 106)
        Me.Import.Name = "Import"
        Me.Import.Size = New System.Drawing.Size(84, 22)
        Me.Import.TabIndex = 4
        Me.Import.Text = "Import"
        Me.Import.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Import.UseVisualStyleBackColor = True
        '
        'Zurueck
        '
        Me.Zurueck.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Zurueck.Location = New System.Drawing.Point(421, 106)
        Me.Zurueck.Name = "Zurueck"
        Me.Zurueck.Size = New System.Drawing.Size(84, 22)
        Me.Zurueck.TabIndex = 5
        Me.Zurueck.Text = "Zurück"
        Me.Zurueck.UseVisualStyleBackColor = True
        '
        'ImportEmpf
        '
        Me.AcceptButton = Me.Import
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Zurueck
        Me.ClientSize = New System.Drawing.Size(520, 142)
        Me.ControlBox = False
        Me.Controls.Add(Me.Zurueck)
        Me.Controls.Add(Me.Import)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.SuchDat)
        Me.Controls.Add(Me.ImportDatei)
        Me.Controls.Add(Me.Label1)
        Me.Name = "ImportEmpf"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Import Empfänger"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ImportDatei As System.Windows.Forms.TextBox
    Friend WithEvents SuchDat As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Import As System.Windows.Forms.Button
    Friend WithEvents Zurueck As System.Windows.Forms.Button
End Class
