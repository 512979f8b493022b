''' <summary>
''' An AppException that takes no arguments and carries one fixed decoded message.
''' </summary>
Public NotInheritable Class DefaultBase
    Inherits AppException

    Public Sub New()
        MyBase.New(StringDecoder.GetString(1379026477))
    End Sub

End Class
