' Prices sale rows, applies buy-X-pay-Y promotions and tracks fidelity points for a temporary
' document kept as tmpDoc rows in the read session. AddArticleToDocument builds a priced row for
' the customer. RecalculateCustomerPrices re-prices existing rows for the current customer type
' and passes each to ProcessSaleLine. ProcessSaleLine sends the row to ApplyPromotion when exactly
' one promotion matches; otherwise it records accrued points in PointAccruals. ApplyPromotion
' keeps one negative-quantity discount row per article in DocumentGroups. CreateFidelityResult and
' RedeemFidelityPoints then turn PointAccruals and PointRedemptions into point movements.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor
Imports synoTro.tmp

Partial Public NotInheritable Class AppointmentEditor
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable
#Region "miei campi"

#Region "gestione promozione acquista uno prendi (x)"

#End Region

#Region "fidelity"

#End Region

#End Region

    ''' <summary>
    ''' Rimuove tutti i servizi
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RecalculateCustomerPrices()
        ' Runs only after the user confirms; on No nothing changes. Promotion batches, accrued
        ' points and every generated discount row are discarded first, so ProcessSaleLine can
        ' rebuild them from scratch during the loop.
        If XtraMessageBox.Show("Vuoi eliminare tutti i servizi in lista come eccezioni?", "ATTENZIONE", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' Paired with EndUpdate in the Finally below, so the grid is released even on the
            ' early Exit Sub or an error inside the loop.
            GetItemGrid().BeginUpdate()
            DocumentGroups.Clear()
            PointAccruals.Clear()
            ' idArticolo "0" is the id ApplyPromotion gives its generated discount rows, so this
            ' selects exactly those rows for deletion.
            Dim _item = New XPCollection(Of tmpDoc)(GetReadSession(), CriteriaOperator.Parse("idArticolo=?", "0"))
            Try
                GetReadSession().Delete(_item)
                GetReadSession().Save(_item)
            Finally
                _item.Dispose()
            End Try

            Try
                ' Only rows whose stored gidTipoCliente differs from the current customer type are
                ' re-priced. Rows already stamped with that type are left as they are, so a
                ' repeated call with the same type changes nothing.
                For Each curServizio As tmpDoc In GetTempDocCollection()
                    ' The check sits inside the loop, so it only fires when there is at least one
                    ' row. Exit Sub skips the Reload and RefreshTotals, but the Finally still ends
                    ' the grid update.
                    If Customer.tipoCliente Is Nothing Then
                        XtraMessageBox.Show(StringDecoder.GetString(1379119980), StringDecoder.GetString(1379119841), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        Exit Sub
                    End If
                    If curServizio.gidTipoCliente <> Customer.tipoCliente.gid Then
                        Dim articoloDb As articolo = GetMainSession().FindObject(Of articolo)(CriteriaOperator.Parse("idArticolo=?", curServizio.idArticolo))
                        If articoloDb IsNot Nothing Then
                            If articoloDb.idArticolo = "0" Then XtraMessageBox.Show("servizio eliminato dal D.B.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            ' Codes that ArticleStock recognises keep their current price and type
                            ' stamp, and they are never passed to ProcessSaleLine.
                            If ArticleStock.IsKnownCode(articoloDb.idArticolo) Then Continue For
                            curServizio.sconto = ArticleStock.CalculateDiscount(articoloDb, Customer, PromotionCatalog)

                            Dim conSconto As Decimal = MoneyMath.SubtractPercent(articoloDb.listinoIvato, curServizio.sconto)
                            Dim newPrezzoNetto As Decimal = MoneyMath.GrossFromNetRounded(conSconto, articoloDb.codiceIVA.percentuale)
                            ' With a discount, both prices come from the discounted gross value,
                            ' rounded to 2 decimals. Without one, the net price is copied from
                            ' listinoNetto and the gross price is rounded away from zero, so 2.345
                            ' becomes 2.35.
                            If curServizio.sconto > 0 Then
                                curServizio.listinoIvato = MoneyMath.RoundToDecimals(conSconto, 2)
                                curServizio.listino = MoneyMath.RoundToDecimals(newPrezzoNetto, 2)
                            Else
                                curServizio.listino = articoloDb.listinoNetto
                                curServizio.listinoIvato = Math.Round(articoloDb.listinoIvato, 2, MidpointRounding.AwayFromZero)
                            End If
                        End If
                        ' Totals are rebuilt even when the article is missing from the database,
                        ' using the row's existing unit prices.
                        curServizio.totRigo = curServizio.listino * curServizio.qta
                        curServizio.totRigoIvato = curServizio.listinoIvato * curServizio.qta
                        ' Stamping the type marks the row as priced for this customer type, so the
                        ' next pass skips it.
                        curServizio.gidTipoCliente = Customer.tipoCliente.gid

                        curServizio.Save()
                        ' Rebuilds the promotion rows and point accruals that were cleared above.
                        ProcessSaleLine(curServizio, articoloDb)
                    End If
                Next

                GetTempDocCollection().Reload()
            Catch ex As Exception
                ' Errors are reported but not rethrown; EndUpdate and RefreshTotals still run.
                Dim _errore As New ErrorReporter("Errore elimina articoli eccezioni", ex, "crQp")
                _errore.ShowErrorDialog(True)
            Finally
                GetItemGrid().EndUpdate()
            End Try
            RefreshTotals()
        End If
    End Sub

#Region "gestione promozione acquista uno prendi (x)"

    ''' <summary>
    ''' itmAcqPromo is the sale row being processed. Every later read uses ActivePromotions(0), so
    ''' the collection must hold exactly one promotion for this article. ProcessSaleLine makes sure
    ''' DocumentGroups already has a key for itmAcq.
    ''' </summary>
    Private Sub ApplyPromotion(ByVal itmAcq As articolo, ByVal itmAcqPromo As tmpDoc)
        ' If the collection does not hold exactly one entry, it is re-filtered for this article,
        ' and the method stops when no single promotion matches.
        If ActivePromotions.Count <> 1 Then
            If Not HasSinglePromotion(itmAcq) Then Exit Sub
        End If
        ' Total quantity of this article over all rows in the read session; negative quantities
        ' from returns reduce it.
        Dim prendi As Decimal = (From rigo In New XPQuery(Of tmpDoc)(GetReadSession()) Where rigo.idArticolo = itmAcq.idArticolo Select rigo).Sum(Function(cst) cst.qta)
        Try
            ' Card-only promotions stop for customer ids below 100 or a blank card. An exception
            ' here is reported, and the checks that follow still run.
            If ActivePromotions(0).idPromozione.soloConTessera Then
                If Customer.idCliente < 100 Then Exit Sub
                If String.IsNullOrWhiteSpace(Customer.tessera) Then Exit Sub
            End If
        Catch ex As Exception
            Dim erroreFestiva As New ErrorReporter(StringDecoder.GetString(1379119841), ex, StringDecoder.GetString(1379120429))
            erroreFestiva.ShowErrorDialog(True)
        End Try

        Try
            ' A promotion limited to a customer type stops unless the customer has that same type
            ' gid.
            If ActivePromotions(0).idPromozione.idTipoCliente IsNot Nothing AndAlso (Customer.tipoCliente Is Nothing OrElse ActivePromotions(0).idPromozione.idTipoCliente.gid <> Customer.tipoCliente.gid) Then Exit Sub
        Catch ex As Exception
            Dim erroreFestiva As New ErrorReporter(StringDecoder.GetString(1379120288), ex, StringDecoder.GetString(1379120313))
            erroreFestiva.ShowErrorDialog(True)
        End Try

        If itmAcqPromo IsNot Nothing Then
            If ActivePromotions(0).puntiFidelity > 0 Then
                ' CType from Decimal to Integer rounds to the nearest even number rather than
                ' truncating, so a quantity of 2.5 earns points for 2.
                PointAccruals.Add(New DocumentItem(itmAcqPromo, ActivePromotions(0).puntiFidelity, CType(itmAcqPromo.qta, Integer)))
            End If
        End If
        If itmAcqPromo IsNot Nothing Then
            ' The first row added to the batch becomes the price source for the discount row built
            ' below.
            DocumentGroups(itmAcq).GetDocuments().Add(itmAcqPromo)
        End If

        ' Number of complete promotion sets. With 7 units bought and a buy-3 promotion, 7 \ 3 = 2
        ' sets.
        Dim nUniEff As Long = CType(prendi, Long) \ CType(ActivePromotions(0).idPromozione.prendi, Long)
        If nUniEff > 0 Then
            If DocumentGroups(itmAcq).GetCurrentDocument() Is Nothing Then
                Dim lastRigoPromo As New tmpDoc(GetReadSession())
                lastRigoPromo.skipReg = False
                ' Id "0" marks the row as generated, which is how RecalculateCustomerPrices finds
                ' and deletes it.
                lastRigoPromo.idArticolo = "0"
                lastRigoPromo.desCassa = ActivePromotions(0).idPromozione.descrizioneCassa
                lastRigoPromo.descrizione = ActivePromotions(0).idPromozione.descrizione
                lastRigoPromo.idIva = itmAcq.codiceIVA.gid
                lastRigoPromo.percIva = itmAcq.codiceIVA.percentuale

                ' Free units as a negative quantity. With 2 sets of buy 3, pay 2, the quantity is
                ' -2 * (3 - 2) = -2.
                lastRigoPromo.qta = -nUniEff * (ActivePromotions(0).idPromozione.prendi - ActivePromotions(0).idPromozione.paghi)
                ' Prices are copied from the batch's first row, so the negative quantity cancels
                ' exactly the free units' value.
                lastRigoPromo.listino = DocumentGroups(itmAcq).GetDocuments()(0).listino
                lastRigoPromo.listinoIvato = DocumentGroups(itmAcq).GetDocuments()(0).listinoIvato
                lastRigoPromo.listinoNetto = DocumentGroups(itmAcq).GetDocuments()(0).listinoNetto
                lastRigoPromo.listinoNettoIvato = DocumentGroups(itmAcq).GetDocuments()(0).listinoNettoIvato
                lastRigoPromo.sconto = DocumentGroups(itmAcq).GetDocuments()(0).sconto
                lastRigoPromo.totRigo = lastRigoPromo.listino * lastRigoPromo.qta
                lastRigoPromo.totRigoIvato = lastRigoPromo.listinoIvato * lastRigoPromo.qta
                lastRigoPromo.idDipartimento = CType(itmAcq.repartoCassa.idRepartoCassa, Short)

                lastRigoPromo.Save()
                ' Remembering the row makes later calls update it rather than create a second one.
                DocumentGroups(itmAcq).SetCurrentDocument(lastRigoPromo)
                GetTempDocCollection().Reload()
            Else
                Dim curRigo As tmpDoc = GetReadSession().GetObjectByKey(Of tmpDoc)(DocumentGroups(itmAcq).GetCurrentDocument().Oid)
                If curRigo IsNot Nothing Then
                    ' Re-fetched by Oid, then given the same quantity formula as a new row, so the
                    ' discount follows the current total.
                    curRigo.qta = -(CType(prendi, Long) \ CType(ActivePromotions(0).idPromozione.prendi, Long)) * (ActivePromotions(0).idPromozione.prendi - ActivePromotions(0).idPromozione.paghi)
                    curRigo.totRigo = curRigo.listino * curRigo.qta
                    curRigo.totRigoIvato = curRigo.listinoIvato * curRigo.qta
                    curRigo.Save()
                End If
                GetTempDocCollection().Reload()
            End If
        Else
            ' When the total drops below one full set, the existing discount row is deleted and
            ' the reference cleared.
            If DocumentGroups(itmAcq).GetCurrentDocument() IsNot Nothing Then
                Dim curRigo As tmpDoc = GetReadSession().GetObjectByKey(Of tmpDoc)(DocumentGroups(itmAcq).GetCurrentDocument().Oid)
                curRigo.Delete()
                DocumentGroups(itmAcq).SetCurrentDocument(Nothing)
                GetTempDocCollection().Reload()
            End If
        End If
    End Sub

    Private Function HasSinglePromotion(ByVal articolo As articolo) As Boolean
        ' The filter stays on the shared ActivePromotions after this returns; ApplyPromotion
        ' relies on it when reading index 0.
        ActivePromotions.Filter = CriteriaOperator.Parse("idArticolo=?", articolo)
        If ActivePromotions.Count = 1 Then Return True
        Return False
    End Function

    ''' <summary>
    ''' Returns the catalog entry's points only when exactly one entry matches. The promotion must
    ''' have no customer-type limit or match the customer's type, and a card-only promotion also
    ''' needs a customer id above 99. Any other case returns 0.
    ''' </summary>
    Private Function GetPromotionPoints(ByVal articolo As articolo) As Integer
        PromotionCatalog.Filter = CriteriaOperator.Parse("idArticolo=?", articolo)
        If PromotionCatalog.Count = 1 Then
            Dim checkTipoCliente As Boolean = False
            If PromotionCatalog(0).idPromozione.idTipoCliente Is Nothing OrElse (PromotionCatalog(0).idPromozione.idTipoCliente IsNot Nothing AndAlso Customer.tipoCliente IsNot Nothing AndAlso (CType(PromotionCatalog(0).idPromozione.idTipoCliente, XPO_BASE)).gid = Customer.tipoCliente.gid) Then
                checkTipoCliente = True
            End If
            If checkTipoCliente Then
                If PromotionCatalog(0).idPromozione.soloConTessera Then
                    If Customer.idCliente > 99 Then
                        Return PromotionCatalog(0).puntiFidelity
                    End If
                Else
                    Return PromotionCatalog(0).puntiFidelity
                End If
            End If
        End If
        Return 0
    End Function

    Private Sub ProcessSaleLine(ByVal rigo As tmpDoc, ByVal itmAcq As articolo)
        ' On the first sale of a promoted article, an empty DocumentBatch is registered before
        ' ApplyPromotion indexes DocumentGroups by that article.
        If HasSinglePromotion(itmAcq) Then
            If DocumentGroups.ContainsKey(itmAcq) Then
                ApplyPromotion(itmAcq, rigo)
            Else
                Dim newE As New DocumentBatch
                DocumentGroups.Add(itmAcq, newE)
                ApplyPromotion(itmAcq, rigo)
            End If
        Else
            Dim puntiFidelity As Integer = GetPromotionPoints(itmAcq)
            If puntiFidelity > 0 Then
                ' Rows with negative quantity get a warning and earn no points.
                If rigo.qta < 0 Then
                    'ERRORE --fidelity col reso
                    XtraMessageBox.Show("Non verranno usati punti x promuovere scambi, resi o altri punti fidelity!", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Else
                    PointAccruals.Add(New DocumentItem(rigo, puntiFidelity, CType(rigo.qta, Integer)))
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns a Spacing whose top holds the available points, right the points awarded for the
    ''' document, left the result of recording redemptions, and bottom the sum of accrued points. It
    ''' returns Nothing when the customer type is missing, the limit is hit, or the customer is not
    ''' eligible and no movements exist.
    ''' </summary>
    Private Function CreateFidelityResult(ByVal optIdCliente As System.Guid, ByVal optCognomeCliente As String, ByVal dataNascitaCliente As DateTime) As Spacing
        If Customer.tipoCliente Is Nothing Then
            XtraMessageBox.Show("Seleziona il tipo cliente e riprova!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return Nothing
        End If

        Dim canAccess As LoyaltyPoints
        If RequireCodeCheck Then
            Dim numeroMaxPunti As New XPCollection(Of fidelityPunto)(GetMainSession())
            Try
                ' The count covers every fidelityPunto in the main session with no filter, and
                ' only a count above 10 blocks.
                If numeroMaxPunti.Count > 10 Then
                    XtraMessageBox.Show("Hai raggiunto il numero massimo di 10 punti in questo scontrino", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return Nothing
                End If
            Finally
                numeroMaxPunti.Dispose()
            End Try
        End If
        canAccess = New LoyaltyPoints(Customer.idCliente, Customer.tipoCliente.gid, Customer.tessera)

        ' Or evaluates both counts; any pending redemption or accrual is enough even for a
        ' customer who is not eligible.
        If canAccess.IsEligibleForPoints() OrElse (PointRedemptions.Count > 0 Or PointAccruals.Count > 0) Then
            Dim fp As New Spacing()
            fp.SetTop(AvailablePoints)
            fp.SetRight(canAccess.AwardPointsForDocument(optIdCliente))
            fp.SetLeft(canAccess.RecordUnloadedArticles(optIdCliente, PointRedemptions))
            fp.SetBottom(PointAccruals.Select(New Func(Of DocumentItem, Integer)(AddressOf GetCount)).Sum())
            ' The bottom value must be set before this call, because AddPoints reads it back from
            ' fp.
            canAccess.AddPoints(optIdCliente, fp.GetBottom())
            Return fp
        End If
        Return Nothing
    End Function

    Friend Sub RedeemFidelityPoints()
        ' Same id threshold as the card-only checks: ids below 100 are turned away.
        If Customer.idCliente < 100 Then
            XtraMessageBox.Show("Seleziona un cliente registrato e riprova!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Using uScaricoPunti As New frmFidelityScaricoPunti
            ' The dialog is offered the available points minus points already spent.
            uScaricoPunti.puntiDisponibili = AvailablePoints - SpentPoints
            If uScaricoPunti.ShowDialog(Me.ParentForm) = Windows.Forms.DialogResult.OK Then
                ' The list is created lazily, on the first confirmed redemption.
                If PointRedemptions Is Nothing Then PointRedemptions = New List(Of DocumentLine)
                If uScaricoPunti.tipoScarico = frmFidelityScaricoPunti.eTIPOSCARICO.PREMIO Then
                    Dim aPA As fidelityPremio = GetMainSession().GetObjectByKey(Of fidelityPremio)(uScaricoPunti.gidPremio)

                    ' An unknown prize gid shows an error and adds no redemption.
                    If aPA IsNot Nothing Then
                        Dim tmdoc As tmpDoc = AddLoyaltyRow(aPA)
                        Dim nArt As New DocumentLine(tmdoc, uScaricoPunti.puntiDaScaricare)
                        If Not TextUtils.IsNullOrDbNull(aPA.articolo) Then
                            nArt.SetItemId(CType(aPA.articolo, XPO_BASE).gid)
                        End If
                        nArt.SetAmount(1)
                        PointRedemptions.Add(nArt)
                    Else
                        Dim errorePremio As New ErrorReporter("Scarico Punti", Nothing, "Solo il Premio")
                        errorePremio.ShowErrorDialog(True)
                    End If
                Else
                    ' A manual discount line is created without a document and then attached to a
                    ' new manual row whose label shows the points used.
                    Dim nRig As New DocumentLine(DirectCast(Nothing, tmpDoc), uScaricoPunti.puntiDaScaricare)
                    nRig.SetDocument(AddManualRow(String.Format("Sconto Punti Accumulati ({0})", uScaricoPunti.puntiDaScaricare), True))
                    PointRedemptions.Add(nRig)
                End If
            End If
        End Using
    End Sub

    Private Sub AddArticleToDocument(ByVal itmAcq As articolo, ByVal operatore As staff)
        Dim art As New tmpDoc(GetReadSession())
        ' Pricing follows the same rules as RecalculateCustomerPrices, except that in the
        ' discounted case the net price is stored without the extra 2-decimal rounding.
        Dim scontoCliente As Decimal = ArticleStock.CalculateDiscount(itmAcq, Customer, PromotionCatalog)
        Dim conSconto As Decimal = MoneyMath.SubtractPercent(itmAcq.listinoIvato, scontoCliente)
        Dim newPrezzoNetto As Decimal = MoneyMath.GrossFromNetRounded(conSconto, itmAcq.codiceIVA.percentuale)
        art.idArticolo = itmAcq.idArticolo
        art.descrizione = itmAcq.descrizione
        If String.IsNullOrWhiteSpace(itmAcq.descrizioneCassa) Then
            ' With no till description, the full description is truncated to the length given by
            ' ArticleStock.GetStoredPrecision.
            art.desCassa = TextUtils.Truncate(itmAcq.descrizione, ArticleStock.GetStoredPrecision())
        Else
            art.desCassa = itmAcq.descrizioneCassa
        End If
        art.sconto = scontoCliente
        If scontoCliente > 0 Then
            art.listinoIvato = MoneyMath.RoundToDecimals(conSconto, 2)
            art.listino = newPrezzoNetto
        Else
            art.listino = MoneyMath.GrossFromNetRounded(itmAcq.listinoIvato, itmAcq.codiceIVA.percentuale)
            art.listinoIvato = itmAcq.listinoIvato
        End If
        art.listinoNetto = itmAcq.listinoNetto
        art.listinoNettoIvato = itmAcq.listinoIvato
        art.qta = PendingQuantity
        ' The pending quantity applies to one add only and then resets to 1.
        PendingQuantity = 1

        art.idIva = itmAcq.codiceIVA.gid
        art.percIva = itmAcq.codiceIVA.percentuale
        art.totRigo = art.listino * art.qta
        art.totRigoIvato = art.listinoIvato * art.qta
        ' If the department cannot be set, the method exits before Save, so no row is stored.
        Try
            art.idDipartimento = CType(itmAcq.repartoCassa.idRepartoCassa, Short)
        Catch ex As Exception
            XtraMessageBox.Show("Salvataggio reparto non riuscito! Contattare subito l'assistenza!", "ATTENZIONE", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        art.prezzoAcquisto = itmAcq.prezzoAcquisto
        ' Without an explicit operator, staff comes from the lookup when it has a value; otherwise
        ' the row keeps no staff.
        If operatore Is Nothing Then
            If GetStaffLookup().EditValue IsNot Nothing Then
                art.gidStaff = CType(GetStaffLookup().EditValue, Guid)
                Dim staffLookup As LookUpEdit = GetStaffLookup()
                Dim staffScelto As staff = AppUtilities.GetLookUpValue(Of staff)(staffLookup)
                SetStaffLookup(staffLookup)
                art.staff = staffScelto.nomeVisualizzato
            End If
        Else
            art.gidStaff = operatore.gid
            art.staff = operatore.nomeVisualizzato
        End If
        art.Save()
        ' A subscription article is remembered. Each included article that already has a row in
        ' the document gets AddArticleRow and is recorded in AddedArticles, and the GoTo then
        ' skips the checks for client services and other subscriptions.
        If itmAcq.abbonamento IsNot Nothing Then
            SubscriptionArticles.Add(itmAcq)
            For Each voce In itmAcq.abbonamento.abbonamentoArticolis
                For Each rigo As tmpDoc In GetTempDocCollection()
                    If rigo.idArticolo = voce.articolo.idArticolo Then
                        AddArticleRow(voce.articolo)
                        AddedArticles.Add(voce.articolo)
                        Exit For
                    End If
                Next
            Next
            GoTo tUscieDallaGestione
        ElseIf ClientServices.Count > 0 Then
            For Each servizio In ClientServices
                If itmAcq.gid = servizio.articolo.gid Then
                    AddArticleRow(itmAcq)
                    Exit For
                End If
            Next
        End If
        ' Checks whether an earlier subscription in the document covers this article.
        For Each abbonato In SubscriptionArticles
            For Each voce In abbonato.abbonamento.abbonamentoArticolis
                If voce.articolo.gid = itmAcq.gid Then
                    AddArticleRow(itmAcq)
                    AddedArticles.Add(itmAcq)
                    Exit For
                End If
            Next
        Next
' Every path that saved the row ends here, reloading the rows and moving the grid to the last row.
tUscieDallaGestione:
        GetTempDocCollection().Reload()
        GetItemGridView().MoveLast()
    End Sub

End Class
