Namespace My

    'Mono's settings store writes a setting that was never set as an empty value, so a text setting
    'such as TblAdminURL would lose its default after the first save; setting each one before a save
    'writes its value.
    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(sender As Object, e As ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each p As Configuration.SettingsProperty In Properties
                Me(p.Name) = Me(p.Name)
            Next
        End Sub
    End Class
End Namespace
