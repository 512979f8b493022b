Namespace dradeTor
    Friend Module dradeTorText
        ''' <summary>
        ''' Carriage return plus line feed; the import forms end each failed row of their reports
        ''' with it.
        ''' </summary>
        Friend Const myEndLine As String = vbCrLf
    End Module
End Namespace
