' Loads and refreshes the appointment editor. On control load it fills the code lists used to
' recognise article and customer codes, loads today's two promotion sets and restores the initial
' customer. Execute later reloads collections and, when an appointment is current, rebuilds the
' document from that appointment's customer, articles and resource. Both paths end by checking the
' daily document count and refreshing the status bar. ValidateArticleCode filters _clientTestList
' by the entered text and resolves the article through the filter collection.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Partial Public NotInheritable Class AppointmentEditor
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable


    ''' <summary>
    ''' Only when RequireCodeCheck is set, this counts the documents matched by a parsed criterion
    ''' with Today as its parameter, using its own short-lived session. A count above five disables
    ''' print, save and export and shows a warning, so six documents trip it and five do not.
    ''' </summary>
    Private Sub CheckDailyLimit()
        If RequireCodeCheck Then
            Using session As New Session()
                Using documents As New XPCollection(Of docTes)(session, False)
                    documents.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379119546), New Object() {Today})
                    ' Loading is switched on only after the criteria is set, so Load reads with
                    ' that criteria.
                    documents.LoadingEnabled = True
                    documents.Load()
                    If documents.Count > 5 Then
                        GetPrintButton().Enabled = False
                        GetSaveButton().Enabled = False
                        GetExportButton().Enabled = False
                        XtraMessageBox.Show(StringDecoder.GetString(1379119511), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    End If
                End Using
            End Using
        End If
    End Sub

    Public Sub Execute() Implements IRunnable.Execute
        ' The identity map is dropped before reloading so objects are re-read from the store
        ' rather than served from cached instances.
        GetMainSession().DropIdentityMap()
        GetFilterCollection().Reload()
        GetLookupCollection().Reload()
        If Startup.GetCurrentAppointment() IsNot Nothing Then
            ' The client id is written into the editor and its Validated handler is called
            ' directly, so the customer loads as if the id had been entered.
            ClearDocument()
            GetClientIdEdit().Text = Startup.GetCurrentAppointment().cliente.idCliente.ToString()
            idCliente_Validated(GetClientIdEdit(), New CancelEventArgs())
            AddArticlesFromAppointment()
            GetStaffLookup().EditValue = Startup.GetCurrentAppointment().resource.gid
        Else
            ' Without an appointment, the text already in the client id editor is validated again.
            idCliente_Validated(GetClientIdEdit(), New CancelEventArgs())
        End If
        ' The limit check and status refresh run last, so the row count includes articles just
        ' added.
        CheckDailyLimit()
        RefreshStatus()
    End Sub

    Private Sub AddArticlesFromAppointment()
        For Each item As appuntamentoArticoli In Startup.GetCurrentAppointment().appuntamentoArticolis
            ' PendingQuantity is set just before each add, so every article is added right after
            ' its own line's qta is stored.
            PendingQuantity = item.qta
            AddArticleToDocument(item.articolo, Nothing)
        Next
    End Sub

    Private Sub LoadData(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Order matters: the two testClass collections must exist before LoadArticleCodes and
        ' LoadCustomerAutoComplete add to them.
        LoadDocumentNumber()
        _clientTestList = New XPCollection(Of testClass)(GetMainSession(), False)
        CustomerCodes = New XPCollection(Of testClass)(GetMainSession(), False)
        LoadArticleCodes()
        LoadCustomerAutoComplete()
        InitializeLookups()
        CheckDailyLimit()
        RefreshStatus()
        ActivePromotions = New XPCollection(Of promozioneArticolo)(GetMainSession())
        ' Both promotion sets use the same parsed criterion with a discount kind and Today twice;
        ' only the kind differs, Standard for ActivePromotions and Sconto for PromotionCatalog.
        ActivePromotions.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379119376), New Object() {PromotionRules.DiscountKind.Standard, Today, Today})
        ActivePromotions.Load()
        PromotionCatalog = New XPCollection(Of promozioneArticolo)(GetMainSession())
        PromotionCatalog.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379119376), New Object() {PromotionRules.DiscountKind.Sconto, Today, Today})
        PromotionCatalog.Load()
        Startup.GetMainMenu().refreshData()
    End Sub

    ' Every article code and barcode, each pointing at its article, for ValidateArticleCode.
    Private Sub LoadArticleCodes()
        For Each article As articolo In New XPCollection(Of articolo)(GetMainSession())
            ' Articles are listed under idArticolo and barcodes under codiceABarre, both pointing
            ' at the article gid, so one article can appear under several codes.
            _clientTestList.Add(New testClass(GetMainSession(), article.gid, article.idArticolo))
        Next
        For Each code As CodiciABarre In New XPCollection(Of CodiciABarre)(GetMainSession())
            ' Barcodes with no article are skipped.
            If code.idArticolo IsNot Nothing Then _clientTestList.Add(New testClass(GetMainSession(), code.idArticolo.gid, code.codiceABarre))
        Next
    End Sub

    ' The sale starts on the initial customer, which also loads the customer panel and services.
    Private Sub InitializeLookups()
        GetStaffCollection().Reload()
        GetLookupCollection().Reload()
        RipristinaClienteIniziale()
    End Sub

    Private Sub RefreshStatus()
        ' The fourth caption shows a fixed text when RequireCodeCheck is set and is blank
        ' otherwise.
        GetStatusItemOne().Caption = Today.ToLongDateString()
        GetStatusItemTwo().Caption = _exportMode.ToString()
        GetStatusItemThree().Caption = String.Format("Righe: {0}", GetTempDocCollection().Count)
        GetStatusItemFour().Caption = If(RequireCodeCheck, "Versione di prova", String.Empty)
    End Sub

    ' Drops the article filters the last sale left on the promotions and reloads today's.
    Private Sub UpdatePromotionState()
        ' ActivePromotions is Nothing until LoadData creates it, so an earlier call returns
        ' without touching either set.
        If ActivePromotions Is Nothing Then Return
        ActivePromotions.Filter = Nothing
        ActivePromotions.Reload()
        PromotionCatalog.Filter = Nothing
        PromotionCatalog.Reload()
    End Sub

    ' The customer's services are read again and the sessions picked for the last sale forgotten.
    Private Sub ReloadSubscriptions()
        ' _selectedIds is cleared even when ClientServices is Nothing.
        _selectedIds.Clear()
        If ClientServices IsNot Nothing Then ClientServices.Reload()
    End Sub

    Private Sub LoadCustomerAutoComplete()
        GetClientIdEdit().MaskBox.AutoCompleteCustomSource.Clear()
        GetClientIdEdit().MaskBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        GetClientIdEdit().MaskBox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Using clients As New XPCollection(Of cliente)(GetMainSession())
            If RequireCodeCheck Then
                ' With RequireCodeCheck the query returns at most five clients.
                clients.TopReturnedObjects = 5
            End If
            ' clientKeys is a lazy query over clients and is enumerated again for the autocomplete
            ' list.
            Dim clientKeys As IEnumerable(Of CompositeKey(Of Integer, Guid)) = clients.Select(AddressOf GetClientKey)
            For Each key As CompositeKey(Of Integer, Guid) In clientKeys
                CustomerCodes.Add(New testClass(GetMainSession(), key.Second, key.First.ToString()))
                ' The count includes every code already in CustomerCodes; once it passes five, the
                ' message shows and adding stops.
                If RequireCodeCheck AndAlso CustomerCodes.Count > 5 Then
                    XtraMessageBox.Show(StringDecoder.GetString(1379119352), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit For
                End If
            Next
            ' The autocomplete source receives every client key as a string, independently of the
            ' loop above.
            GetClientIdEdit().MaskBox.AutoCompleteCustomSource.AddRange(clientKeys.Select(AddressOf ClientKeyToString).ToArray())
            ' Clients with a card number are added again under their tessera, so a customer can be
            ' matched by id or by card.
            Dim cardClients As IEnumerable(Of cliente) = clients.AsEnumerable().Where(AddressOf HasCardNumber).Select(AddressOf SelectClient)
            For Each client As cliente In cardClients
                CustomerCodes.Add(New testClass(GetMainSession(), client.gid, client.tessera))
            Next
            GetClientIdEdit().MaskBox.AutoCompleteCustomSource.AddRange(cardClients.Select(AddressOf GetCardNumber).ToArray())
        End Using
    End Sub

    Private Sub ValidateArticleCode(sender As Object, e As CancelEventArgs) Handles _barCodeEdit.Validating
        ' Empty text passes without a lookup. Otherwise the first code match's id filters the
        ' article collection, and only exactly one article is added; zero or several, or no code
        ' match, show an error and cancel validation.
        If GetTitleEdit().Text = String.Empty Then
            Return
        End If
        Dim article As articolo
        _clientTestList.Filter = CriteriaOperator.Parse(StringDecoder.GetString(1379119163), New Object() {GetTitleEdit().Text})
        If _clientTestList.Count > 0 Then
            GetFilterCollection().Filter = CriteriaOperator.Parse(StringDecoder.GetString(1379119115), New Object() {_clientTestList(0).id})
            If GetFilterCollection().Count = 1 Then
                article = CType(GetFilterCollection()(0), articolo)
                AddArticleToDocument(article, Nothing)
            Else
                XtraMessageBox.Show(StringDecoder.GetString(1379119127), StringDecoder.GetString(1379119193), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                e.Cancel = True
            End If
            ' After a code match the text is cleared and refocused even when no single article was
            ' found.
            GetTitleEdit().Text = String.Empty
            GetTitleEdit().Focus()
        Else
            ' An unknown code keeps its text so it can be corrected.
            XtraMessageBox.Show(StringDecoder.GetString(1379120048), StringDecoder.GetString(1379120030), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            GetTitleEdit().Focus()
            e.Cancel = True
        End If
    End Sub
End Class
