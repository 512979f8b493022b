''' <summary>
''' Sealed class with only an empty public constructor and no state.
''' </summary>
Public NotInheritable Class Placeholder
    Public Sub New()
    End Sub
End Class
