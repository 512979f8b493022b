''' <summary>
''' Declares an empty, sealed class with no members or behaviour of its own.
''' </summary>
Public NotInheritable Class Bootstrap
End Class
