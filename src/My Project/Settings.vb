Namespace My

    ' The following events are available for MySettings:
    ' SettingsSaving: Raised before the setting values are saved.
    Partial Friend NotInheritable Class MySettings

        ' Mono writes a user setting that was never assigned as blank, so the next start would read
        ' "" instead of its default. Assigning each value to itself writes it as it stands.
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Value As Configuration.SettingsPropertyValue In PropertyValues
                Value.PropertyValue = Value.PropertyValue
            Next
        End Sub

    End Class
End Namespace
