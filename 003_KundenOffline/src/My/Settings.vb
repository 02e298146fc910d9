Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's Save leaves out a list that still counts as its default even after Add; assigning it marks it as set.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each n As String In {"Quellname2", "Zielname2", "Quellname2Auto", "Zielname2Auto"}
                Me(n) = Me(n)
            Next
        End Sub
    End Class
End Namespace
