' Builds and settles a sale document for an appointment. Rows are tmpDoc objects in the read
' session, listed by a temp collection and shown in a grid. Each add or edit saves the row,
' reloads the collection and refreshes the totals boxes. Point redemptions and accruals,
' DocumentGroups, SubscriptionArticles and AddedArticles are shared state that deletes and
' quantity edits must keep in step with the rows. SaveSale turns the rows into a docTes through
' SalesDocumentBuilder and prints it. It then creates customer service records and closes the
' current appointment, and must end with ClearDocument followed by LoadDocumentNumber.
Imports synoTro.tmp
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports synoTro.dradeTor
Imports DevExpress.XtraPrinting
Imports DevExpress.Data.Filtering

Partial Public NotInheritable Class AppointmentEditor
    Inherits XtraUserControl
    Implements IRunnable

    ''' <summary>
    ''' Creates a free-text row with no article code and zero quantity, prices and totals;
    ''' skipRegister is copied to skipReg and the saved row is returned.
    ''' </summary>
    Private Function AddManualRow(description As String, skipRegister As Boolean) As tmpDoc
        Dim row As New tmpDoc(GetReadSession())

        row.skipReg = skipRegister

        row.idArticolo = String.Empty
        row.descrizione = description
        row.desCassa = TextUtils.Truncate(row.descrizione, ArticleStock.GetStoredPrecision())
        row.qta = 0
        row.listino = 0
        row.listinoIvato = 0
        row.sconto = 0
        ' PendingQuantity is control state, not a row field; adding a manual row resets it to 1
        ' for whatever is added next.
        PendingQuantity = 1
        Dim emptyVat As New Guid
        row.idIva = emptyVat
        row.percIva = 0
        row.totRigo = 0
        row.totRigoIvato = 0
        row.idDipartimento = Nothing
        row.prezzoAcquisto = Nothing
        row.IVASuListino = False

        ' Save, then Reload so the grid sees the new row, then MoveLast so the new row, expected
        ' at the end, gets the focus that later edits act on.
        row.Save()
        GetTempDocCollection().Reload()

        GetItemGridView().MoveLast()

        Return row
    End Function

    ''' <summary>
    ''' Builds a row from an article at quantity -1, so both line totals come out negative.
    ''' </summary>
    Private Sub AddArticleRow(article As articolo)
        Dim row As New tmpDoc(GetReadSession())
        row.idArticolo = article.idArticolo
        row.descrizione = StringDecoder.GetString(1379121460)
        row.desCassa = TextUtils.Truncate(row.descrizione, ArticleStock.GetStoredPrecision())
        row.sconto = 0
        row.listino = article.listinoNetto
        ' Only the VAT-inclusive price is rounded to two places, away from zero; for example
        ' 12.345 becomes 12.35 while the net price keeps every decimal.
        row.listinoIvato = Math.Round(article.listinoIvato, 2, MidpointRounding.AwayFromZero)
        row.listinoNetto = article.listinoNetto
        row.listinoNettoIvato = article.listinoIvato
        row.qta = -1
        row.idIva = article.codiceIVA.gid
        row.percIva = article.codiceIVA.percentuale
        ' With qta -1 and listinoIvato 12.35, totRigoIvato is -12.35.
        row.totRigo = row.listino * row.qta
        row.totRigoIvato = row.listinoIvato * row.qta

        ' If reading the department throws, an error box is shown and the method returns before
        ' Save, so the row is not saved here and the grid is not reloaded.
        Try
            row.idDipartimento = article.repartoCassa.idRepartoCassa
        Catch ex As Exception
            XtraMessageBox.Show(StringDecoder.GetString(1379120745), StringDecoder.GetString(1379121627), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        row.prezzoAcquisto = article.prezzoAcquisto

        row.Save()
        GetTempDocCollection().Reload()

        GetItemGridView().MoveLast()
    End Sub

    ''' <summary>
    ''' Builds a row for a loyalty prize; VAT and department are copied only when the prize has
    ''' them, otherwise the new row keeps its own defaults.
    ''' </summary>
    Private Function AddLoyaltyRow(prize As fidelityPremio) As tmpDoc
        Dim row As New tmpDoc(GetReadSession())
        row.skipReg = False
        row.idArticolo = StringDecoder.GetString(1379127799)
        row.desCassa = prize.desCassa
        row.descrizione = prize.descrizione
        If Not (prize.codiceIVA Is Nothing) Then
            row.idIva = prize.codiceIVA.gid
            row.percIva = prize.codiceIVA.percentuale
        End If
        If Not (prize.repCassa Is Nothing) Then
            row.idDipartimento = prize.repCassa.idRepartoCassa

        End If
        ' Prize type 2 gives quantity -1; every other type gives +1.
        If prize.tipo = 2 Then
            row.qta = -1
        Else
            row.qta = 1
        End If
        row.listinoIvato = prize.contributo
        ' The prize contribution is the VAT-inclusive price, and listino is worked out from it and
        ' percIva by MoneyMath.GrossFromNetRounded.
        row.listino = MoneyMath.GrossFromNetRounded(row.listinoIvato, row.percIva)
        ' The Netto fields are the reference prices that RecalculateFocusedRow measures discounts
        ' against; here they equal the prices charged.
        row.listinoNettoIvato = row.listinoIvato
        row.listinoNetto = row.listino
        row.sconto = 0
        row.totRigo = row.listino * row.qta
        row.totRigoIvato = row.listinoIvato * row.qta
        row.Save()
        GetTempDocCollection().Reload()

        GetItemGridView().MoveLast()

        Return row
    End Function

    ''' <summary>
    ''' Returns the grid's focused row object as a tmpDoc.
    ''' </summary>
    Private Function GetFocusedRow2() As tmpDoc
        Return GetItemGridView().GetFocusedRow()
    End Function

    ''' <summary>
    ''' Pressing Delete in the grid goes through the same confirmation as any other delete.
    ''' </summary>
    Private Sub OnPreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles _gridControl.PreviewKeyDown
        If e.KeyCode = Keys.Delete Then
            DeleteFocusedRow()
        End If
    End Sub

    ''' <summary>
    ''' After a Yes, stops with a message if no row is focused or if the row carries one specific
    ''' article code. Otherwise it removes the row's point entries, the row itself and its group
    ''' memberships, then refreshes the totals.
    ''' </summary>
    Private Sub DeleteFocusedRow()
        If XtraMessageBox.Show(StringDecoder.GetString(1379121418), StringDecoder.GetString(1379121519), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            Dim row As tmpDoc = Nothing
            Dim view As GridView = GetItemGridView()
            row = AppUtilities.GetFocusedRowValue(Of tmpDoc)(view)
            SetItemGridView(view)

            If row Is Nothing Then
                XtraMessageBox.Show(StringDecoder.GetString(1379121481), StringDecoder.GetString(1379121321), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If

            If row.idArticolo = StringDecoder.GetString(1379127699) Then
                XtraMessageBox.Show(StringDecoder.GetString(1379121281), StringDecoder.GetString(1379121349), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            Dim index As Integer = 0
            ' Walks backwards so that RemoveAt does not shift entries that are still to be
            ' checked; every redemption whose document Oid matches the row is dropped.
            For index = PointRedemptions.Count - 1 To 0 Step -1
                If PointRedemptions(index).GetDocument().Oid = row.Oid Then
                    PointRedemptions.RemoveAt(index)
                End If
            Next
            For index = PointAccruals.Count - 1 To 0 Step -1
                If PointAccruals(index).GetDocument().Oid = row.Oid Then
                    PointAccruals.RemoveAt(index)
                End If
            Next

            GetTempDocCollection().Remove(GetItemGridView().GetFocusedRow())

            ' Every group whose key article has the row's article code loses the row and has its
            ' promotion recomputed by ApplyPromotion(k, Nothing).
            For Each k As articolo In DocumentGroups.Keys
                If k.idArticolo = row.idArticolo Then
                    DocumentGroups.Item(k).GetDocuments().Remove(row)
                    ApplyPromotion(k, Nothing)
                End If
            Next
            RefreshTotals()
            GetTitleEdit().Focus()

        End If
    End Sub

    ''' <summary>
    ''' Totals are recomputed on selection changes and on any list change of the temp collection, so
    ''' adds, removes and reloads all update the displayed amounts.
    ''' </summary>
    Private Sub OnSelectionChanged(sender As Object, e As EventArgs) Handles _gridView.SelectionChanged
        RefreshTotals()
    End Sub

    Private Sub OnListChanged(sender As Object, e As System.ComponentModel.ListChangedEventArgs) Handles _tempDocCollection2.ListChanged
        RefreshTotals()
    End Sub

    ''' <summary>
    ''' Only for one column, committing an edit asks for confirmation; No marks the value invalid.
    ''' </summary>
    Private Sub OnValidatingEditor(sender As Object, e As DevExpress.XtraEditors.Controls.BaseContainerValidateEditorEventArgs) Handles _gridView.ValidatingEditor
        Dim columnName As String = GetItemGridView().FocusedColumn.Name
        If columnName = StringDecoder.GetString(1379108890) Then
            If XtraMessageBox.Show(StringDecoder.GetString(1379121371), StringDecoder.GetString(1379121158), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then e.Valid = False
            Return
        End If
    End Sub

    ''' <summary>
    ''' The invalid value raised for that same column is ignored and the editor closed, so the old
    ''' value stays without an error message.
    ''' </summary>
    Private Sub OnInvalidValue(sender As Object, e As DevExpress.XtraEditors.Controls.InvalidValueExceptionEventArgs) Handles _gridView.InvalidValueException
        Dim columnName As String = GetItemGridView().FocusedColumn.Name
        If columnName = StringDecoder.GetString(1379108890) Then
            e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.Ignore
            GetItemGridView().HideEditor()
            Return
        End If
    End Sub

    ''' <summary>
    ''' Every committed cell edit recomputes the focused row with discount recalculation turned on.
    ''' </summary>
    Private Sub OnCellValueChanged(sender As Object, e As CellValueChangedEventArgs) Handles _gridView.CellValueChanged
        RecalculateFocusedRow(True)
    End Sub

    ''' <summary>
    ''' Picks a branch by the focused column's name, and that branch fixes the prices that depend on
    ''' the edited cell. Totals are then rebuilt as price times quantity, the row is saved and the
    ''' collection reloaded. A quantity edit also updates point accruals and promotion groups.
    ''' </summary>
    Private Sub RecalculateFocusedRow(recalculateDiscount As Boolean)
        Dim row As tmpDoc = Nothing

        Dim quantityChanged As Boolean = False

        ' Gross price edited: the net price is derived from it, and recalculateDiscount decides
        ' whether the discount is recomputed or reset to 0; no other branch reads the flag.
        If GetItemGridView().FocusedColumn.Name = StringDecoder.GetString(1379109843) Then
            row = GetFocusedRow2()

            row.listino = MoneyMath.GrossFromNetRounded(row.listinoIvato, row.percIva)

            If recalculateDiscount Then
                ' The discount percentage is rounded to two places away from zero, so 33.335
                ' becomes 33.34.
                row.sconto = Math.Round(MoneyMath.DiscountPercent(row.listinoNettoIvato, row.listinoIvato), 2, MidpointRounding.AwayFromZero)
            Else
                row.sconto = 0
            End If


        ElseIf GetItemGridView().FocusedColumn.Name = StringDecoder.GetString(1379108958) Then
            row = GetFocusedRow2()

            ' Net price edited: the gross price is derived with the VAT rate and the discount is
            ' always recomputed.
            row.listinoIvato = MoneyMath.AddPercentRounded(row.listino, row.percIva)

            row.sconto = Math.Round(MoneyMath.DiscountPercent(row.listinoNettoIvato, row.listinoIvato), 2, MidpointRounding.AwayFromZero)

        ElseIf GetItemGridView().FocusedColumn.Name = StringDecoder.GetString(1379109709) Then
            ' Percentuale IVA
            row = GetFocusedRow2()

            ' VAT code edited: the code is looked up by row.idIva in the main session. If it is
            ' not found, an error is shown but the row still reaches the save step with its old
            ' rate and prices.
            Dim vat As codiceIVA = GetMainSession().GetObjectByKey(Of codiceIVA)(row.idIva)

            If Not vat Is Nothing Then
                row.percIva = vat.percentuale
                row.listinoIvato = MoneyMath.AddPercentRounded(row.listino, row.percIva)
            Else
                XtraMessageBox.Show(StringDecoder.GetString(1379121249), StringDecoder.GetString(1379121227), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        ElseIf GetItemGridView().FocusedColumn.Name = StringDecoder.GetString(1379109635) Then
            ' Qta
            row = GetFocusedRow2()
            ' A quantity edit changes no prices; it only marks the row for the point and promotion
            ' updates after the save.
            quantityChanged = True

        ElseIf GetItemGridView().FocusedColumn.Name = GetDiscountColumn().Name Then
            ' Sconto
            row = GetFocusedRow2()
            ' An empty discount is treated as 0; the gross price is then listinoNettoIvato less
            ' that percentage, and the net price follows from the gross.
            If Not row.sconto.HasValue Then row.sconto = 0

            row.listinoIvato = MoneyMath.SubtractPercent(row.listinoNettoIvato, row.sconto)

            row.listino = MoneyMath.GrossFromNetRounded(row.listinoIvato, row.percIva)

        End If

        Try
            ' If the focused column matched no branch, row is still Nothing and nothing is saved.
            If Not row Is Nothing Then
                row.totRigo = row.listino * row.qta
                row.totRigoIvato = row.listinoIvato * row.qta
                row.Save()
                GetTempDocCollection().Reload()
            End If
        Catch ex As Exception
            ' A row that could not be stored is reported, and nothing further is worked out from it.
            Dim report As New ErrorReporter(CLS_MESSAGGI.MSG_ERR_INASPETTATO, ex, "")
            report.ShowErrorDialog(True)
            ' A save failure also skips the quantity handling and RefreshTotals.
            Return
        End Try

        If quantityChanged Then
            ' è stata cambiata la qta di un servizio di un pacchetto.
            ' individuo il pacchetto e aggiorno la qtarimanente dell'articolo predefinito
            For index As Integer = PointAccruals.Count - 1 To 0 Step -1
                If PointAccruals.Item(index).GetDocument().Oid = row.Oid Then

                    ' Each accrual bound to this row gets the quantity as an Integer;
                    ' Convert.ToInt32 rounds half to even, so 2.5 gives 2 and 3.5 gives 4.
                    PointAccruals.Item(index).SetUnitPrice(Convert.ToInt32(row.qta))

                End If
            Next

            Dim found As Boolean = False
            ' Only the first group whose key has the row's article code gets its promotion
            ' reapplied; Exit For stops the scan there.
            For Each a1 As articolo In DocumentGroups.Keys
                If a1.idArticolo = row.idArticolo Then
                    ApplyPromotion(a1, Nothing)
                    GetTempDocCollection().Reload()

                    found = True
                    Exit For
                End If
            Next

            ' Runs only when no group matched and the code is not blank and not known to
            ' ArticleStock; the article is searched with the code as a criteria parameter, and
            ' FindObject yields Nothing when no article matches.
            If Not found AndAlso Not row Is Nothing AndAlso Not String.IsNullOrWhiteSpace(row.idArticolo) AndAlso Not ArticleStock.IsKnownCode(row.idArticolo) Then
                ' se mi trovo qua vuol dire che sto aggiustando la quantità di 

                Dim a1 As articolo = GetMainSession().FindObject(Of articolo)(CriteriaOperator.Parse(StringDecoder.GetString(1379128058), row.idArticolo))

                ProcessSaleLine(row, a1)
            End If
        End If

        RefreshTotals()
    End Sub

    ''' <summary>
    ''' With no rows, both boxes and _amountValue are cleared. Otherwise two aggregate expressions
    ''' are evaluated over the tmpDoc objects of the read session: the first goes to _amountValue
    ''' and the description box, the second to the code box.
    ''' </summary>
    Private Sub RefreshTotals()
        If GetTempDocCollection().Count = 0 Then
            GetDescriptionEdit().Text = String.Empty
            GetCodeEdit().Text = String.Empty
            _amountValue = Nothing
        Else
            _amountValue = GetReadSession().Evaluate(GetType(tmpDoc), CriteriaOperator.Parse(StringDecoder.GetString(1379130942)), CriteriaOperator.Parse(String.Empty))
            GetDescriptionEdit().Text = _amountValue.ToString(StringDecoder.GetString(1379119272))
            GetCodeEdit().Text = CDec(GetReadSession().Evaluate(GetType(tmpDoc), CriteriaOperator.Parse(StringDecoder.GetString(1379122089)), CriteriaOperator.Parse(String.Empty))).ToString(StringDecoder.GetString(1379109646))
        End If
    End Sub


    ''' <summary>
    ''' Clears the document only after the user confirms.
    ''' </summary>
    Private Sub ConfirmClearDocument(sender As Object, e As EventArgs) Handles _cancelButton.Click
        If XtraMessageBox.Show(StringDecoder.GetString(1379122102), StringDecoder.GetString(1379122075), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            ClearDocument()
        End If


    End Sub
    ''' <summary>
    ''' Resets all in-memory sale state, deletes every temp row in the read session and refreshes
    ''' the totals. The promotion state is updated before and again after ReloadSubscriptions, so
    ''' its final value follows the reloaded subscriptions.
    ''' </summary>
    Friend Sub ClearDocument()
        DocumentGroups.Clear()
        PointRedemptions.Clear()
        PointAccruals.Clear()
        AvailablePoints = 0
        SpentPoints = 0
        _lineIndex = 0
        SubscriptionArticles.Clear()
        AddedArticles.Clear()

        ' svuoto il documento e ricreo l'array di join servizi-prodotti
        ' dal momento che l'array contiene anche gli articoli predefiniti dei servizi buoni multiservizio

        GetReadSession().Delete(GetTempDocCollection())
        ' Purging removes the deleted rows for good, so a later Reload cannot bring them back.
        GetReadSession().PurgeDeletedObjects()
        RefreshTotals()
        UpdatePromotionState()
        ReloadSubscriptions()
        UpdatePromotionState()
    End Sub

    ''' <summary>
    ''' Reads the next value from a counter keyed by a Guid built from the server name; New Guid
    ''' throws a FormatException if that name is not in Guid form.
    ''' </summary>
    Private Function LoadDocumentNumber() As Integer
        Dim counter As ConstantCounter = New ConstantCounter(GetMainSession().DataLayer, StringResources.GetTertiaryLabel(), StringResources.GetQuaternaryLabel(), New Guid(AppConfiguration.GetServerName()))

        DocumentNumber = counter.ReadNextValue(True)

        ' The number is shown in the status label and in the caption of a main-menu page.
        GetStatusLabel().Text = String.Format(StringDecoder.GetString(1379122162), DocumentNumber)
        Startup.GetMainMenu().GetPage4().Caption = String.Format(StringDecoder.GetString(1379122123), DocumentNumber)

        ' With RequireCodeCheck set, any number above 5 disables print, save and export and shows
        ' a warning; number 6 locks them, number 5 does not.
        If RequireCodeCheck = True AndAlso DocumentNumber > 5 Then
            GetPrintButton().Enabled = False
            GetSaveButton().Enabled = False
            GetExportButton().Enabled = False
            XtraMessageBox.Show(StringDecoder.GetString(1379121974), StringDecoder.GetString(1379121991), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

        Return DocumentNumber
    End Function

    ''' <summary>
    ''' Each of the three buttons sets the document kind, credit note here, then runs the same
    ''' SaveSale.
    ''' </summary>
    Private Sub OnPaymentTypeThree(sender As Object, e As EventArgs) Handles _posButton.Click
        DocumentTemplateValue = AppConfiguration.DocumentKind.NotaDiCredito
        SaveSale()
    End Sub

    Private Sub OnPaymentTypeOne(sender As Object, e As EventArgs) Handles _f9Button.Click
        DocumentTemplateValue = AppConfiguration.DocumentKind.Fattura
        SaveSale()
    End Sub

    Private Sub OnPaymentTypeTwo(sender As Object, e As EventArgs) Handles _creditCardButton.Click
        DocumentTemplateValue = AppConfiguration.DocumentKind.NotaDiDebito
        SaveSale()
    End Sub

    ''' <summary>
    ''' Checks in order that there are rows, that a customer is set and that the customer id is at
    ''' least 100. On the last two failures it focuses the client id box; id 99 is rejected and 100
    ''' passes, and passing all checks starts nothing more here.
    ''' </summary>
    Private Sub OnValidateBeforeSave(sender As Object, e As EventArgs) Handles _invoiceButton.Click
        If GetTempDocCollection().Count = 0 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379122007), StringDecoder.GetString(1379121844), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If


        If Customer Is Nothing Then
            XtraMessageBox.Show(StringDecoder.GetString(1379121801), StringDecoder.GetString(1379121844), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GetClientIdEdit().Focus()
            Return
        End If

        If Customer.idCliente < 100 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379121892), StringDecoder.GetString(1379109323), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            GetClientIdEdit().Focus()
            Return
        End If


    End Sub

    Private Sub OnBeginPrint(sender As Object, e As PrintDocumentEventArgs)
        ' CShort throws an OverflowException if the stored copy count is above 32767.
        e.PrintDocument.PrinterSettings.Copies = CShort(PrintJobSettings.ReadCopiesSetting())
    End Sub

    ''' <summary>
    ''' Saves the current rows as a document of the kind already set in DocumentTemplateValue,
    ''' prints it, then records services, closes the appointment and starts a fresh document.
    ''' </summary>
    Private Sub SaveSale()


        Dim _bonusPack_cursore As clienteServizi
        Dim _dataFruiz As DateTime?

        If GetTempDocCollection().Count = 0 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379121886), StringDecoder.GetString(1379121723), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Return
        End If

        Dim doc As docTes
        ' With the speaker-receipt option on, the dialog is filled with the customer's CF only for
        ' ids above 99. Cancelling clears Memo and aborts the whole save before any document is
        ' built.
        If GetReceiptSpeakerCheck().Checked = True Then
            Dim speakerForm As frmScontrinoParlante = New frmScontrinoParlante
            Try
                If Customer IsNot Nothing AndAlso Customer.idCliente > 99 Then speakerForm.datiCliente = Customer.CF
                If speakerForm.ShowDialog = DialogResult.OK Then
                    Memo = speakerForm.datiCliente.Trim
                Else
                    Memo = String.Empty
                    Return
                End If
            Finally
                speakerForm.Dispose()
            End Try
        End If

        Dim builder As New SalesDocumentBuilder(GetMainSession())

        Dim tempDocs As XPCollection(Of tmpDoc) = GetTempDocCollection()
        ' The builder reads the temp rows and the chosen staff value; the same collection object
        ' is stored back afterwards.
        doc = builder.CreateDocument(tempDocs, DocumentTemplateValue, StringDecoder.GetString(1379130917), Customer, GetStaffLookup().EditValue, Nothing)
        SetTempDocCollection(tempDocs)

        ' If the builder used a different number than the one shown, the user is told the real
        ' number.
        If Not (doc.numDoc = DocumentNumber) Then
            XtraMessageBox.Show(StringDecoder.GetString(1379121687) & doc.numDoc, StringDecoder.GetString(1379121737), MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

        Dim _stampante As Spacing = Nothing
        ' The loyalty result is built only when the primary loyalty flag is set, and it is passed
        ' to the print step.
        If LoyaltyPoints.GetFlagPrimary() Then
            _stampante = CreateFidelityResult(doc.gid, doc.tipoDoc, doc.dataDoc)
        End If

        StampaDocumento(doc, _stampante)

        If SubscriptionArticles.Count > 0 Then
            For Each k As articolo In SubscriptionArticles
                For Each x As abbonamentoArticoli In k.abbonamento.abbonamentoArticolis
                    ' Creates x.qta service records, so qta 3 runs s1 through 0, 1 and 2, and qta
                    ' 0 creates none.
                    For s1 As Decimal = 0 To x.qta - 1

                        _bonusPack_cursore = New clienteServizi(GetMainSession())
                        _bonusPack_cursore.articolo = x.articolo
                        _bonusPack_cursore.cliente = Customer


                        ' setto la data della fruizione quandò è uno dei servizi dell'articolo precaricato
                        _bonusPack_cursore.dataFruizione = _dataFruiz
                        ' A record is dated now when its service article is in AddedArticles. All
                        ' matching entries are removed in one pass, so with qta 3 and one matching
                        ' entry only the first record is dated and the other two stay without a
                        ' date.
                        For i1 As Integer = AddedArticles.Count - 1 To 0 Step -1

                            If AddedArticles.Item(i1).gid = x.articolo.gid Then
                                AddedArticles.RemoveAt(i1)
                                _bonusPack_cursore.dataFruizione = DateTime.Now
                            End If
                        Next

                        _bonusPack_cursore.Save()

                        ClientServices.Add(_bonusPack_cursore)

                    Next
                Next
            Next
        End If

        ' Each selected id starts a later session by dating its service record now; an id with no
        ' record produces an error report that names the id.
        For Each i1 As Integer In _selectedIds
            ' qui si sta effettuando lo start della fruizione di una seduta successiva

            Dim bps As clienteServizi = GetMainSession().GetObjectByKey(Of clienteServizi)(i1)


            If Not bps Is Nothing Then
                bps.dataFruizione = DateTime.Now
                bps.Save()
            Else
                Dim report As ErrorReporter = New ErrorReporter(StringDecoder.GetString(1379122599), Nothing, StringDecoder.GetString(1379122566))

                report.SetUserNotes(StringDecoder.GetString(1379122466) & i1)
                report.ShowErrorDialog(True)
            End If
        Next

        If Not Startup.GetCurrentAppointment() Is Nothing Then
            Startup.GetCurrentAppointment().outSalone = DateTime.Now
            ' Duration is whole minutes since inSalone, rounded by Convert.ToInt32; a missing
            ' inSalone gives 0 because the default is the current time.
            Startup.GetCurrentAppointment().durataEffettiva = Convert.ToInt32(DateTime.Now.Subtract(Startup.GetCurrentAppointment().inSalone.GetValueOrDefault(DateTime.Now)).TotalMinutes)
            Startup.GetCurrentAppointment().Save()
            ' The appointment is cleared after saving, so this block runs once per appointment.
            Startup.SetCurrentAppointment(Nothing)
        End If


        ' Only invoices with loyalty enabled open the payment-change dialog.
        If DocumentTemplateValue = AppConfiguration.DocumentKind.Fattura Then
            ' inizio la fidelizzazione
            If LoyaltyPoints.GetFlagPrimary() Then
                Dim changeForm As PaymentChangeForm = New PaymentChangeForm(Customer)
                Try
                    Try
                        ' The amount due is parsed from the totals box as currency; if parsing
                        ' fails, the same aggregate is evaluated again directly.
                        changeForm.SetAmountDue(Decimal.Parse(GetDescriptionEdit().Text, System.Globalization.NumberStyles.Currency))
                    Catch aEX As Exception
                        changeForm.SetAmountDue(CDec(GetReadSession().Evaluate(GetType(tmpDoc), CriteriaOperator.Parse(StringDecoder.GetString(1379130942)), CriteriaOperator.Parse(String.Empty))))
                    End Try
                    If changeForm.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                        ' Only a confirmed dialog makes the customer's outstanding balance be
                        ' recalculated.
                        If changeForm.GetConfirmed() Then ' ricalcolo  il saldo aggiornato considerando il valore residuo dei
                            ' buoni servizio FIDELIZZATI salvati ma non registrati su questo documento
                            Customer.calcolaSospeso(True)
                        End If
                    End If
                Finally
                    changeForm.Dispose()
                End Try

            End If
        End If

        ' Clearing before loading the next number leaves the editor ready for a new sale.
        ClearDocument()
        LoadDocumentNumber()

    End Sub

    ''' <summary>
    ''' Uses the first article that matches a fixed code as a template; its description and prices
    ''' are blanked before the detail dialog opens.
    ''' </summary>
    Friend Sub EditArticle()

        Dim i As articolo = Nothing
        Dim Pc As XPCollection(Of articolo) = New XPCollection(Of articolo)(GetMainSession(), CriteriaOperator.Parse(StringDecoder.GetString(1379128058), StringDecoder.GetString(1379127727)))
        ' With no match, seeding is tried and any error from it is swallowed; the method still
        ' shows a message and returns without opening the dialog.
        If Pc.Count = 0 Then

            Try
                Startup.SeedArticles(GetMainSession())
            Catch ex As Exception
                ' niente
            End Try


            XtraMessageBox.Show(StringDecoder.GetString(1379122483), StringDecoder.GetString(1379122460), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        Dim u As ArticleDetailForm

        i = Pc(0)

        i.descrizione = String.Empty
        i.listinoNetto = 0
        i.listinoIvato = 0

        u = New ArticleDetailForm(i, GetMainSession())
        Try
            If u.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                ' One description source copies VAT, prices, department, description and quantity
                ' onto the template article and adds it. Any other source adds a manual row
                ' holding the dialog's note text.
                If u.GetDescriptionSource() = ArticleStock.DescriptionSource.importi Then
                    ' SOLO PRODOTTO MISCELLANEO
                    i.codiceIVA = u.GetSelectedVat()
                    i.listinoNetto = u.GetNetPrice()
                    i.listinoIvato = u.GetGrossPrice()
                    i.repartoCassa = u.GetSelectedDepartment()
                    i.descrizione = u.GetDescription()
                    i.descrizioneCassa = TextUtils.Truncate(i.descrizione, ArticleStock.GetStoredPrecision())
                    PendingQuantity = u.GetQuantity()

                    AddArticleToDocument(i, Nothing)
                Else
                    AddManualRow(u.GetNoteText(), False)
                End If
            End If
        Finally
            u.Dispose()
        End Try

    End Sub

    ''' <summary>
    ''' On entering the control, focus goes to the grid when the active layout control sits inside
    ''' one particular parent; otherwise azionePostCommand runs.
    ''' </summary>
    Private Sub OnFocusChanged(sender As Object, e As EventArgs) Handles MyBase.Enter

        If Not GetMainLayout().ActiveControl Is Nothing AndAlso GetMainLayout().ActiveControl.Parent.Name = StringDecoder.GetString(1379110261) Then
            SetFocusOnGrid()
        Else
            azionePostCommand()
        End If


    End Sub


End Class
