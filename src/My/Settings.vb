Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's settings provider saves a user setting that was never set as an empty value, and
        ' keeps no saved value of a setting that the program's .config file holds. So no .config
        ' holds them, and each user setting is set to its own value before it is saved.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Properties
                If setting.Attributes.Contains(GetType(System.Configuration.UserScopedSettingAttribute)) Then Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
