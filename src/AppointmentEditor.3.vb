Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Partial Public NotInheritable Class AppointmentEditor
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable

    Friend WithEvents emptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents bar As DevExpress.XtraBars.Bar
    Friend WithEvents barStaticItemOne As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItemTwo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barStaticItemThree As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents receiptSpeakerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents receiptSpeakerLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lastVisitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lastVisitLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layoutGroupTwo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutGroupFour As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layoutGroupFive As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents staffCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents staffLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents staffLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents suspendedLabel As System.Windows.Forms.Label
    Friend WithEvents suspendedLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents deleteRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents deleteRowLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents fidelityButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents fidelityDownloadLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents barStaticItemFour As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents fidelityPointsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents fidelityLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents discountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents netPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents clientIdEdit As DevExpress.XtraEditors.ButtonEdit
    Private WithEvents tempDocCollection2 As DevExpress.Xpo.XPCollection(Of synoTro.tmp.tmpDoc)

    ''' <summary>
    ''' Restricted mode only: six or more matching documents for today disable printing, saving and
    ''' exporting. The check uses its own session, so objects cached in the main session do not
    ''' affect the count.
    ''' </summary>
    Private Sub CheckDailyLimit()
        If RequireCodeCheck Then
            Using session As New Session()
                Using documents As New XPCollection(Of docTes)(session, False)
                    documents.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379119546), New Object() {Today})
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
        ' Dropping the identity map makes the reloads below read current database state instead of
        ' objects already cached in the main session.
        GetMainSession().DropIdentityMap()
        GetFilterCollection().Reload()
        GetLookupCollection().Reload()
        ' With an appointment, the document is rebuilt from it. Without one, the client id already
        ' typed is only validated again.
        If Startup.GetCurrentAppointment() IsNot Nothing Then
            ClearDocument()
            clientIdEdit.Text = Startup.GetCurrentAppointment().cliente.idCliente.ToString()
            ' This is called directly with a new CancelEventArgs, so a cancellation set by the
            ' validator has no effect here.
            ValidateClientId(clientIdEdit, New CancelEventArgs())
            AddArticlesFromAppointment()
            staffLookUp.EditValue = Startup.GetCurrentAppointment().resource.gid
        Else
            ValidateClientId(clientIdEdit, New CancelEventArgs())
        End If
        CheckDailyLimit()
        RefreshStatus()
    End Sub

    Private Sub AddArticlesFromAppointment()
        For Each item As appuntamentoArticoli In Startup.GetCurrentAppointment().appuntamentoArticolis
            ' AddArticleToDocument receives no quantity argument, so PendingQuantity must be set
            ' before each call.
            PendingQuantity = item.qta
            AddArticleToDocument(item.articolo, Nothing)
        Next
    End Sub

    Private Sub LoadData(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadDocumentNumber()
        ' Both collections are created with loading disabled. They hold only the objects added to
        ' them in code and never query the database.
        _clientTestList = New XPCollection(Of testClass)(GetMainSession(), False)
        CustomerCodes = New XPCollection(Of testClass)(GetMainSession(), False)
        LoadArticleCodes()
        LoadCustomerAutoComplete()
        InitializeLookups()
        CheckDailyLimit()
        RefreshStatus()
        ActivePromotions = New XPCollection(Of promozioneArticolo)(GetMainSession())
        ' This and the next query share one criteria string and differ only in discount kind.
        ' Today fills two parameters, so only promotions matching today's date are loaded.
        ActivePromotions.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379119376), New Object() {PromotionRules.DiscountKind.Standard, Today, Today})
        ActivePromotions.Load()
        PromotionCatalog = New XPCollection(Of promozioneArticolo)(GetMainSession())
        PromotionCatalog.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379119376), New Object() {PromotionRules.DiscountKind.Sconto, Today, Today})
        PromotionCatalog.Load()
        Startup.GetMainMenu().refreshData()
    End Sub

    Private Sub LoadCustomerAutoComplete()
        clientIdEdit.MaskBox.AutoCompleteCustomSource.Clear()
        clientIdEdit.MaskBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        clientIdEdit.MaskBox.AutoCompleteMode = AutoCompleteMode.SuggestAppend
        Using clients As New XPCollection(Of cliente)(GetMainSession())
            If RequireCodeCheck Then
                ' In restricted mode the query itself returns at most five clients.
                clients.TopReturnedObjects = 5
            End If
            ' Select is deferred, so GetClientKey runs again each time clientKeys is enumerated.
            Dim clientKeys As IEnumerable(Of CompositeKey(Of Integer, Guid)) = clients.Select(AddressOf GetClientKey)
            For Each key As CompositeKey(Of Integer, Guid) In clientKeys
                ' CustomerCodes maps each auto-complete text to a client gid: client numbers here
                ' and card numbers below. Either form can then be typed in the same box.
                CustomerCodes.Add(New testClass(GetMainSession(), key.Second, key.First.ToString()))
                ' CustomerCodes is a field and is not cleared here, so its count includes entries
                ' added before this call.
                If RequireCodeCheck AndAlso CustomerCodes.Count > 5 Then
                    XtraMessageBox.Show(StringDecoder.GetString(1379119352), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit For
                End If
            Next
            clientIdEdit.MaskBox.AutoCompleteCustomSource.AddRange(clientKeys.Select(AddressOf ClientKeyToString).ToArray())
            ' Only clients with a card number get a card entry. This sequence is enumerated twice,
            ' once by the loop and once by AddRange.
            Dim cardClients As IEnumerable(Of cliente) = clients.AsEnumerable().Where(AddressOf HasCardNumber).Select(AddressOf SelectClient)
            For Each client As cliente In cardClients
                CustomerCodes.Add(New testClass(GetMainSession(), client.gid, client.tessera))
            Next
            clientIdEdit.MaskBox.AutoCompleteCustomSource.AddRange(cardClients.Select(AddressOf GetCardNumber).ToArray())
        End Using
    End Sub

    Private Sub ValidateArticleCode(sender As Object, e As CancelEventArgs)
        ' An empty code is accepted without cancelling, so the user can leave the field blank.
        If GetTitleEdit().Text = String.Empty Then
            Return
        End If
        Dim article As articolo
        _clientTestList.Filter = CriteriaOperator.Parse(StringDecoder.GetString(1379119163), New Object() {GetTitleEdit().Text})
        If _clientTestList.Count > 0 Then
            GetFilterCollection().Filter = CriteriaOperator.Parse(StringDecoder.GetString(1379119115), New Object() {_clientTestList(0).id})
            ' Only a single matching article is added. No match or several matches show an error
            ' and keep focus in the field.
            If GetFilterCollection().Count = 1 Then
                article = CType(GetFilterCollection()(0), articolo)
                AddArticleToDocument(article, Nothing)
            Else
                XtraMessageBox.Show(StringDecoder.GetString(1379119127), StringDecoder.GetString(1379119193), MessageBoxButtons.OK, MessageBoxIcon.Hand)
                e.Cancel = True
            End If
            ' The code is cleared after a successful or rejected article lookup. When the code
            ' itself is not found, the text is kept so it can be corrected.
            GetTitleEdit().Text = String.Empty
            GetTitleEdit().Focus()
        Else
            XtraMessageBox.Show(StringDecoder.GetString(1379120048), StringDecoder.GetString(1379120030), MessageBoxButtons.OK, MessageBoxIcon.Hand)
            GetTitleEdit().Focus()
            e.Cancel = True
        End If
    End Sub
End Class
