Namespace My

    'Handles the events of MySettings: SettingsSaving is raised before the settings are saved.
    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono saves a setting that was never assigned as empty, which would turn Expired's default
        ''' "false" into "" at the first save; assigning every value first keeps each one.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
