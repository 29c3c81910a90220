Namespace My
    Partial Friend NotInheritable Class MySettings

        ' Mono writes a setting that still holds its default value as an empty value, and reads it
        ' back as "": each setting given its own value again is written as it stands.
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As Configuration.SettingsProperty In Me.Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
