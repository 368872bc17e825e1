Namespace My

    Partial Friend NotInheritable Class MySettings

        ' Mono's Save writes each user setting not set in this run as an empty value, which the next
        ' start would read in place of its default, so each one is set to its own value first.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each Setting As System.Configuration.SettingsProperty In Properties
                Me(Setting.Name) = Me(Setting.Name)
            Next
        End Sub

    End Class

End Namespace
