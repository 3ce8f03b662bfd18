Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono's settings provider saves a setting that was never read in this run as empty, which
        ''' loses its default: each setting is read and set once before the settings are saved.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each objProperty As System.Configuration.SettingsProperty In Me.Properties
                Me(objProperty.Name) = Me(objProperty.Name)
            Next
        End Sub

    End Class
End Namespace
