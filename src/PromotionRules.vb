' Supplies labels for discount kinds and promotion states, and checks whether an article's
' promotion links overlap a promotion's dates. FindPromotionMatch, HasPromotionForArticle and
' HasPromotionInRange each load promozioneArticolo rows through a parsed criteria in the article's
' session. They then compare each linked promotion's dates with a DateRange. FindPromotionMatch
' turns the first deciding overlap into a PromotionMatch, while the other two only report whether
' any overlap exists.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Partial Public NotInheritable Class PromotionRules

    ''' <summary>
    ''' Values 0 and 1 equal the Integer values of Standard and Sconto, so a selected value can be
    ''' cast back to DiscountKind.
    ''' </summary>
    Friend Shared Function GetDiscountKinds() As ArrayList
        Dim res As New ArrayList
        res.Add(New LabeledValue(Of Integer, String)(0, GetDiscountKindName(DiscountKind.Standard)))
        res.Add(New LabeledValue(Of Integer, String)(1, GetDiscountKindName(DiscountKind.Sconto)))
        Return res
    End Function

    Friend Shared Function GetDiscountKindName(ByVal tipo As DiscountKind) As String
        Select Case tipo
            Case DiscountKind.Standard
                Return "Acquistandine n prenden m gratis"
            Case DiscountKind.Sconto
                Return "Sconto sul prodotto"
            Case Else
                ' Any value other than the two defined kinds, for example a cast 2, raises
                ' ArgumentException with the number appended.
                Throw New ArgumentException(StringDecoder.GetString(1379134765) & CStr(CInt(tipo)))
        End Select
    End Function

    Friend Shared Function GetPromotionMatchLabel(ByVal tipo As PromotionMatch) As String
        Select Case tipo
            Case PromotionMatch.DA_DEFINIRE
                Return "Da definire"
            Case PromotionMatch.PROGRAMMATA
                Return "Programmata"
            Case PromotionMatch.IN_ELABORAZIONE
                Return "In corso..."
            Case Else
                ' Unknown values fall back to "?" rather than throwing, unlike
                ' GetDiscountKindName.
                Return "?"
        End Select
    End Function

    Friend Shared Function FindPromotionMatch(ByVal articolo As articolo, ByVal promoz As promozione) As PromotionMatch
        Dim intervallo As New DateRange(promoz.dataInizio, promoz.dataFine)
        ' controllo se esiste una promoz attiva speciale
        Using promozioniArticolo As New XPCollection(Of promozioneArticolo)(articolo.Session, CriteriaOperator.Parse(StringDecoder.GetString(1379128058), articolo))
            For Each pa As promozioneArticolo In promozioniArticolo
                ' Only links whose promotion dates overlap promoz count. The loop stops at the
                ' first overlap that decides a result and otherwise keeps scanning.
                If intervallo.Overlaps(New DateRange(pa.idPromozione.dataInizio, pa.idPromozione.dataFine)) Then
                    ' Finding promoz itself already linked returns PROGRAMMATA before any
                    ' customer-type check.
                    If promoz.gid = pa.idPromozione.gid Then Return PromotionMatch.PROGRAMMATA
                    If promoz.idTipoCliente Is Nothing Then
                        ' indica errore di inserimento pregresso di una promo concorrente, in quanto non è possibile avere una promo non speciale accoppiata a quella speciale, con lo stesso intervallo date, prodotto sullo stesso articolo
                        Return PromotionMatch.IN_ELABORAZIONE
                    End If
                    ' If both promotions have different customer types, the overlap is allowed and
                    ' scanning goes on, so the result can stay DA_DEFINIRE.
                    If pa.idPromozione.idTipoCliente Is Nothing OrElse pa.idPromozione.idTipoCliente.gid = promoz.idTipoCliente.gid Then
                        ' non è possibile avere una promo non speciale accoppiata a quella speciale, con lo stesso intervallo date, prodotto sullo stesso articolo
                        Return PromotionMatch.IN_ELABORAZIONE
                    End If
                End If
            Next
        End Using
        Return PromotionMatch.DA_DEFINIRE
    End Function

    Friend Shared Function HasPromotionForArticle(ByVal articolo As articolo, ByVal promoz As promozione) As Boolean
        Dim intervallo As New DateRange(promoz.dataInizio, promoz.dataFine)
        ' The criteria gets both the article and promoz as parameters, whereas FindPromotionMatch
        ' passes only the article.
        Using promozioniArticolo As New XPCollection(Of promozioneArticolo)(articolo.Session, CriteriaOperator.Parse(StringDecoder.GetString(1379134627), articolo, promoz))
            For Each pa As promozioneArticolo In promozioniArticolo
                If intervallo.Overlaps(New DateRange(pa.idPromozione.dataInizio, pa.idPromozione.dataFine)) Then
                    Return True
                End If
            Next
        End Using
        Return False
    End Function

    ''' <summary>
    ''' Same check as HasPromotionForArticle, but the caller supplies the date range instead of
    ''' taking it from promoz.
    ''' </summary>
    Friend Shared Function HasPromotionInRange(ByVal articolo As articolo, ByVal intervalloDate As DateRange, ByVal promoz As promozione) As Boolean
        Using promozioniArticolo As New XPCollection(Of promozioneArticolo)(articolo.Session, CriteriaOperator.Parse(StringDecoder.GetString(1379134627), articolo, promoz))
            For Each pa As promozioneArticolo In promozioniArticolo
                If intervalloDate.Overlaps(New DateRange(pa.idPromozione.dataInizio, pa.idPromozione.dataFine)) Then
                    Return True
                End If
            Next
        End Using
        Return False
    End Function

    Friend Enum DiscountKind As Integer
        Standard = 0
        Sconto = 1
    End Enum

    ' Esito di FindPromotionMatch: DA_DEFINIRE = nessun conflitto, l'articolo può entrare nella promozione.
    Friend Enum PromotionMatch As Integer
        DA_DEFINIRE = 0
        PROGRAMMATA = 1
        IN_ELABORAZIONE = 2
        ''' <summary>
        ''' These aliases share values with the states above, so they compare equal to them.
        ''' </summary>
        checkErrorDefault = DA_DEFINIRE
        Record_Is_Ok = DA_DEFINIRE
        NEW_Record = IN_ELABORAZIONE
    End Enum

End Class
