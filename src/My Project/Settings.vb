Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono writes a user setting that was read but never assigned as an empty value, so after
        ' the save on exit ConStr and the others would come back empty: assign each its own value.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
