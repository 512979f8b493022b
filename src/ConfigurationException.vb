''' <summary>
''' A sealed AppException subtype whose only constructor passes a fixed string to the base
''' constructor.
''' </summary>
Public NotInheritable Class ConfigurationException
    Inherits AppException

    Public Sub New()
        MyBase.New(".cvs")

    End Sub

End Class
