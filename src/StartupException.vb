''' <summary>
''' Sealed AppException with a fixed message, taken from StringDecoder.GetString with a constant
''' argument.
''' </summary>
Public NotInheritable Class StartupException : Inherits AppException

    Public Sub New()
        MyBase.New(StringDecoder.GetString(1379034989))
    End Sub

End Class
