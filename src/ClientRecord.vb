''' <summary>
''' Holds seven client-related strings with numbered get/set pairs. GetValueByName maps six of them
''' to keys, using each key's position in the array that MarketingClient.GetSelectedKeys returns.
''' The numbering differs from the field order: Third is _Filiale and Seventh is _NomeCliente.
''' </summary>
Public NotInheritable Class ClientRecord

    Private _NomeCliente As String
    Private _Elaborazione As String
    Private _Report As String
    Private _Filiale As String
    Private _EnteFinanziatore As String
    Private _TipoFinanziamento As String
    Private _Versione As String
    Sub New()
    End Sub
    ''' <summary>
    ''' Array.IndexOf returns -1 for an unknown key, which falls to Case Else and throws. For
    ''' example, the key at position 2 of GetSelectedKeys returns _Filiale. No key position reaches
    ''' _NomeCliente.
    ''' </summary>
    Friend Function GetValueByName(ByVal strProperty As String) As String
        ' A new MarketingClient is created on every call, only to read its key list.
        Dim itmList As New MarketingClient
        Dim idxProperty As Integer = Array.IndexOf(itmList.GetSelectedKeys(), strProperty)
        Select Case idxProperty
            Case 0
                Return _Elaborazione
            Case 1
                Return _Report
            Case 2
                Return _Filiale
            Case 3
                Return _Versione
            Case 4
                Return _TipoFinanziamento
            Case 5
                Return _EnteFinanziatore
            Case Else
                ' Any key that is missing, or sits beyond position 5, ends here with the key name
                ' in the message.
                Throw New IndexOutOfRangeException(String.Format("Property {0} non riconosciuta", strProperty))
        End Select

    End Function
    Public Function GetThirdValue() As String
        Return _Filiale
    End Function
    Public Sub SetThirdValue(ByVal Filiale As String)
        _Filiale = Filiale
    End Sub
    Public Function GetFirstValue() As String
        Return _Elaborazione
    End Function
    Public Sub SetFirstValue(ByVal Elaborazione As String)
        _Elaborazione = Elaborazione
    End Sub
    Public Function GetSecondValue() As String
        Return _Report
    End Function
    Public Sub SetSecondValue(ByVal nomeReport As String)
        _Report = nomeReport
    End Sub
    ''' <summary>
    ''' The client name is reachable only through this pair, never through GetValueByName.
    ''' </summary>
    Public Function GetSeventhValue() As String
        Return _NomeCliente
    End Function
    Public Sub SetSeventhValue(ByVal NomeCliente As String)
        _NomeCliente = NomeCliente
    End Sub
    Public Function GetFourthValue() As String
        Return _Versione
    End Function
    Public Sub SetFourthValue(ByVal Versione As String)
        _Versione = Versione
    End Sub
    Public Function GetFifthValue() As String
        Return _TipoFinanziamento
    End Function
    Public Sub SetFifthValue(ByVal TipoFinanziamento As String)
        _TipoFinanziamento = TipoFinanziamento
    End Sub
    Public Function GetSixthValue() As String
        Return _EnteFinanziatore
    End Function
    Public Sub SetSixthValue(ByVal Finanziatore As String)
        _EnteFinanziatore = Finanziatore
    End Sub

End Class
