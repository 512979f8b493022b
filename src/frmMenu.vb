' Main tile menu window that wires up the WindowsUI view, its tile containers, tiles, pages and
' documents, then prepares the title bar, a license-dependent subtitle on pgeMain, a hidden
' SchedulerMainForm and an optional background run of bgwCompleanni. The constructor runs in a
' fixed order: build the layout, register with Startup, set icon and title, check the license,
' derive the two license flags, pick the subtitle from those flags, create the hidden form, and
' finally start the worker. Failures in the license check and in creating the hidden form are
' caught, so the window still opens in both cases.
Partial Public Class frmMenu
    Inherits DevExpress.XtraEditors.XtraForm

#Region " Codice generato da Progettazione Windows Form "

    'Form esegue l'overrides del metodo Dispose per pulire l'elenco dei componenti.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Child components are released only when disposing is True, meaning Dispose was called
        ' explicitly rather than from the finalizer; the base Dispose runs in both cases so the
        ' form's own handle and controls are still released.
        If disposing Then
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private _components As System.ComponentModel.IContainer = Nothing

    ''' <summary>
    ''' Every designer field below is declared WithEvents, so any Handles clause in other parts of
    ''' this partial class can attach to the instance assigned to it.
    ''' </summary>
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    ''' <summary>
    ''' The view that hosts the containers, tiles, pages and documents declared below; pgeMain's
    ''' Subtitle is set from the constructor.
    ''' </summary>
    Friend WithEvents WindowsUIView1 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
    Friend WithEvents tlcTabelleDati As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents tleArticoli As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docArticoli As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents pgeMain As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents ucHomePage As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleProduttori As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docProduttori As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleRepartiCassa As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docRepartiCassa As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleFornitori As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docFornitori As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleMerceologiche As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docMerceologiche As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleClienti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docClienti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleStaff As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docStaff As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleDatiAzienda As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docAzienda As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents pgeLicenza As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents docLicenza As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleVsCat As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docVSCategorie As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents pgeReception As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents docReception As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    ''' <summary>
    ''' The tile containers (tlc and cnt prefixes) group related tiles, and each tile is usually
    ''' paired with a doc field of the same suffix that it opens.
    ''' </summary>
    Friend WithEvents cntImportazioneDati As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents tleImportaDati As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleImportaArticoli As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleAggiornaListini As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleEmissioneDocumento As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docEmissioneDocumento As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents pgeEmissioneDocumento As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents docCodiciABarre As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleCodiciABarre As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tlcOrdini As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents tleCreazioneOrdine As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docCreazioneOrdini As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleGestioneOrdini As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docGestioneOrdini As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleCaricoOrdine As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docCaricoOrdine As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleCaricoMerceExtraOrdine As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docCaricoMerceExtraOrdine As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents cntPuntoVendita As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents cntStampe As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents tleStampe As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docStampaArticoli As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleStampaArticoli As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleModificaStampe As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents cntMagazzino As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents tleModificaEsistenza As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleStampaMagazzino As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docStampaMagazzino As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleInventario As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docInventario As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents pgeInventario As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page
    Friend WithEvents tleImpostazioni As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleGestioneDocumentiEmessi As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docGestioneDocumentiEmessi As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tlcStatistiche As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents tleStatistiche As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleRiepilogoGiornaliero As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleRiepilogoIVAMensile As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleCodiciIVA As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docCodiciIVA As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleStatistichGenerali As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleStatisticheAppuntamenti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    ''' <summary>
    ''' Worker started at the end of the constructor when the stored flag allows it; alrCompleanni,
    ''' tleCompleanni and docCompleanni share its suffix.
    ''' </summary>
    Friend WithEvents bgwCompleanni As System.ComponentModel.BackgroundWorker
    Friend WithEvents alrCompleanni As DevExpress.XtraBars.Alerter.AlertControl
    Friend WithEvents tleCompleanni As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docCompleanni As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents cntMarketing As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents tleAbbonamenti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docAbbonamenti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tlePromozioni As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docPromozioni As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents cntFidelity As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents tleFidelity As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleFidelityPremi As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docFidelityPremi As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleFidelityGestionePunti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docFidelityGestionePunti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
    Friend WithEvents tleFidelityConfig As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents tleSconti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile
    Friend WithEvents docSconti As DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document
