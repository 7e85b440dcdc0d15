Namespace My

    Partial Friend NotInheritable Class MySettings

        'Mono writes an empty value for each setting that still holds its default; assigning each value makes it write the value itself.
        Private Sub MySettings_SettingsSaving(ByVal sender As Global.System.Object, ByVal e As Global.System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In Me.PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
