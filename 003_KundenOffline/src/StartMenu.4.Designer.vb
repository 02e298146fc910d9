Partial Class StartMenu
    Inherits System.Windows.Forms.Form

    Friend WithEvents StopSendungsimportToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
