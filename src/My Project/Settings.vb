Namespace My
    ''' <summary>
    ''' Mono writes a setting only when it has been set, so the two lists, which the forms change in
    ''' place, are set again before each save.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Private Sub MySettings_SettingsSaving(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            Me.PickAndPlaceSetups = Me.PickAndPlaceSetups
            Me.SeparationCharacters = Me.SeparationCharacters
        End Sub
    End Class
End Namespace
