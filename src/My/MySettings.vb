Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Mono writes a setting that was never read, or still holds its default, as an empty value,
        ''' which then reads back empty; setting each one explicitly has it written as it is.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As Configuration.SettingsProperty In Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
