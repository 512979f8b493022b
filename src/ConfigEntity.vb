''' <summary>
''' Parameterless AppException whose message always comes from one fixed decoded string.
''' </summary>
Public NotInheritable Class ConfigEntity
    Inherits AppException

    Public Sub New()
        MyBase.New(StringDecoder.GetString(1379037891))

    End Sub


End Class
