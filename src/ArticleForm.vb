Imports synoTro.dradeTor

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ArticleForm
    Inherits SalonEditForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Frees the designer components before the base form disposes itself.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _articoloCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _dataLayoutControl As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents _descriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _articleIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _cashDescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _manufacturerLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _manufacturersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _supplierLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _supplierCodeEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _vatCodesLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _cashDeptsLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _categoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _listPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _listPriceVatEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _stockMovementToggle As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents _discontinuedToggle As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents _reorderMinimumSpin As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _minimumStockEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _layoutGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _layoutGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _descriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _cashDescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _supplierCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _netListPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _vatListPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _stockMovementItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _discontinuedItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _reorderMinimumItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _articleIdItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _minimumStockItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _stockOnHandItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _vatCodesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _cashDeptsCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _categoriesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _suppliersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _purchasePriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _purchasePriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _purchasePriceVatEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _layoutItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _emptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _validationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents _emptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents _minutesEdit As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents _layoutItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _stockOnHandEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents _layoutGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _vsCategoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _vsCategoriesCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _layoutItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _autoCompleteCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _autoCompleteItem As DevExpress.XtraLayout.LayoutControlItem

    Private _isLoading As Boolean
    Private _isArticleLocked As Boolean
    Private _isChangeTracking As Boolean = False
    Private _isPriceChanged As Boolean = False
    Private _categoryAdded As Boolean = False

    Private _dataLayer As DevExpress.Xpo.IDataLayer = Nothing
    Private _session As DevExpress.Xpo.Session = Nothing
    Private _currentState As ArticleLabelPrintForm = Nothing
    Private _isLicensed As Boolean = False
    ''' <summary>
    ''' Starts true, so the form stays in forced edit until a valid licence with an unexpired date
    ''' clears it.
    ''' </summary>
    Private _forceEdit As Boolean = True

    ''' <summary>
    ''' Checks the licence, binds all collections to the article's session, registers the save
    ''' handler and shows the creation and last-change dates.
    ''' </summary>
    Friend Sub New(ByVal article As articolo, ByVal saveHandler As RecordStateHandler)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Dim genuineResult As synoTro.IsGenuineResult
        Try
            ' Any exception from the licence check counts as not genuine, so a failing check
            ' leaves the form unlicensed with forced edit on.
            genuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            genuineResult = synoTro.IsGenuineResult.NotGenuine
            _isLicensed = False
            _forceEdit = True
        End Try

        If GenuineChecker.IsAcceptedResult(genuineResult) Then
            _isLicensed = True

            ' An accepted licence whose date has expired still sets forced edit, so it gets the
            ' same limits as no licence.
            If GenuineChecker.IsDateExpired() = True Then
                _forceEdit = True
            Else
                _forceEdit = False
            End If

        Else
            _isLicensed = False
            _forceEdit = True

        End If

        ' When unlicensed or forced, the supplier lookup loads at most one supplier.
        If _isLicensed = False Or _forceEdit = True Then
            _suppliersCollection.TopReturnedObjects = 1
        End If

        ' Every lookup collection uses the article's own session, because XPO only lets a
        ' reference property take an object from the same session.
        _articoloCollection.Session = article.Session
        _manufacturersCollection.Session = article.Session
        _vatCodesCollection.Session = article.Session
        _cashDeptsCollection.Session = article.Session
        _suppliersCollection.Session = article.Session
        _categoriesCollection.Session = article.Session
        _vsCategoriesCollection.Session = article.Session

        _currentArticle = article
        CurrentSession = article.Session
        SaveHandler2 = saveHandler

        ' The article is put in the bound collection so the data layout edits this instance
        ' directly.
        _articoloCollection.Add(article)

        ' An empty gid marks an article not yet saved. Only a new one gets stock movement switched
        ' on and its ordered quantity set to zero here.
        If article.gid = Guid.Empty Then
            Text = "Nuovo articolo"
            ShowDateCaptions(Date.Now, Date.Now)
            article.movimentaMagazzino = True
            article.ordinato = 0
        Else
            ShowDateCaptions(article.dataCreazione, article.dataUltimaModifica)
        End If

        ' With the startup flag set, article codes take at most 9 characters and only digits. The
        ' pattern also accepts an empty code.
        If AppConfiguration.GetStartupFlag() = True Then

            _articleIdEdit.Properties.MaxLength = 9
            _articleIdEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            _articleIdEdit.Properties.Mask.BeginUpdate()
            _articleIdEdit.Properties.Mask.EditMask = "[0-9]*"
            _articleIdEdit.Properties.Mask.EndUpdate()

        End If

        ' The cash description limit comes from the stored precision, so that value must stay a
        ' valid non-negative maximum length.
        _cashDescriptionEdit.Properties.MaxLength = ArticleStock.GetStoredPrecision()

        ' This block runs after the mask setup and sets the final title and date captions. Only an
        ' existing article gets its description in the title.
        If article.gid = Guid.Empty Then
            Text = "Nuovo articolo"
            ShowDateCaptions(Date.Now, Date.Now)
        Else
            ShowDateCaptions(article.dataCreazione, article.dataUltimaModifica)
            Text = "Modifica articolo: " & _currentArticle.descrizione
        End If

    End Sub

End Class
