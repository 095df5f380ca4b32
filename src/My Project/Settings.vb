Namespace My

    Partial Public NotInheritable Class MySettings

        ' Mono writes a setting still at its default as an empty value, which then reads back
        ' empty or falls back to the default; setting it again makes it written as it is.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                If value.UsingDefaultValue Then value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
