''' <summary>
''' An AppException whose message is one of two fixed strings, picked by condition.
''' </summary>
Public NotInheritable Class StatusException
    Inherits AppException

    Public Sub New(ByVal condition As Boolean)
        MyBase.New(CStr(IIf(condition, StringDecoder.GetString(1379118649), StringDecoder.GetString(1379095022))))
    End Sub
End Class
