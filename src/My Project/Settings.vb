Namespace My
    ''' <summary>
    ''' Mono writes a setting only when it has been set: one never read is written out empty, and
    ''' the two lists, which the forms change in place, are not written. So every setting is set
    ''' again before each save.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each Setting As System.Configuration.SettingsProperty In Me.Properties
                Me(Setting.Name) = Me(Setting.Name)
            Next
        End Sub
    End Class
End Namespace
