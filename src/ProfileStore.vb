''' <summary>
''' Sealed AppException subtype whose sole constructor gives the base an empty message.
''' </summary>
Public NotInheritable Class ProfileStore
    Inherits AppException

    Public Sub New()
        MyBase.New("")
    End Sub
End Class
