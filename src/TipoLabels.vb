''' <summary>
''' Maps each eTIPO value to a display label, and GetAllLabels collects one label for each defined
''' value.
''' </summary>
Public NotInheritable Class TipoLabels

    Friend Shared Function GetLabel(ByVal tipo As eTIPO) As String
        Select Case tipo
            Case eTIPO.ESTERNO
                Return StringDecoder.GetString(1379127097)
            Case eTIPO.MAGAZZINO
                Return StringDecoder.GetString(1379127062)
            Case eTIPO.SCONTO_SU_SPESA
                Return StringDecoder.GetString(1379127154)
            ' Covers integers cast to eTIPO that match no defined member.
            Case Else
                Return StringDecoder.GetString(1379127112)
        End Select
    End Function

    Friend Shared Function GetAllLabels() As String()
        Dim etichette As New List(Of String)
        ' Enum.GetValues returns values in ascending order, so labels come out for 0, 1 and 2, and
        ' the Case Else label is never included.
        Dim valori As Array = [Enum].GetValues(GetType(eTIPO))
        For Each item As Object In valori
            etichette.Add(GetLabel(CType(item, eTIPO)))
        Next
        Return etichette.ToArray()
    End Function

    Friend Enum eTIPO As Integer
        ESTERNO = 0
        MAGAZZINO = 1
        SCONTO_SU_SPESA = 2
    End Enum

End Class
