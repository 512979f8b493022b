' Builds the article edit form by running the designer setup and then preparing it for one
' article. A license check, with any failure counted as not genuine, decides whether XpCollection6
' is capped at one returned object. All seven collections then share the article's XPO session,
' the article is put into XpCollection1, and the save handler is stored. A blank gid marks a new
' article, which gets stock-movement and ordered-quantity defaults and current-time date captions.
' Editor limits and the window title are set last.
Imports synoTro.dradeTor

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ArticleForm
    Inherits SalonEditForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is released only on an explicit dispose; the base class is always
        ' called.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer

    Friend WithEvents XpCollection1, XpCollection2, XpCollection3, XpCollection4, XpCollection5, XpCollection6, XpCollection7 As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents TextEdit1, TextEdit2, TextEdit3, TextEdit4, TextEdit5, TextEdit6, TextEdit7, TextEdit8, TextEdit9, TextEdit10 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LookUpEdit1, LookUpEdit2, LookUpEdit3, LookUpEdit4, LookUpEdit5, LookUpEdit6 As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SpinEdit1, SpinEdit2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents ToggleSwitch1, ToggleSwitch2 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents CheckEdit1 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup1, LayoutControlGroup2, LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1, LayoutControlItem2, LayoutControlItem3, LayoutControlItem4, LayoutControlItem5, LayoutControlItem6, LayoutControlItem7, LayoutControlItem8, LayoutControlItem9, LayoutControlItem10, LayoutControlItem11, LayoutControlItem12, LayoutControlItem13, LayoutControlItem14, LayoutControlItem15, LayoutControlItem16, LayoutControlItem17, LayoutControlItem18, LayoutControlItem19, LayoutControlItem20, LayoutControlItem21 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1, EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents DXValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

    Private _isLoading As Boolean
    Private _isArticleLocked As Boolean
    Private _isChangeTracking As Boolean = False
    Private _isPriceChanged As Boolean = False
    Private _categoryAdded As Boolean = False

    Private _dataLayer As DevExpress.Xpo.IDataLayer = Nothing
    Private _session As DevExpress.Xpo.Session = Nothing
    Private _currentState As ArticleLabelPrintForm = Nothing
    Private _isLicensed As Boolean = False
    Private _forceEdit As Boolean = True

    Friend Sub New(ByVal article As articolo, ByVal saveHandler As RecordStateHandler)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Dim genuineResult As synoTro.IsGenuineResult
        ' Any exception from the license call counts as NotGenuine, so the form ends up unlicensed
        ' with forced editing.
        Try
            genuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            genuineResult = synoTro.IsGenuineResult.NotGenuine
            _isLicensed = False
            _forceEdit = True
        End Try

        ' Only an accepted, unexpired license leaves _forceEdit False. An accepted but expired
        ' license still forces it to True.
        If GenuineChecker.IsAcceptedResult(genuineResult) Then
            _isLicensed = True

            If GenuineChecker.IsDateExpired() = True Then
                _forceEdit = True
            Else
                _forceEdit = False
            End If

        Else
            _isLicensed = False
            _forceEdit = True

        End If

        ' The capped query applies when either flag is set. For example, an accepted but expired
        ' license gives _isLicensed True and _forceEdit True, so XpCollection6 returns at most 1
        ' object.
        If _isLicensed = False Or _forceEdit = True Then
            XpCollection6.TopReturnedObjects = 1
        End If

        ' The collections use the article's own session, so objects loaded into them belong to the
        ' same XPO session as the edited article.
        XpCollection1.Session = article.Session
        XpCollection2.Session = article.Session
        XpCollection3.Session = article.Session
        XpCollection4.Session = article.Session
        XpCollection6.Session = article.Session
        XpCollection5.Session = article.Session
        XpCollection7.Session = article.Session

        _currentArticle = article
        CurrentSession = article.Session
        SaveHandler2 = saveHandler

        ' XpCollection1 holds only the edited article.
        XpCollection1.Add(article)

        ' An empty gid marks an unsaved article. It is defaulted to move stock with nothing
        ' ordered, and both date captions show the current time.
        If article.gid = Guid.Empty Then
            Text = "Nuovo articolo"
            ShowDateCaptions(Date.Now, Date.Now)
            article.movimentaMagazzino = True
            article.ordinato = 0
        Else
            ShowDateCaptions(article.dataCreazione, article.dataUltimaModifica)
        End If

        ' When the startup flag is set, TextEdit2 accepts only digits and at most 9 of them. The
        ' mask change is wrapped in BeginUpdate/EndUpdate.
        If AppConfiguration.GetStartupFlag() = True Then

            TextEdit2.Properties.MaxLength = 9
            TextEdit2.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.RegEx
            TextEdit2.Properties.Mask.BeginUpdate()
            TextEdit2.Properties.Mask.EditMask = "[0-9]*"
            TextEdit2.Properties.Mask.EndUpdate()

        End If

        ' TextEdit3's maximum length follows the stored precision value.
        TextEdit3.Properties.MaxLength = ArticleStock.GetStoredPrecision()

        ' Existing articles get their description in the window title.
        If article.gid = Guid.Empty Then
            Text = "Nuovo articolo"
            ShowDateCaptions(Date.Now, Date.Now)
        Else
            ShowDateCaptions(article.dataCreazione, article.dataUltimaModifica)
            Text = "Modifica articolo: " & _currentArticle.descrizione
        End If

    End Sub

End Class
