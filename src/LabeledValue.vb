''' <summary>
''' Holds an identifier of type T0 and a value of type T1, either set together by the constructor or
''' changed one at a time through the properties, and writes both into a single string in braces.
''' </summary>
Friend NotInheritable Class LabeledValue(Of T0, T1)

    ' Properties
    Public Property Id As T0
        Get
            Return Me._id
        End Get
        Set(value As T0)
            Me._id = value
        End Set
    End Property

    Public Property descrizione As T1
        Get
            Return Me._descrizione
        End Get
        Set(value As T1)
            Me._descrizione = value
        End Set
    End Property

    ' Fields
    Private _id As T0
    Private _descrizione As T1


    ' Constructors
    Public Sub New(ByVal idValue As T0, ByVal descrizioneValue As T1)
        Me._id = idValue
        Me._descrizione = descrizioneValue
    End Sub


    ' Methods
    Public Overrides Function ToString() As String
        ' For Id 5 and descrizione "abc" this builds {Id=5Descrizione='abc'}, because the two
        ' pairs are appended with nothing between them; a member that is Nothing is written as
        ' empty text.
        Dim sb As New Text.StringBuilder("{")
        sb.AppendFormat("{0}={1}", "Id", Me._id)
        sb.AppendFormat("{0}='{1}'", "Descrizione", Me._descrizione)
        sb.Append("}"c)
        Return sb.ToString()
    End Function

End Class
