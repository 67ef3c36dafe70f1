Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' A setting that still holds its default is written out empty, and read back so. Each
        ''' setting is given its own value, so that it is written with its real value.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                Me(setting.Name) = Me(setting.Name)
            Next
        End Sub
    End Class
End Namespace
