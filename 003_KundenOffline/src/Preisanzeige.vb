Public Class Preisanzeige
    ''' <summary>
    ''' Query string of the shipment (benutzer=...&amp;Gewicht=...), set by StartMenu.Preis_Click.
    ''' </summary>
    Public www As String

    Private Sub Preisanzeige_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Dim wc As New System.Net.WebClient
        Anzeige.Text = "Preis wird abgefragt ..."
        Anzeige.Refresh()
        ' The query string is posted as a form to the price service named in the settings; its
        ' answer is shown as text.
        Try
            wc.Encoding = System.Text.Encoding.UTF8
            wc.Headers(System.Net.HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
            Anzeige.Text = wc.UploadString(My.Settings.PreisUrl, www)
        Catch ex As Exception
            Anzeige.Text = "Preisabfrage nicht möglich: " & ex.Message
        End Try
    End Sub
End Class
