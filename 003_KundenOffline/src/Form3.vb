''' <summary>
''' Password prompt: typing the matching code, in any letter case, closes the dialog with OK, and
''' the abort button closes it with Cancel.
''' </summary>
Public Class Form3
    Private Sub pwd_TextChanged(sender As Object, e As EventArgs) Handles pwd.TextChanged
        ' Checked on every keystroke, so the dialog closes the moment the text matches, with no
        ' confirm button.
        If pwd.Text.ToUpper = "MEX071" Then
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub PwdAbbr_Click(sender As Object, e As EventArgs) Handles PwdAbbr.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
    End Sub

    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        pwd.Text = ""
    End Sub
End Class
