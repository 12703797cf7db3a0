Namespace My

    Partial Friend NotInheritable Class MySettings

        ''' <summary>
        ''' Mono writes a user setting that still holds its default value as an empty value, so the
        ''' next start reads "" (the help file name, the import strings, ...). Setting each user
        ''' setting to its own value before a save makes every one be written as it is.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each setting As System.Configuration.SettingsProperty In Me.Properties
                If setting.Attributes(GetType(System.Configuration.UserScopedSettingAttribute)) IsNot Nothing Then
                    Me(setting.Name) = Me(setting.Name)
                End If
            Next
        End Sub

    End Class

End Namespace
