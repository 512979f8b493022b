''' <summary>
''' Sealed AppException whose message is always the text StringDecoder returns for one fixed key.
''' </summary>
Public NotInheritable Class FixedCodeProvider
    Inherits AppException

    Public Sub New()
        MyBase.New(StringDecoder.GetString(1379037777))
    End Sub
End Class
