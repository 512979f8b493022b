''' <summary>
''' Declares no members and cannot be inherited.
''' </summary>
Public NotInheritable Class FidelityTypeSeedMarker
End Class
