<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3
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
        Me.pwd = New System.Windows.Forms.TextBox()
        Me.PwdAbbr = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 36)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(50, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Passwort"
        '
        'pwd
        '
        Me.pwd.Location = New System.Drawing.Point(72, 33)
        Me.pwd.Name = "pwd"
        Me.pwd.Size = New System.Drawing.Size(131, 20)
        Me.pwd.TabIndex = 1
        Me.pwd.UseSystemPasswordChar = True
        '
        'PwdAbbr
        '
        Me.PwdAbbr.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.PwdAbbr.Image = My.Resources.Resources.loeschen
        Me.PwdAbbr.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.PwdAbbr.Location = New System.Drawing.Point(177, 64)
        Me.PwdAbbr.Name = "PwdAbbr"
        Me.PwdAbbr.Size = New System.Drawing.Size(102, 21)
        Me.PwdAbbr.TabIndex = 2
        Me.PwdAbbr.Text = "Abbruch      "
        Me.PwdAbbr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PwdAbbr.UseVisualStyleBackColor = True
        '
        'Form3
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.PwdAbbr
        Me.ClientSize = New System.Drawing.Size(292, 101)
        Me.ControlBox = False
        Me.Controls.Add(Me.PwdAbbr)
        Me.Controls.Add(Me.pwd)
        Me.Controls.Add(Me.Label1)
        Me.Name = "Form3"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Systemeinstellungen"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pwd As System.Windows.Forms.TextBox
    Friend WithEvents PwdAbbr As System.Windows.Forms.Button
End Class
