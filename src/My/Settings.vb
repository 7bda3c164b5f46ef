Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono writes a setting that still holds its default as an empty value, so each default
        ' is set as a value before saving, to be read back as it was.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Value As System.Configuration.SettingsPropertyValue In PropertyValues
                If Value.UsingDefaultValue Then Value.PropertyValue = Value.PropertyValue
            Next
        End Sub
    End Class

End Namespace
