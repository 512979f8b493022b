Friend Module Program
    <STAThread()>
    Private Sub Main()
        Startup.Main()
    End Sub
End Module

''' <summary>
''' Modulo che contiene le funzioni solitamente utilizzate per effettuare calcoli.
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class MoneyMath

    ''' <summary>
    ''' Aggiunge l'iva al valore di input e restituisce il risultato.
    ''' </summary>
    ''' <param name="decCoefficiente">Coefficiente dell'iva ad es. 21</param>
    ''' <param name="decValore">Valore a cui aggiungere l'iva</param>
    ''' <returns>Valore comprensivo di iva</returns>
    Friend Shared Function AddPercentRounded(ByVal decValore As Decimal, ByVal decCoefficiente As Decimal) As Decimal
        ' The VAT share is rounded to three decimals before it is added, then the total is rounded
        ' to cents with halves away from zero: 1.15 at 22 gives 0.253, then 1.40.
        Return Math.Round(decValore + MoneyMath.RoundToThousandth(decValore * decCoefficiente / 100), 2, MidpointRounding.AwayFromZero)
    End Function
    ''' <summary>
    ''' Aggiunge l'iva al valore di input e restituisce il risultato.
    ''' </summary>
    ''' <param name="decCoefficiente">Coefficiente dell'iva ad es. 21</param>
    ''' <param name="decValore">Valore a cui aggiungere l'iva</param>
    ''' <returns>Valore comprensivo di iva</returns>
    Friend Shared Function AddPercent(ByVal decValore As Decimal, ByVal decCoefficiente As Decimal) As Decimal
        Return decValore + decValore * decCoefficiente / 100
    End Function
    ''' <summary>
    ''' Toglie l'iva dal valore di input e restituisce il risultato.
    ''' </summary>
    ''' <param name="decCoefficiente">Coefficiente dell'iva ad es. 21</param>
    ''' <param name="decValore">Valore a cui togliere l'iva</param>
    ''' <returns>Valore senza iva</returns>
    Public Shared Function GrossFromNet(ByVal decValore As Decimal, ByVal decCoefficiente As Decimal) As Decimal
        ' Divides the VAT back out: 121 at 21 gives 100. A coefficient of -100 divides by zero.
        Return decValore / (1 + (decCoefficiente / 100))
    End Function
    ''' <summary>
    ''' Toglie l'iva dal valore di input e restituisce il risultato.
    ''' </summary>
    ''' <param name="decCoefficiente">Coefficiente dell'iva ad es. 21</param>
    ''' <param name="decValore">Valore a cui togliere l'iva</param>
    ''' <returns>Valore senza iva</returns>
    Public Shared Function GrossFromNetRounded(ByVal decValore As Decimal, ByVal decCoefficiente As Decimal) As Decimal
        Return RoundToThousandth(decValore / (1 + (decCoefficiente / 100)))
    End Function

    Public Shared Function RoundToThousandth(ByVal decValore As Decimal) As Decimal
        ' Works in Double and floors, so halves go toward positive infinity: 0.0125 gives 0.013
        ' and -0.0015 gives -0.001.
        Return Int(CDbl(decValore * 1000) + 0.5 + 0.0001) / 1000
    End Function
    ''' <summary>
    ''' Toglie la percentuale di sconto dal valore di input e restituisce il risultato.
    ''' </summary>
    ''' <param name="decCoefficiente">Coefficiente dello sconto ad es. 21</param>
    ''' <param name="decValore">Valore da cui togliere la percentuale</param>
    ''' <returns>Valore scontato</returns>
    Public Shared Function SubtractPercent(ByVal decValore As Decimal, ByVal decCoefficiente As Decimal) As Decimal
        Return decValore - decValore * decCoefficiente / 100
    End Function
    ''' <summary>
    ''' Converte il valore nella percentuale della variazione.
    ''' </summary>
    ''' <param name="decValore">Valore originale</param>
    ''' <param name="decValoreModificato">Valore modificato</param>
    ''' <returns>Valore in percentuale della variazione tra i due valori di input</returns>
    Public Shared Function DiscountPercent(ByVal decValore As Decimal, ByVal decValoreModificato As Decimal) As Decimal
        ' A zero original price would divide by zero, so it counts as no discount. 50 to 40 gives
        ' 20, and a rise gives a negative result.
        If decValore <> 0 Then
            Return (1 - (decValoreModificato / decValore)) * 100
        Else
            Return 0
        End If
    End Function
    ''' <summary>
    ''' Tronca il valore di input alla posizione decimale specificata
    ''' </summary>
    ''' <param name="decValore">Il valore da troncare</param>
    ''' <param name="intPosizione">Posizione decimale in cui troncare</param>
    ''' <returns>Valore troncato</returns>
    Public Shared Function TruncateToDecimals(ByVal decValore As Decimal, ByVal intPosizione As Integer) As Decimal
        ' Rounds halves up rather than cutting digits: at 2 places, 2.345 gives 2.35 and 2.344
        ' gives 2.34.
        Dim curValoreTroncato As Decimal
        curValoreTroncato = decValore * (10 ^ intPosizione)
        curValoreTroncato = curValoreTroncato + 0.5
        curValoreTroncato = curValoreTroncato + (1 / (10 ^ (intPosizione + 1)))
        curValoreTroncato = Int(curValoreTroncato)
        curValoreTroncato = curValoreTroncato / (10 ^ intPosizione)
        Return curValoreTroncato
    End Function
    ''' <summary>
    ''' Arrotonda il valore di input alla posizione decimale specificata
    ''' </summary>
    ''' <param name="decValore">Il valore da arrotondare</param>
    ''' <param name="intPosizione">Posizione decimale in cui arrotondare</param>
    ''' <returns>Valore arrotondato</returns>
    ''' <remarks></remarks>
    Public Shared Function RoundToDecimals(ByVal decValore As Decimal, ByVal intPosizione As Integer) As Decimal
        ' Halves go away from zero, not to even: 2.345 gives 2.35.
        Return Math.Round(decValore, intPosizione, MidpointRounding.AwayFromZero)
    End Function
    ''' <summary>
    ''' Tronca il valore di input alla base decimale 2
    ''' </summary>
    ''' <param name="decValore">Il valore da troncare</param>
    ''' <returns>Valore troncato</returns>
    Public Shared Function RoundToHundredth(ByVal decValore As Decimal) As Decimal
        Return Int(CDbl(decValore * 100) + 0.5 + 0.001) / 100
    End Function

    ''' <summary>
    ''' ApplyRounding matches these by number, so the values must not change.
    ''' </summary>
    Enum RoundingMode
        None = 0
        NearestFiveCents = 1
        UpToFiveCents = 2
        DownToFiveCents = 3
    End Enum

    ''' <summary>
    ''' For 1.02, UpToFiveCents gives 1.05 and the other modes give 1.00. An unlisted mode returns
    ''' 0.
    ''' </summary>
    Friend Shared Function ApplyRounding(ByVal decImporto As Decimal, ByVal arrParametro As RoundingMode) As Decimal
        Select Case arrParametro
            Case Is = 0
                Return decImporto
            Case Is = 2
                ' Negatives move toward zero: -1.01 gives -1.00.
                Return Math.Ceiling(decImporto * 20) / 20
            Case Is = 1
                Return Math.Round(decImporto / 0.05, MidpointRounding.AwayFromZero) * 0.05
            Case Is = 3
                ' Integer division truncates toward zero, so -1.04 gives -1.00.
                Return ((CLng(Math.Truncate(decImporto * 100)) \ 5) / 20)
            Case Else
                'Any Error ? Do Nothing...
        End Select
    End Function

End Class

Public NotInheritable Class SmsMainForm
    Inherits AppException
    Public Sub New()
        MyBase.New(StringDecoder.GetString(1378993767))
    End Sub

End Class
