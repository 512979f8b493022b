''' <summary>
''' Holds one record as plain get/set pairs: a decimal amount, two integers read back through
''' GetTotal and GetRank, a string label, and a SourceRecord value. Each setter simply replaces its
''' field with no checks, so callers own any validation. Fields that are never set keep their
''' defaults: zero for the numbers, Nothing for the label and SourceRecord.None for the source. The
''' class is sealed, and its accessors are visible only within its assembly.
''' </summary>
Public NotInheritable Class RecordData

    Private ayF_Type As RecordData.SourceRecord
    Private strF_Message As String
    Private intF_Row As Integer
    Private intF_Column As Integer
    Private decF_Quantity As Decimal

    Public Enum SourceRecord
        None
        Exclamation
        Stop_Sign
        Information
    End Enum

    Public Sub New()
    End Sub

    Friend Function GetAmount() As Decimal
        Return decF_Quantity
    End Function

    Friend Sub SetAmount(ByVal decT_Quantity As Decimal)
        decF_Quantity = decT_Quantity
    End Sub

    Friend Function GetTotal() As Integer
        Return intF_Column
    End Function

    Friend Sub SetTotal(ByVal intT_Column As Integer)
        intF_Column = intT_Column
    End Sub


    Friend Function GetRank() As Integer
        Return intF_Row
    End Function

    Friend Sub SetRank(ByVal intT_Row As Integer)
        intF_Row = intT_Row
    End Sub

    Friend Function GetLabel() As String
        Return strF_Message
    End Function

    Friend Sub SetLabel(ByVal strT_Message As String)
        strF_Message = strT_Message
    End Sub

    Friend Function GetSource() As RecordData.SourceRecord
        Return ayF_Type
    End Function

    Friend Sub SetSource(ByVal ayT_Type As RecordData.SourceRecord)
        ayF_Type = ayT_Type
    End Sub

End Class
