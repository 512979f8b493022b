Partial Class AppointmentEditor
    Inherits DevExpress.XtraEditors.XtraUserControl

    Friend WithEvents _mainSession As DevExpress.Xpo.Session
    Friend WithEvents _tempSession As DevExpress.Xpo.Session
    Friend WithEvents _articleView As DevExpress.Xpo.XPView
    Friend WithEvents _tempDocCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _gridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents _gridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents _oidColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _articleIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _descriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _cashDescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _priceListColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _priceListTaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _quantityColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _taxIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _taxRateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _lineTotalColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _lineTotalTaxColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _departmentIdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _purchasePriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _barCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _barCodeView As DevExpress.Xpo.XPView
    Friend WithEvents _articlesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _f9Button As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _searchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _taxCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _lookUpRepository As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents _tempTaxCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _currencyEdit As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents _calcRepository As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
    Friend WithEvents _cancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _articleCountEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _lineTotalTaxEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _constantsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _receiptNumberLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _cashButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _layoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents _creditCardButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _posButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _mainLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _visualSearchButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _cancelLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _buttonsLayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _layoutItemFive As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _dateLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _gridLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _barCodeLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _quantityLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _searchLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _visualSearchLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _discountLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _creditCardLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _posLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _linkLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _customerIdLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _customerLinkEdit As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents _customerNameLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _notesEdit As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents _customerNotesLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _checkoutButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _ecrCheckLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _flyoutPanel As DevExpress.Utils.FlyoutPanel
    Friend WithEvents _flyoutPanelControl As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents _fiscalPrinterControl As FiscalPrinterControl
    Friend WithEvents _invoiceButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _invoiceLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _emptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem

    ' Accessors for the components built in BuildLayout.
    Private Function GetMainSession() As DevExpress.Xpo.Session
        Return _mainSession
    End Function
    Private Sub SetMainSession(ByVal value As DevExpress.Xpo.Session)
        _mainSession = value
    End Sub
    Private Function GetReadSession() As DevExpress.Xpo.Session
        Return _tempSession
    End Function
    Private Sub SetReadSession(ByVal value As DevExpress.Xpo.Session)
        _tempSession = value
    End Sub
    Private Function GetActiveView() As DevExpress.Xpo.XPView
        Return _articleView
    End Function
    Private Sub SetActiveView(ByVal value As DevExpress.Xpo.XPView)
        _articleView = value
    End Sub
    Private Function GetFilteredView() As DevExpress.Xpo.XPView
        Return _barCodeView
    End Function
    Private Sub SetFilteredView(ByVal value As DevExpress.Xpo.XPView)
        _barCodeView = value
    End Sub
    Private Function GetMainCollection() As DevExpress.Xpo.XPCollection
        Return _tempDocCollection
    End Function
    Private Sub SetMainCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _tempDocCollection = value
    End Sub
    Private Function GetTempDocCollection() As DevExpress.Xpo.XPCollection(Of synoTro.tmp.tmpDoc)
        Return _tempDocCollection2
    End Function
    Private Sub SetTempDocCollection(ByVal value As DevExpress.Xpo.XPCollection(Of synoTro.tmp.tmpDoc))
        _tempDocCollection2 = value
    End Sub
    Private Function GetFilterCollection() As DevExpress.Xpo.XPCollection
        Return _articlesCollection
    End Function
    Private Sub SetFilterCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _articlesCollection = value
    End Sub
    Private Function GetLookupCollection() As DevExpress.Xpo.XPCollection
        Return _taxCollection
    End Function
    Private Sub SetLookupCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _taxCollection = value
    End Sub
    Private Function GetCategoryCollection() As DevExpress.Xpo.XPCollection
        Return _tempTaxCollection
    End Function
    Private Sub SetCategoryCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _tempTaxCollection = value
    End Sub
    Private Function GetDetailCollection() As DevExpress.Xpo.XPCollection
        Return _constantsCollection
    End Function
    Private Sub SetDetailCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _constantsCollection = value
    End Sub
    Private Function GetStaffCollection() As DevExpress.Xpo.XPCollection
        Return _staffCollection
    End Function
    Private Sub SetStaffCollection(ByVal value As DevExpress.Xpo.XPCollection)
        _staffCollection = value
    End Sub
    Private Function GetItemGrid() As DevExpress.XtraGrid.GridControl
        Return _gridControl
    End Function
    Private Sub SetItemGrid(ByVal value As DevExpress.XtraGrid.GridControl)
        _gridControl = value
    End Sub
    Private Function GetItemGridView() As DevExpress.XtraGrid.Views.Grid.GridView
        Return _gridView
    End Function
    Private Sub SetItemGridView(ByVal value As DevExpress.XtraGrid.Views.Grid.GridView)
        _gridView = value
    End Sub
    Private Function GetIdColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _oidColumn
    End Function
    Private Sub SetIdColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _oidColumn = value
    End Sub
    Private Function GetNameColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _articleIdColumn
    End Function
    Private Sub SetNameColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _articleIdColumn = value
    End Sub
    Private Function GetDateColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _descriptionColumn
    End Function
    Private Sub SetDateColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _descriptionColumn = value
    End Sub
    Private Function GetAmountColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _cashDescriptionColumn
    End Function
    Private Sub SetAmountColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _cashDescriptionColumn = value
    End Sub
    Private Function GetStatusColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _priceListColumn
    End Function
    Private Sub SetStatusColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _priceListColumn = value
    End Sub
    Private Function GetNetPriceColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _netPriceColumn
    End Function
    Private Sub SetNetPriceColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _netPriceColumn = value
    End Sub
    Private Function GetTypeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _priceListTaxColumn
    End Function
    Private Sub SetTypeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _priceListTaxColumn = value
    End Sub
    Private Function GetOwnerColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _quantityColumn
    End Function
    Private Sub SetOwnerColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _quantityColumn = value
    End Sub
    Private Function GetNotesColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _taxIdColumn
    End Function
    Private Sub SetNotesColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _taxIdColumn = value
    End Sub
    Private Function GetTotalColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _lineTotalColumn
    End Function
    Private Sub SetTotalColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _lineTotalColumn = value
    End Sub
    Private Function GetCodeColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _departmentIdColumn
    End Function
    Private Sub SetCodeColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _departmentIdColumn = value
    End Sub
    Private Function GetRefColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _lineTotalTaxColumn
    End Function
    Private Sub SetRefColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _lineTotalTaxColumn = value
    End Sub
    Private Function GetLinkColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _taxRateColumn
    End Function
    Private Sub SetLinkColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _taxRateColumn = value
    End Sub
    Private Function GetExtraColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _purchasePriceColumn
    End Function
    Private Sub SetExtraColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _purchasePriceColumn = value
    End Sub
    Private Function GetDiscountColumn() As DevExpress.XtraGrid.Columns.GridColumn
        Return _discountColumn
    End Function
    Private Sub SetDiscountColumn(ByVal value As DevExpress.XtraGrid.Columns.GridColumn)
        _discountColumn = value
    End Sub
    Private Function GetTextRepository() As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
        Return _currencyEdit
    End Function
    Private Sub SetTextRepository(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit)
        _currencyEdit = value
    End Sub
    Private Function GetCalcRepository() As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit
        Return _calcRepository
    End Function
    Private Sub SetCalcRepository(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemCalcEdit)
        _calcRepository = value
    End Sub
    Private Function GetLookupRepository() As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
        Return _lookUpRepository
    End Function
    Private Sub SetLookupRepository(ByVal value As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit)
        _lookUpRepository = value
    End Sub
    Private Function GetTitleEdit() As DevExpress.XtraEditors.TextEdit
        Return _barCodeEdit
    End Function
    Private Sub SetTitleEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _barCodeEdit = value
    End Sub
    Private Function GetCodeEdit() As DevExpress.XtraEditors.TextEdit
        Return _articleCountEdit
    End Function
    Private Sub SetCodeEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _articleCountEdit = value
    End Sub
    Private Function GetDescriptionEdit() As DevExpress.XtraEditors.TextEdit
        Return _lineTotalTaxEdit
    End Function
    Private Sub SetDescriptionEdit(ByVal value As DevExpress.XtraEditors.TextEdit)
        _lineTotalTaxEdit = value
    End Sub
    Private Function GetClientIdEdit() As DevExpress.XtraEditors.ButtonEdit
        Return _clientIdEdit
    End Function
    Private Sub SetClientIdEdit(ByVal value As DevExpress.XtraEditors.ButtonEdit)
        _clientIdEdit = value
    End Sub
    Private Function GetStaffLookup() As DevExpress.XtraEditors.LookUpEdit
        Return _staffLookUp
    End Function
    Private Sub SetStaffLookup(ByVal value As DevExpress.XtraEditors.LookUpEdit)
        _staffLookUp = value
    End Sub
    Private Function GetRemarksEdit() As DevExpress.XtraEditors.MemoEdit
        Return _notesEdit
    End Function
    Private Sub SetRemarksEdit(ByVal value As DevExpress.XtraEditors.MemoEdit)
        _notesEdit = value
    End Sub
    Private Function GetWebLinkEdit() As DevExpress.XtraEditors.HyperLinkEdit
        Return _customerLinkEdit
    End Function
    Private Sub SetWebLinkEdit(ByVal value As DevExpress.XtraEditors.HyperLinkEdit)
        _customerLinkEdit = value
    End Sub
    Private Function GetReceiptSpeakerCheck() As DevExpress.XtraEditors.CheckEdit
        Return _receiptSpeakerCheck
    End Function
    Private Sub SetReceiptSpeakerCheck(ByVal value As DevExpress.XtraEditors.CheckEdit)
        _receiptSpeakerCheck = value
    End Sub
    Private Function GetStatusLabel() As DevExpress.XtraEditors.LabelControl
        Return _receiptNumberLabel
    End Function
    Private Sub SetStatusLabel(ByVal value As DevExpress.XtraEditors.LabelControl)
        _receiptNumberLabel = value
    End Sub
    Private Function GetLastVisitLabel() As DevExpress.XtraEditors.LabelControl
        Return _lastVisitLabel
    End Function
    Private Sub SetLastVisitLabel(ByVal value As DevExpress.XtraEditors.LabelControl)
        _lastVisitLabel = value
    End Sub
    Private Function GetFidelityPointsLabel() As DevExpress.XtraEditors.LabelControl
        Return _fidelityPointsLabel
    End Function
    Private Sub SetFidelityPointsLabel(ByVal value As DevExpress.XtraEditors.LabelControl)
        _fidelityPointsLabel = value
    End Sub
    Private Function GetSuspendedLabel() As System.Windows.Forms.Label
        Return _suspendedLabel
    End Function
    Private Sub SetSuspendedLabel(ByVal value As System.Windows.Forms.Label)
        _suspendedLabel = value
    End Sub
    Friend Function GetSaveButton() As DevExpress.XtraEditors.SimpleButton
        Return _f9Button
    End Function
    Private Sub SetSaveButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _f9Button = value
    End Sub
    Private Function GetExportButton() As DevExpress.XtraEditors.SimpleButton
        Return _creditCardButton
    End Function
    Private Sub SetExportButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _creditCardButton = value
    End Sub
    Private Function GetPrintButton() As DevExpress.XtraEditors.SimpleButton
        Return _posButton
    End Function
    Private Sub SetPrintButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _posButton = value
    End Sub
    Private Function GetCloseButton() As DevExpress.XtraEditors.SimpleButton
        Return _invoiceButton
    End Function
    Private Sub SetCloseButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _invoiceButton = value
    End Sub
    Private Function GetDeleteButton() As DevExpress.XtraEditors.SimpleButton
        Return _cancelButton
    End Function
    Private Sub SetDeleteButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _cancelButton = value
    End Sub
    Private Function GetRefreshButton() As DevExpress.XtraEditors.SimpleButton
        Return _cashButton
    End Function
    Private Sub SetRefreshButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _cashButton = value
    End Sub
    Private Function GetReportButton() As DevExpress.XtraEditors.SimpleButton
        Return _searchButton
    End Function
    Private Sub SetReportButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _searchButton = value
    End Sub
    Private Function GetCancelButton() As DevExpress.XtraEditors.SimpleButton
        Return _visualSearchButton
    End Function
    Private Sub SetCancelButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _visualSearchButton = value
    End Sub
    Private Function GetApplyButton() As DevExpress.XtraEditors.SimpleButton
        Return _checkoutButton
    End Function
    Private Sub SetApplyButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _checkoutButton = value
    End Sub
    Private Function GetDeleteRowButton() As DevExpress.XtraEditors.SimpleButton
        Return _deleteRowButton
    End Function
    Private Sub SetDeleteRowButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _deleteRowButton = value
    End Sub
    Private Function GetFidelityButton() As DevExpress.XtraEditors.SimpleButton
        Return _fidelityButton
    End Function
    Private Sub SetFidelityButton(ByVal value As DevExpress.XtraEditors.SimpleButton)
        _fidelityButton = value
    End Sub
    Friend Function GetMainLayout() As DevExpress.XtraLayout.LayoutControl
        Return _layoutControl
    End Function
    Private Sub SetMainLayout(ByVal value As DevExpress.XtraLayout.LayoutControl)
        _layoutControl = value
    End Sub
    Private Function GetRootGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _mainLayoutGroup
    End Function
    Private Sub SetRootGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _mainLayoutGroup = value
    End Sub
    Private Function GetDetailGroup() As DevExpress.XtraLayout.LayoutControlGroup
        Return _buttonsLayoutGroup
    End Function
    Private Sub SetDetailGroup(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _buttonsLayoutGroup = value
    End Sub
    Private Function GetLayoutGroupTwo() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroupTwo
    End Function
    Private Sub SetLayoutGroupTwo(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _layoutGroupTwo = value
    End Sub
    Private Function GetLayoutGroupThree() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroupFour
    End Function
    Private Sub SetLayoutGroupThree(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _layoutGroupFour = value
    End Sub
    Private Function GetLayoutGroupFive() As DevExpress.XtraLayout.LayoutControlGroup
        Return _layoutGroupFive
    End Function
    Private Sub SetLayoutGroupFive(ByVal value As DevExpress.XtraLayout.LayoutControlGroup)
        _layoutGroupFive = value
    End Sub
    Private Function GetIdItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _cashLayoutItem
    End Function
    Private Sub SetIdItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _cashLayoutItem = value
    End Sub
    Private Function GetLinkItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _cancelLayoutItem
    End Function
    Private Sub SetLinkItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _cancelLayoutItem = value
    End Sub
    Private Function GetRefItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _creditCardLayoutItem
    End Function
    Private Sub SetRefItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _creditCardLayoutItem = value
    End Sub
    Private Function GetCodeItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _posLayoutItem
    End Function
    Private Sub SetCodeItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _posLayoutItem = value
    End Sub
    Private Function GetCloseItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _invoiceLayoutItem
    End Function
    Private Sub SetCloseItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _invoiceLayoutItem = value
    End Sub
    Private Function GetTypeItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _layoutItemFive
    End Function
    Private Sub SetTypeItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _layoutItemFive = value
    End Sub
    Private Function GetNotesItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _searchLayoutItem
    End Function
    Private Sub SetNotesItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _searchLayoutItem = value
    End Sub
    Private Function GetOwnerItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _visualSearchLayoutItem
    End Function
    Private Sub SetOwnerItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _visualSearchLayoutItem = value
    End Sub
    Private Function GetApplyItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _ecrCheckLayoutItem
    End Function
    Private Sub SetApplyItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _ecrCheckLayoutItem = value
    End Sub
    Private Function GetNameItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _discountLayoutItem
    End Function
    Private Sub SetNameItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _discountLayoutItem = value
    End Sub
    Private Function GetDateItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _articleCountLayoutItem
    End Function
    Private Sub SetDateItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _articleCountLayoutItem = value
    End Sub
    Private Function GetAmountItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _gridLayoutItem
    End Function
    Private Sub SetAmountItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _gridLayoutItem = value
    End Sub
    Private Function GetStatusItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _barCodeLayoutItem
    End Function
    Private Sub SetStatusItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _barCodeLayoutItem = value
    End Sub
    Private Function GetExtraItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _customerIdLayoutItem
    End Function
    Private Sub SetExtraItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _customerIdLayoutItem = value
    End Sub
    Private Function GetWebLinkItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _customerNameLayoutItem
    End Function
    Private Sub SetWebLinkItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _customerNameLayoutItem = value
    End Sub
    Private Function GetRemarksItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _customerNotesLayoutItem
    End Function
    Private Sub SetRemarksItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _customerNotesLayoutItem = value
    End Sub
    Private Function GetTotalItem() As DevExpress.XtraLayout.LayoutControlItem
        Return _dateLayoutItem
    End Function
    Private Sub SetTotalItem(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _dateLayoutItem = value
    End Sub
    Private Function GetLastVisitLayout() As DevExpress.XtraLayout.LayoutControlItem
        Return _lastVisitLayout
    End Function
    Private Sub SetLastVisitLayout(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _lastVisitLayout = value
    End Sub
    Private Function GetFidelityLayout() As DevExpress.XtraLayout.LayoutControlItem
        Return _fidelityLayout
    End Function
    Private Sub SetFidelityLayout(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _fidelityLayout = value
    End Sub
    Private Function GetReceiptSpeakerLayout() As DevExpress.XtraLayout.LayoutControlItem
        Return _receiptSpeakerLayout
    End Function
    Private Sub SetReceiptSpeakerLayout(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _receiptSpeakerLayout = value
    End Sub
    Private Function GetStaffLayout() As DevExpress.XtraLayout.LayoutControlItem
        Return _staffLayout
    End Function
    Private Sub SetStaffLayout(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _staffLayout = value
    End Sub
    Private Function GetSuspendedLayout() As DevExpress.XtraLayout.LayoutControlItem
        Return _suspendedLayout
    End Function
    Private Sub SetSuspendedLayout(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _suspendedLayout = value
    End Sub
    Private Function GetDeleteRowLayout() As DevExpress.XtraLayout.LayoutControlItem
        Return _deleteRowLayout
    End Function
    Private Sub SetDeleteRowLayout(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _deleteRowLayout = value
    End Sub
    Private Function GetFidelityDownloadLayout() As DevExpress.XtraLayout.LayoutControlItem
        Return _fidelityDownloadLayout
    End Function
    Private Sub SetFidelityDownloadLayout(ByVal value As DevExpress.XtraLayout.LayoutControlItem)
        _fidelityDownloadLayout = value
    End Sub
    Private Function GetSpacerItem() As DevExpress.XtraLayout.EmptySpaceItem
        Return _emptySpaceItem
    End Function
    Private Sub SetSpacerItem(ByVal value As DevExpress.XtraLayout.EmptySpaceItem)
        _emptySpaceItem = value
    End Sub
    Private Function GetMainBarManager() As DevExpress.XtraBars.BarManager
        Return _barManager
    End Function
    Private Sub SetMainBarManager(ByVal value As DevExpress.XtraBars.BarManager)
        _barManager = value
    End Sub
    Private Function GetToolBar() As DevExpress.XtraBars.Bar
        Return _bar
    End Function
    Private Sub SetToolBar(ByVal value As DevExpress.XtraBars.Bar)
        _bar = value
    End Sub
    Private Function GetStatusItemOne() As DevExpress.XtraBars.BarStaticItem
        Return _barStaticItemOne
    End Function
    Private Sub SetStatusItemOne(ByVal value As DevExpress.XtraBars.BarStaticItem)
        _barStaticItemOne = value
    End Sub
    Private Function GetStatusItemTwo() As DevExpress.XtraBars.BarStaticItem
        Return _barStaticItemTwo
    End Function
    Private Sub SetStatusItemTwo(ByVal value As DevExpress.XtraBars.BarStaticItem)
        _barStaticItemTwo = value
    End Sub
    Private Function GetStatusItemThree() As DevExpress.XtraBars.BarStaticItem
        Return _barStaticItemThree
    End Function
    Private Sub SetStatusItemThree(ByVal value As DevExpress.XtraBars.BarStaticItem)
        _barStaticItemThree = value
    End Sub
    Private Function GetStatusItemFour() As DevExpress.XtraBars.BarStaticItem
        Return _barStaticItemFour
    End Function
    Private Sub SetStatusItemFour(ByVal value As DevExpress.XtraBars.BarStaticItem)
        _barStaticItemFour = value
    End Sub
    Private Function GetTopDock() As DevExpress.XtraBars.BarDockControl
        Return _topDock
    End Function
    Private Sub SetTopDock(ByVal value As DevExpress.XtraBars.BarDockControl)
        _topDock = value
    End Sub
    Private Function GetBottomDock() As DevExpress.XtraBars.BarDockControl
        Return _bottomDock
    End Function
    Private Sub SetBottomDock(ByVal value As DevExpress.XtraBars.BarDockControl)
        _bottomDock = value
    End Sub
    Private Function GetLeftDock() As DevExpress.XtraBars.BarDockControl
        Return _leftDock
    End Function
    Private Sub SetLeftDock(ByVal value As DevExpress.XtraBars.BarDockControl)
        _leftDock = value
    End Sub
    Private Function GetRightDock() As DevExpress.XtraBars.BarDockControl
        Return _rightDock
    End Function
    Private Sub SetRightDock(ByVal value As DevExpress.XtraBars.BarDockControl)
        _rightDock = value
    End Sub
    Private Function GetFilterFlyout() As DevExpress.Utils.FlyoutPanel
        Return _flyoutPanel
    End Function
    Private Sub SetFilterFlyout(ByVal value As DevExpress.Utils.FlyoutPanel)
        _flyoutPanel = value
    End Sub
    Private Function GetFilterFlyoutControl() As DevExpress.Utils.FlyoutPanelControl
        Return _flyoutPanelControl
    End Function
    Private Sub SetFilterFlyoutControl(ByVal value As DevExpress.Utils.FlyoutPanelControl)
        _flyoutPanelControl = value
    End Sub
    Private Function GetSelectionSource() As FiscalPrinterControl
        Return _fiscalPrinterControl
    End Function
    Private Sub SetSelectionSource(ByVal value As FiscalPrinterControl)
        _fiscalPrinterControl = value
    End Sub
End Class
