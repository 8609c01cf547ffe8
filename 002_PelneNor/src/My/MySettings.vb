Namespace My
    Partial Friend NotInheritable Class MySettings
        ' Mono's Save writes every setting not assigned since loading as empty; assigning each its own value keeps it.
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
