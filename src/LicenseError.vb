''' <summary>
''' Exception type carrying a single fixed message obtained from StringDecoder.
''' </summary>
Public NotInheritable Class LicenseError
    Inherits AppException

    Public Sub New()
        MyBase.New(StringDecoder.GetString(1379038670))
    End Sub

End Class
