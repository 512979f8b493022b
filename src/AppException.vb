''' <summary>
''' Exception that carries only a message; StartupException builds on it.
''' </summary>
Public Class AppException
    Inherits Exception

    Public Sub New(message As String)
        MyBase.New(message)
    End Sub
End Class
