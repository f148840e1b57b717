Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono saves a user setting that still holds its default as an empty value, so the Default*
        ''' connection settings would read back empty. Each value is assigned to itself so its real value is saved.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As System.Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub

    End Class

End Namespace
