''' <summary>
''' Holds a count, a DateTime and a Guid, all supplied to the constructor and exposed through
''' get/set pairs that do no validation, so any value, Guid.Empty included, is kept as given.
''' </summary>
Public NotInheritable Class AuditRecord
    Private _dataType As Guid
    Private _dataDal As DateTime
    Private _numSedute As Integer

    Public Sub New(ByVal nrSedute As Integer, ByVal dtVal As DateTime, ByVal dtTipo As Guid)
        _dataType = dtTipo
        _dataDal = dtVal
        _numSedute = nrSedute
    End Sub

    Public Function GetSequence() As Integer
        Return _numSedute
    End Function

    Public Sub SetSequence(ByVal nrSedute As Integer)
        _numSedute = nrSedute
    End Sub


    Public Function GetTimestamp() As DateTime
        Return _dataDal
    End Function

    Public Sub SetTimestamp(ByVal dtVal As DateTime)
        _dataDal = dtVal
    End Sub


    ''' <summary>
    ''' Returns whatever Guid was passed as dtTipo or through SetUniqueId; nothing here generates a
    ''' new one.
    ''' </summary>
    Public Function GetUniqueId() As Guid
        Return _dataType
    End Function

    Public Sub SetUniqueId(ByVal dtTipo As Guid)
        _dataType = dtTipo
    End Sub
End Class
