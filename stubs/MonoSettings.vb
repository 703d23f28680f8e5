' Mend for Mono's settings provider, compiled into the program only when it is not built on Windows:
' Mono saves a setting that still holds its default value, or a collection changed in place, as an
' empty value. Assigned again before the save, each value is written as it stands.
Namespace My
    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
