Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's Save writes a value still taken from its default as empty (a list even after Add);
        ' assigning each value first marks it as set.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each v As System.Configuration.SettingsPropertyValue In PropertyValues
                Me(v.Name) = v.PropertyValue
            Next
        End Sub
    End Class
End Namespace
