Namespace My
    Partial Friend NotInheritable Class MySettings
        ''' <summary>
        ''' Mono writes a user setting that still holds its default as an empty value, which reads
        ''' back empty; setting each one to its own value has it written out.
        ''' </summary>
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.SettingsSaving
            For Each value As System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub
    End Class
End Namespace
