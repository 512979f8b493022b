''' <summary>
''' Declares the class rptTesseraClienti; this body adds no members or behavior.
''' </summary>
Public Class rptTesseraClienti

End Class
