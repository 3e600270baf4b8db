Namespace My

    Partial Friend NotInheritable Class MySettings

        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            ' Mono's settings provider writes a value that still holds its default as empty: assign each one.
            For Each p As System.Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub

    End Class

End Namespace
