''' <summary>
''' Holds three strings, all Nothing until set. GetCode and SetCode use _tipo, GetNote and SetNote
''' use _value, and GetLabel and SetLabel use _key.
''' </summary>
Friend NotInheritable Class TextRecord
    Private _key As String
    Private _value As String
    Private _tipo As String

    Public Function GetCode() As String
        Return _tipo
    End Function

    Public Sub SetCode(ByVal value As String)
        _tipo = value
    End Sub

    Public Function GetNote() As String
        Return _value
    End Function

    Public Sub SetNote(ByVal value As String)
        _value = value
    End Sub

    Public Function GetLabel() As String
        Return _key
    End Function

    Public Sub SetLabel(ByVal value As String)
        _key = value
    End Sub
End Class
