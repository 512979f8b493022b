' A DevExpress user control that edits a document whose lines live in a temporary XPO table shown
' in the item grid. The constructor builds the layout, opens a session over a fresh data layer and
' binds the temporary document collection to the grid. It then runs a license check that decides
' whether a code check is required, reads three modes and registers itself as the current context.
' The work lists start empty, and Dispose releases the components, then the session's data layer,
' then the session.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class AppointmentEditor
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents _articleCountLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _cashLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _barManager As DevExpress.XtraBars.BarManager
    Friend WithEvents _bar As DevExpress.XtraBars.Bar
    Friend WithEvents _barStaticItemOne As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barStaticItemTwo As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _barStaticItemThree As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _topDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _bottomDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _leftDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _rightDock As DevExpress.XtraBars.BarDockControl
    Friend WithEvents _receiptSpeakerCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents _receiptSpeakerLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _lastVisitLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _lastVisitLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _layoutGroupTwo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _layoutGroupFour As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _layoutGroupFive As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents _staffCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents _staffLookUp As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents _staffLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _suspendedLabel As System.Windows.Forms.Label
    Friend WithEvents _suspendedLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _deleteRowButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _deleteRowLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _fidelityButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents _fidelityDownloadLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _barStaticItemFour As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents _fidelityPointsLabel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents _fidelityLayout As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents _discountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _netPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents _clientIdEdit As DevExpress.XtraEditors.ButtonEdit

    Private _amountValue As Decimal
    ''' <summary>
    ''' Shared, so each new instance overwrites it with its own data layer, while each session keeps
    ''' its own reference through its DataLayer property.
    ''' </summary>
    Private Shared _dataLayer As DevExpress.Xpo.IDataLayer
    Friend WithEvents _tempDocCollection2 As DevExpress.Xpo.XPCollection(Of synoTro.tmp.tmpDoc)
    Private _clientTestList As DevExpress.Xpo.XPCollection(Of synoTro.testClass)
    ''' <summary>
    ''' Starts at one, so a line added without an explicit quantity counts as a single unit.
    ''' </summary>
    Private PendingQuantity As Decimal = 1D
    Private DocumentNumber As Integer = 0
    Private DocumentTemplateValue As AppConfiguration.DocumentKind
    ''' <summary>
    ''' Starts rejected, so the only way to reach an accepted result is a check that returns one.
    ''' </summary>
    Private _genuineResult As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Defaults to True and is cleared only when the license is accepted and its date has not
    ''' expired.
    ''' </summary>
    Private RequireCodeCheck As Boolean = True
    Private SubscriptionArticles As List(Of synoTro.dradeTor.articolo)
    Private ClientServices As DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.clienteServizi)
    Private AddedArticles As List(Of synoTro.dradeTor.articolo)
    Private _selectedIds As List(Of Integer)
    ''' <summary>
    ''' ReadOnly, so this and the two fields below can be assigned only in the constructor.
    ''' </summary>
    Private ReadOnly _focusTarget As FocusTarget = FocusTarget.None
    Private ReadOnly _buttonMode As ButtonMode
    Private ReadOnly _exportMode As ExportMode
    Private Memo As String = String.Empty
    Private CustomerCodes As DevExpress.Xpo.XPCollection(Of synoTro.testClass)
    Private Customer As synoTro.dradeTor.cliente = Nothing
    Private CustomerTypeId As Guid = Guid.Empty
    Private NestedSession As DevExpress.Xpo.UnitOfWork = Nothing
    Private ActivePromotions As DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.promozioneArticolo)
    Private PromotionCatalog As DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.promozioneArticolo)
    ''' <summary>
    ''' Keyed by the article object itself, so lookup follows the article type's equality.
    ''' </summary>
    Private DocumentGroups As Dictionary(Of synoTro.dradeTor.articolo, DocumentBatch)
    Private AvailablePoints As Integer = 0
    Private _lineIndex As Integer = 0
    Private SpentPoints As Integer = 0
    Private PointRedemptions As List(Of DocumentLine)
    Private PointAccruals As List(Of DocumentItem)

    Public Sub New()
        ' Chiamata richiesta da Progettazione Windows Form.
        BuildLayout()

        ' The dictionary holds the tmpDoc persistent class metadata that the data layer below is
        ' built from.
        Dim pDict As DevExpress.Xpo.Metadata.XPDictionary = New DevExpress.Xpo.Metadata.ReflectionDictionary()
        pDict.CollectClassInfos(GetType(synoTro.tmp.tmpDoc))
        ' Makes sure the application data folder exists before the data layer is created.
        If Not System.IO.Directory.Exists(DataPaths.GetAppDataFolder()) Then
            System.IO.Directory.CreateDirectory(DataPaths.GetAppDataFolder())
        End If
        ' DatabaseAndSchema lets XPO create a missing database and its tables on first use.
        _dataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(DataPaths.GetConnectionString(), pDict, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        ' Disposes the session that existed before, then replaces it with one bound to the new
        ' data layer.
        GetReadSession().Dispose()
        SetReadSession(Nothing)
        SetReadSession(New DevExpress.Xpo.Session(_dataLayer))
        ' Connecting here makes any connection failure surface while the control is being
        ' constructed.
        GetReadSession().Connect()
        SetTempDocCollection(New DevExpress.Xpo.XPCollection(Of synoTro.tmp.tmpDoc))

        GetTempDocCollection().Session = GetReadSession()
        ' With this set, removing a row from the collection also deletes its persistent object.
        GetTempDocCollection().DeleteObjectOnRemove = True
        GetItemGrid().DataSource = GetTempDocCollection()
        ' Reload fills the grid with temporary document rows already stored in the database.
        GetTempDocCollection().Reload()

        ' Any exception from the check is treated as a not genuine result.
        Try
            _genuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            _genuineResult = synoTro.IsGenuineResult.NotGenuine
        End Try
        _genuineResult = _genuineResult
        ' An accepted, unexpired license sets RequireCodeCheck to False; an accepted but expired
        ' one sets it to True; an unaccepted result leaves the default True.
        If GenuineChecker.IsAcceptedResult(_genuineResult) Then
            If Not GenuineChecker.IsDateExpired() Then
                RequireCodeCheck = False
            Else
                RequireCodeCheck = True
            End If
        End If

        ' The three ReadOnly mode fields are set only here, after the license outcome is known.
        _exportMode = selStampa()
        _focusTarget = initFocus()
        _buttonMode = selRef()
        ' The control registers itself as the current context before its work lists below are
        ' created.
        Startup.SetCurrentContext(Me)

        ' Each list and dictionary starts empty for a new document.
        SubscriptionArticles = New List(Of synoTro.dradeTor.articolo)
        AddedArticles = New List(Of synoTro.dradeTor.articolo)
        _selectedIds = New List(Of Integer)
        DocumentGroups = New Dictionary(Of synoTro.dradeTor.articolo, DocumentBatch)
        PointRedemptions = New List(Of DocumentLine)
        PointAccruals = New List(Of DocumentItem)
    End Sub

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released before the session and its data layer.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        If disposing AndAlso GetReadSession() IsNot Nothing Then
            ' The session's data layer is disposed before the session itself.
            GetReadSession().DataLayer.Dispose()
            GetReadSession().Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
