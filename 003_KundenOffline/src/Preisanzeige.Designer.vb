<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Preisanzeige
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
        Me.Anzeige = New System.Windows.Forms.TextBox()
        Me.Zurueck = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Anzeige
        '
        Me.Anzeige.BackColor = System.Drawing.Color.White
        Me.Anzeige.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Anzeige.Location = New System.Drawing.Point(12, 12)
        Me.Anzeige.Multiline = True
        Me.Anzeige.Name = "Anzeige"
        Me.Anzeige.ReadOnly = True
        Me.Anzeige.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Anzeige.Size = New System.Drawing.Size(400, 250)
        Me.Anzeige.TabIndex = 0
        Me.Anzeige.TabStop = False
        '
        'Zurueck
        '
        Me.Zurueck.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Zurueck.Location = New System.Drawing.Point(328, 272)
        Me.Zurueck.Name = "Zurueck"
        Me.Zurueck.Size = New System.Drawing.Size(84, 22)
        Me.Zurueck.TabIndex = 1
        Me.Zurueck.Text = "Zurück"
        Me.Zurueck.UseVisualStyleBackColor = True
        '
        'Preisanzeige
        '
        Me.AcceptButton = Me.Zurueck
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Zurueck
        Me.ClientSize = New System.Drawing.Size(424, 306)
        Me.ControlBox = False
        Me.Controls.Add(Me.Zurueck)
        Me.Controls.Add(Me.Anzeige)
        Me.Name = "Preisanzeige"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Versandpreis"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Anzeige As System.Windows.Forms.TextBox
    Friend WithEvents Zurueck As System.Windows.Forms.Button
End Class
