Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider saves an empty value for each setting that was not changed since
        ''' the last Reload, and a later start reads that back instead of the default. Every setting
        ''' is set to its own value here before a save, so each is saved as it is.
        ''' </summary>
        Private Sub readAllBeforeSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub

    End Class

End Namespace
