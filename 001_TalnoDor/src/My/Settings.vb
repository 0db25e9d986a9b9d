Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Gives every user setting its current value before it is saved: Mono's provider writes a
        ''' setting that still holds its default value as an empty value.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Setting As System.Configuration.SettingsProperty In Properties
                If Setting.Attributes.Contains(GetType(System.Configuration.UserScopedSettingAttribute)) Then Me(Setting.Name) = Me(Setting.Name)
            Next
        End Sub
    End Class
End Namespace
