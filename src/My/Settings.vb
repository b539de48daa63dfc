Namespace My
    Partial Friend NotInheritable Class MySettings

        ' Mono writes a user setting that still has its default value as an empty value, which the
        ' next start reads back as "" (e.g. ProfileSyncServer); each is set to its value so it is saved.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
