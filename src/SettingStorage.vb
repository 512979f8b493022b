''' <summary>
''' Stores named settings as byte arrays in an XPO-persisted record looked up by key. The Boolean
''' and String savers encode values with BitConverter or UTF-8, then SaveValue finds or creates the
''' record, stamps its times and commits. LoadValue returns the stored bytes, or Nothing when no
''' record exists, and the typed loaders decode those bytes or fall back to the caller's default.
''' </summary>
Public NotInheritable Class SettingStorage
    Friend Shared Function LoadValue(ByVal key As String, ByRef defaultValue As Object) As Object
        Using session = New DevExpress.Xpo.Session
            ' The parsed criteria takes key as its one positional parameter, and SaveValue uses
            ' the same lookup, so loads and saves address the same record.
            Dim record = session.FindObject(Of dradeTor.SettingRecord)(DevExpress.Data.Filtering.CriteriaOperator.Parse(StringDecoder.GetString(1379138197), key))

            ' Returning Nothing here is what sends the typed loaders to their default.
            If record Is Nothing Then Return Nothing

            defaultValue = defaultValue
            Return record.valore
        End Using
    End Function
    Friend Shared Function LoadBool(ByVal key As String, ByRef defaultValue As Boolean) As Boolean
        Dim stored As Object = LoadValue(key, New Object)

        If stored Is Nothing Then Return defaultValue

        ' GetBytes(Boolean) writes one byte, 1 for True; ToBoolean reads byte 0, where any nonzero
        ' byte gives True.
        Return BitConverter.ToBoolean(stored, 0)
    End Function
    Friend Shared Function LoadString(ByVal key As String, ByRef defaultValue As String) As String
        Dim stored As Object = LoadValue(key, New Object)

        If stored Is Nothing Then Return defaultValue

        Dim utf8 As New System.Text.UTF8Encoding
        ' Mirrors SaveString's encoding, so "ok" saved as bytes 111,107 decodes back to "ok".
        Return utf8.GetString(stored)
    End Function

    Friend Shared Sub SaveValue(ByVal key As String, ByVal value As Object)
        Try
            Using unitOfWork = New DevExpress.Xpo.UnitOfWork
                Dim record = unitOfWork.FindObject(Of dradeTor.SettingRecord)(DevExpress.Data.Filtering.CriteriaOperator.Parse(StringDecoder.GetString(1379138197), key))
                ' Only a new record gets its gid, name and creation time; an existing record keeps
                ' them.
                If record Is Nothing Then
                    record = New dradeTor.SettingRecord(unitOfWork)
                    record.gid = System.Guid.NewGuid
                    record.nome = key
                    record.dataCreazione = Now
                End If
                ' DirectCast needs a Byte array, otherwise it throws InvalidCastException, which
                ' the handler below rethrows.
                record.valore = DirectCast(value, Byte())
                record.dataUltimaModifica = Now
                record.Save()
                unitOfWork.CommitChanges()
            End Using
        Catch ex As Exception
            ' In test mode execution breaks into the debugger before the exception is rethrown
            ' unchanged.
            If AppConfiguration.IsTestMode() Then Stop
            Throw
        End Try
    End Sub
    Friend Shared Sub SaveBool(ByVal key As String, ByVal value As Boolean)
        Dim bytes As Object = BitConverter.GetBytes(value)
        SaveValue(key, bytes)
    End Sub
    Friend Shared Sub SaveString(ByVal key As String, ByVal value As String)
        Dim utf8 As New System.Text.UTF8Encoding
        Dim bytes As Object = utf8.GetBytes(value)
        SaveValue(key, bytes)
    End Sub
End Class
