Imports System.Collections.Specialized
Imports FENRIREL.WGAssembly.My

''' <summary>
''' Puts the library's user settings back to their defaults, for a test that reads or writes them.
''' </summary>
Friend Module Fresh
    Friend Function Settings() As MySettings
        With MySettings.Default
            .PickAndPlaceSelectedSetupName = ""
            .PickAndPlaceSetups = New StringCollection
            .SeparationCharacters = New StringCollection
            .SelectedSeparationCharacter = ","
        End With
        Return MySettings.Default
    End Function
End Module
