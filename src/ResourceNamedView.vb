''' <summary>
''' Exception whose fixed message comes from StringDecoder at construction.
''' </summary>
Public NotInheritable Class ResourceNamedView
  Inherits AppException

  Public Sub New()
    MyBase.New(StringDecoder.GetString(1379095331))
  End Sub
End Class