#End Region

    ''' <summary>
    ''' Starts as NotGenuine so that a check that throws leaves the form in the rejected state
    ''' instead of an undefined one.
    ''' </summary>
    Private _licenseStatus As IsGenuineResult = IsGenuineResult.NotGenuine

    ''' <summary>
    ''' ReadOnly, but the constructor overwrites it on every path, so the True initializer is never
    ''' what the subtitle logic reads.
    ''' </summary>
    Private ReadOnly _licenseCheckPassed As Boolean = True

    ''' <summary>
    ''' Set by the constructor from the license result; the subtitle branch reads it before
    ''' _licenseCheckPassed.
    ''' </summary>
    Private ReadOnly _isGenuine As Boolean = False
    ''' <summary>
    ''' Created hidden in the constructor; stays Nothing if creating it throws, so any later use has
    ''' to allow for Nothing.
    ''' </summary>
    Private _hiddenPanel As SchedulerMainForm = Nothing
    Private _appState As MemMapImportForm = Nothing
    Private ReadOnly _updateFromXlsForm As frmAggiornaDaXLS = Nothing
    Private _alertForm As System.Windows.Forms.Form = Nothing
    ''' <summary>
    ''' Declared with upper bound 10, so it holds 11 slots, indices 0 through 10, all Nothing until
    ''' assigned.
    ''' </summary>
    Private ReadOnly _navigationItems(10) As CenteredForm

    ''' <summary>
    ''' Order matters here: pgeMain and bgwCompleanni are read further down, so BuildMainLayout
    ''' comes first, and the subtitle can only be chosen after both license flags are set.
    ''' </summary>
    Public Sub New()
        BuildMainLayout()
        ' Hands this instance to Startup before the license check and the hidden form are set up,
        ' so anything reading it through Startup sees a form that is not fully initialized yet.
        Startup.SetMainMenu(Me)

        'Aggiunge lo icona al form
        Icon = Startup.LoadAppIcon()

        'Imposta il titolo della finestra
        Text = Text & StringDecoder.GetString(1379069359) & AppVersionInfo.BuildVersionString()

        'Verifica Licenza
        Try
            ' Any exception from the check is treated exactly like a rejected result, so the menu
            ' still opens and the subtitle falls through to the not-genuine message.
            _licenseStatus = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception
            _licenseStatus = IsGenuineResult.NotGenuine
        End Try

        ' The two flags come out as: accepted and not expired gives True and False; accepted and
        ' expired gives True and True; not accepted gives False and True. Only the first case
        ' shows the expiry date with a warning.
        If GenuineChecker.IsAcceptedResult(_licenseStatus) Then
            _isGenuine = True
            If Not GenuineChecker.IsDateExpired() Then
                _licenseCheckPassed = False
            Else
                _licenseCheckPassed = True
            End If
        Else
            _isGenuine = False
            _licenseCheckPassed = True
        End If

        If _isGenuine Then
            If _licenseCheckPassed = False Then
                ' The difference is the number of days from today to the server date, since
                ' DateDiff returns Today minus DataScadenza and the minus sign flips it; a server
                ' date five days ahead gives 5.
                Dim DataScadenza As Date = GenuineChecker.GetServerDate()
                Dim DifferenzaGiorni As Long = -DateDiff(DateInterval.Day, DataScadenza, Today)

                Dim Messaggio = ""

                ' Worked values: 5 picks the first message, 20 picks the second, 45 leaves
                ' Messaggio empty; a negative difference is also below 10 and picks the first
                ' message.
                If DifferenzaGiorni < 10 Then
                    Messaggio = StringDecoder.GetString(1379069312)
                ElseIf DifferenzaGiorni < 30 Then
                    Messaggio = StringDecoder.GetString(1379069330)
                End If

                ' The format string receives three arguments: the server value, the server date
                ' and the possibly empty warning message.
                pgeMain.Subtitle = String.Format(StringDecoder.GetString(1379069417), GenuineChecker.GetServerValue(), DataScadenza, Messaggio)
            Else
                ' This branch is reached only when the license is accepted and the date check says
                ' expired, and shows the server value and date without a warning.
                pgeMain.Subtitle = String.Format(StringDecoder.GetString(1379069246), GenuineChecker.GetServerValue(), GenuineChecker.GetServerDate())
            End If
        Else
            ' Used both for a rejected result and for a check that threw, since both leave
            ' _licenseStatus as NotGenuine.
            pgeMain.Subtitle = StringDecoder.GetString(1379069271)
        End If

        ' Creation failures are reported through ErrorReporter and the constructor carries on, so
        ' the menu still opens without the hidden form.
        Try
            _hiddenPanel = New SchedulerMainForm() With {.Visible = False}
        Catch ex As Exception
            Dim mf As New ErrorReporter(StringDecoder.GetString(1379069096), ex, StringDecoder.GetString(1379069071))
            mf.ShowErrorDialog(True)
        End Try

        'Avvia la verifica compleanni
        If Not bgwCompleanni.IsBusy AndAlso SystemSettings.LoadStoredFlag() Then
            ' Started only when the worker is idle and the stored flag is True; the IsBusy guard
            ' matters because RunWorkerAsync throws InvalidOperationException if the worker is
            ' already running.
            bgwCompleanni.RunWorkerAsync()
        End If
    End Sub
End Class
