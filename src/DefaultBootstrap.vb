''' <summary>
''' Exception type whose message is always the text StringDecoder returns for one fixed key.
''' </summary>
Public NotInheritable Class DefaultBootstrap
    Inherits AppException

    Public Sub New()
        MyBase.New(StringDecoder.GetString(1379114632))
    End Sub

End Class
