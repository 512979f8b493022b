''' <summary>
''' Parses GUIDs from text that StringDecoder.GetString returns for fixed integer keys: one base
''' GUID, or a fresh ten-entry list rebuilt on every call. GetGuidPosition maps a GUID to its
''' one-based place in that list.
''' </summary>
Public NotInheritable Class GuidCatalog
    Public Sub New()
    End Sub

    Public Shared Function GetBaseGuid() As Guid
        ' Same key as list entry 0, so this equals GetAllGuids()(0).
        Dim baseGuid As Guid = New Guid(StringDecoder.GetString(1379112663))
        Return baseGuid
    End Function

    Public Shared Function GetAllGuids() As Guid()
        Dim guid0 As Guid = New Guid(StringDecoder.GetString(1379112663))
        Dim guid9 As Guid
        Dim guid1 As Guid = New Guid(StringDecoder.GetString(1379112448))
        Dim guid2 As Guid = New Guid(StringDecoder.GetString(1379112557))
        Dim guid3 As Guid = New Guid(StringDecoder.GetString(1379112536))
        Dim guid4 As Guid = New Guid(StringDecoder.GetString(1379113351))
        Dim guid5 As Guid = New Guid(StringDecoder.GetString(1379113458))
        Dim guid6 As Guid = New Guid(StringDecoder.GetString(1379113249))
        Dim guid7 As Guid = New Guid(StringDecoder.GetString(1379113228))
        Dim guid8 As Guid = New Guid(StringDecoder.GetString(1379113339))
        guid9 = New Guid(StringDecoder.GetString(1379113126))
        Dim result As Guid()
        ' Upper bound 9 gives ten slots, indexes 0 to 9.
        Dim guids As Guid() = New Guid(9) {}
        guids(0) = guid0
        guids(1) = guid1
        guids(2) = guid2
        guids(3) = guid3
        guids(4) = guid4
        guids(5) = guid5
        guids(6) = guid6
        guids(7) = guid7
        guids(8) = guid8
        guids(9) = guid9
        result = guids
        Return result
    End Function

    Public Shared Function GetGuidPosition(ByVal componentGuid As Guid) As Integer
        ' IndexOf returns -1 when absent, so an unknown GUID yields 0 and the base GUID yields 1.
        Return Array.IndexOf(Of Guid)(GetAllGuids(), componentGuid) + 1
    End Function

End Class
