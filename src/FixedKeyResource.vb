''' <summary>
''' Sealed AppException whose only constructor takes its message from StringDecoder.GetString with
''' one fixed number.
''' </summary>
Public NotInheritable Class FixedKeyResource
    Inherits AppException

    Public Sub New()
        MyBase.New(StringDecoder.GetString(1379036100))
    End Sub

End Class
