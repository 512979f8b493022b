''' <summary>
''' Supplies fixed strings through eight parameterless accessors, each returning StringDecoder's
''' result for its own constant integer key. The class holds no state, so the accessors can be
''' called in any order. GetConstantCode supplies both the lookup value and the stored idCostante of
''' the Costanti record, which keeps later lookups matching. GetConstantDescription supplies that
''' record's description.
''' </summary>
Friend NotInheritable Class StringResources

    Friend Shared Function GetConstantCode() As String
        Return StringDecoder.GetString(1379130209)
    End Function

    Friend Shared Function GetConstantDescription() As String
        Return StringDecoder.GetString(1379130219)
    End Function

    Friend Shared Function GetPrimaryLabel() As String
        Return StringDecoder.GetString(1379130183)
    End Function

    Friend Shared Function GetSecondaryLabel() As String
        Return StringDecoder.GetString(1379130193)
    End Function

    Public Shared Function GetTertiaryLabel() As String
        Return StringDecoder.GetString(1379130028)
    End Function

    Public Shared Function GetQuaternaryLabel() As String
        Return StringDecoder.GetString(1379130038)
    End Function

    Public Shared Function GetQuinaryLabel() As String
        Return StringDecoder.GetString(1379130002)
    End Function

    Public Shared Function GetSenaryLabel() As String
        Return StringDecoder.GetString(1379130012)
    End Function
End Class
