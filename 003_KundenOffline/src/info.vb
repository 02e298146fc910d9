''' <summary>
''' Fills the Version text with "Version " and StartMenu.Version when loading.
''' </summary>
Public Class info
    Private Sub info_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Version.Text = "Version " & StartMenu.Version
    End Sub
End Class
