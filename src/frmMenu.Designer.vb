Imports System.ComponentModel
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports DevExpress.XtraBars.Docking2010

Partial Class frmMenu
    Inherits DevExpress.XtraEditors.XtraForm

	''' <summary>
	''' Required method for Designer support - do not modify
	''' the contents of this method with the code editor.
	''' </summary>
	Private Sub BuildMainLayout()
    Me._components = New System.ComponentModel.Container()
    Dim splashScreenManager1 As DevExpress.XtraSplashScreen.SplashScreenManager = New DevExpress.XtraSplashScreen.SplashScreenManager(Me, GetType(SplashScreen1), True, True)
    Dim TileItemElement1 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    Dim TileItemElement2, TileItemElement3, TileItemElement4, TileItemElement5, TileItemElement6, TileItemElement7, TileItemElement8, TileItemElement9, TileItemElement10, TileItemElement11 As DevExpress.XtraEditors.TileItemElement
    Dim TileItemElement12 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    Dim TileItemElement13, TileItemElement14, TileItemElement15, TileItemElement16, TileItemElement17, TileItemElement18, TileItemElement19, TileItemElement20, TileItemElement21, TileItemElement22 As DevExpress.XtraEditors.TileItemElement
    Dim TileItemElement23 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    Dim TileItemElement24, TileItemElement25, TileItemElement26, TileItemElement27, TileItemElement28, TileItemElement29, TileItemElement30, TileItemElement31, TileItemElement32, TileItemElement33 As DevExpress.XtraEditors.TileItemElement
    Dim TileItemElement34 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    Dim TileItemElement35, TileItemElement36, TileItemElement37, TileItemElement38, TileItemElement39, TileItemElement40, TileItemElement41, TileItemElement42, TileItemElement43, TileItemElement44 As DevExpress.XtraEditors.TileItemElement
    Dim TileItemElement45 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    Dim TileItemElement46, TileItemElement47, TileItemElement48, TileItemElement49, TileItemElement50, TileItemElement51, TileItemElement52, TileItemElement53, TileItemElement54, TileItemElement55 As DevExpress.XtraEditors.TileItemElement
    Dim TileItemElement56 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    Dim TileItemElement57, TileItemElement58, TileItemElement59, TileItemElement60, TileItemElement61, TileItemElement62, TileItemElement63, TileItemElement64, TileItemElement65, TileItemElement66 As DevExpress.XtraEditors.TileItemElement
    Dim TileItemElement67 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    Dim TileItemElement68, TileItemElement69, TileItemElement70, TileItemElement71, TileItemElement72, TileItemElement73, TileItemElement74, TileItemElement75, TileItemElement76 As DevExpress.XtraEditors.TileItemElement
    Dim TileItemElement77 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    Dim TileItemElement78 As DevExpress.XtraEditors.TileItemElement = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement2 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement3 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement4 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement5 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement6 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement7 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement8 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement9 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement10 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement11 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement13 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement14 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement15 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement16 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement17 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement18 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement19 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement20 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement21 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement22 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement24 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement25 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement26 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement27 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement28 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement29 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement30 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement40 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement41 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement31 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement32 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement33 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement35 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement36 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement37 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement38 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement39 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement42 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement43 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement44 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement46 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement47 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement48 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement49 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement50 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement51 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement52 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement53 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement54 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement55 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement57 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement58 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement59 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement60 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement61 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement64 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement65 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement66 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement68 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement62 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement63 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement69 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement70 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement73 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement74 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement75 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement76 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement71 = New DevExpress.XtraEditors.TileItemElement()
    TileItemElement72 = New DevExpress.XtraEditors.TileItemElement()
    Me.Session1 = New DevExpress.Xpo.Session(Me._components)
    Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me._components)
    Me.WindowsUIView1 = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me._components)
    Me.pgeMain = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components)
    Me.ucHomePage = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tlcTabelleDati = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleArticoli = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docArticoli = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleCodiciABarre = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docCodiciABarre = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleProduttori = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docProduttori = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleRepartiCassa = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docRepartiCassa = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleCodiciIVA = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docCodiciIVA = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleFornitori = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docFornitori = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleMerceologiche = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docMerceologiche = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleClienti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docClienti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleStaff = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docStaff = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleDatiAzienda = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docAzienda = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleVsCat = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docVSCategorie = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleImportaDati = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.pgeLicenza = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components)
    Me.docLicenza = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.pgeReception = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components)
    Me.docReception = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.cntImportazioneDati = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleImportaArticoli = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.tleAggiornaListini = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.pgeEmissioneDocumento = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components)
    Me.docEmissioneDocumento = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tlcOrdini = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleCreazioneOrdine = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docCreazioneOrdini = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleGestioneOrdini = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docGestioneOrdini = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleCaricoOrdine = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docCaricoOrdine = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleCaricoMerceExtraOrdine = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docCaricoMerceExtraOrdine = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.cntPuntoVendita = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleSconti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docSconti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleEmissioneDocumento = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.tleStampe = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.tleImpostazioni = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.tleGestioneDocumentiEmessi = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docGestioneDocumentiEmessi = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleStatistiche = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.cntStampe = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleStampaArticoli = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docStampaArticoli = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleModificaStampe = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.cntMagazzino = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleModificaEsistenza = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.tleStampaMagazzino = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docStampaMagazzino = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleInventario = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docInventario = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.pgeInventario = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components)
    Me.tlcStatistiche = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleRiepilogoGiornaliero = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.tleRiepilogoIVAMensile = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.tleStatistichGenerali = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.tleStatisticheAppuntamenti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.cntMarketing = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleAbbonamenti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docAbbonamenti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tlePromozioni = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docPromozioni = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleCompleanni = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docCompleanni = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleFidelity = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.cntFidelity = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components)
    Me.tleFidelityPremi = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docFidelityPremi = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleFidelityGestionePunti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.docFidelityGestionePunti = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components)
    Me.tleFidelityConfig = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components)
    Me.bgwCompleanni = New System.ComponentModel.BackgroundWorker()
    Me.alrCompleanni = New DevExpress.XtraBars.Alerter.AlertControl(Me._components)
    CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.WindowsUIView1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pgeMain, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.ucHomePage, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tlcTabelleDati, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleCodiciABarre, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docCodiciABarre, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleRepartiCassa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docRepartiCassa, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleCodiciIVA, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docCodiciIVA, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleFornitori, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docFornitori, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleClienti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docClienti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleStaff, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docStaff, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleDatiAzienda, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docAzienda, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleVsCat, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docVSCategorie, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleImportaDati, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pgeLicenza, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docLicenza, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pgeReception, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docReception, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cntImportazioneDati, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleImportaArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleAggiornaListini, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pgeEmissioneDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docEmissioneDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tlcOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleCreazioneOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docCreazioneOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleGestioneOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docGestioneOrdini, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleCaricoOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docCaricoOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleCaricoMerceExtraOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docCaricoMerceExtraOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cntPuntoVendita, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleSconti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docSconti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleEmissioneDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleStampe, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleImpostazioni, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleGestioneDocumentiEmessi, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docGestioneDocumentiEmessi, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleStatistiche, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cntStampe, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleStampaArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docStampaArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleModificaStampe, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cntMagazzino, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleModificaEsistenza, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleStampaMagazzino, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docStampaMagazzino, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleInventario, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docInventario, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pgeInventario, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tlcStatistiche, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleRiepilogoGiornaliero, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleRiepilogoIVAMensile, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleStatistichGenerali, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleStatisticheAppuntamenti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cntMarketing, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleAbbonamenti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docAbbonamenti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tlePromozioni, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docPromozioni, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleCompleanni, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docCompleanni, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleFidelity, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.cntFidelity, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleFidelityPremi, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docFidelityPremi, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleFidelityGestionePunti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.docFidelityGestionePunti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.tleFidelityConfig, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
    Me.Session1.TrackPropertiesModifications = False
    Me.DocumentManager1.ContainerControl = Me
    Me.DocumentManager1.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
    Me.DocumentManager1.View = Me.WindowsUIView1
    Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.WindowsUIView1})
    Me.WindowsUIView1.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.pgeMain, Me.tlcTabelleDati, Me.pgeLicenza, Me.pgeReception, Me.cntImportazioneDati, Me.pgeEmissioneDocumento, Me.tlcOrdini, Me.cntPuntoVendita, Me.cntStampe, Me.cntMagazzino, Me.pgeInventario, Me.tlcStatistiche, Me.cntMarketing, Me.cntFidelity})
    Me.WindowsUIView1.Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.docArticoli, Me.ucHomePage, Me.docProduttori, Me.docRepartiCassa, Me.docFornitori, Me.docMerceologiche, Me.docClienti, Me.docStaff, Me.docAzienda, Me.docLicenza, Me.docVSCategorie, Me.docReception, Me.docEmissioneDocumento, Me.docCodiciABarre, Me.docCreazioneOrdini, Me.docGestioneOrdini, Me.docCaricoOrdine, Me.docCaricoMerceExtraOrdine, Me.docStampaArticoli, Me.docInventario, Me.docStampaMagazzino, Me.docGestioneDocumentiEmessi, Me.docCodiciIVA, Me.docCompleanni, Me.docAbbonamenti, Me.docPromozioni, Me.docFidelityPremi, Me.docFidelityGestionePunti, Me.docSconti})
    CType(Me.WindowsUIView1.TileProperties, DevExpress.XtraEditors.ITileItemProperties).AllowHtmlDraw = True
    Me.WindowsUIView1.Tiles.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleArticoli, Me.tleProduttori, Me.tleRepartiCassa, Me.tleFornitori, Me.tleMerceologiche, Me.tleClienti, Me.tleStaff, Me.tleDatiAzienda, Me.tleVsCat, Me.tleImportaDati, Me.tleImportaArticoli, Me.tleAggiornaListini, Me.tleEmissioneDocumento, Me.tleCodiciABarre, Me.tleCreazioneOrdine, Me.tleGestioneOrdini, Me.tleCaricoOrdine, Me.tleCaricoMerceExtraOrdine, Me.tleStampe, Me.tleStampaArticoli, Me.tleModificaStampe, Me.tleInventario, Me.tleStampaMagazzino, Me.tleModificaEsistenza, Me.tleImpostazioni, Me.tleGestioneDocumentiEmessi, Me.tleStatistiche, Me.tleRiepilogoGiornaliero, Me.tleRiepilogoIVAMensile, Me.tleCodiciIVA, Me.tleStatistichGenerali, Me.tleStatisticheAppuntamenti, Me.tleCompleanni, Me.tleAbbonamenti, Me.tlePromozioni, Me.tleFidelity, Me.tleFidelityPremi, Me.tleFidelityGestionePunti, Me.tleFidelityConfig, Me.tleSconti})
    Me.WindowsUIView1.UseSplashScreen = DevExpress.Utils.DefaultBoolean.[False]
    Me.pgeMain.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton(StringDecoder.GetString(1379094443), CType(LocalizedResources.ResourceImage103, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
    Me.pgeMain.Caption = StringDecoder.GetString(1379069046)
    Me.pgeMain.Document = Me.ucHomePage
    Me.pgeMain.Name = StringDecoder.GetString(1379068997)
    Me.pgeMain.Properties.HeaderOffset = -20
    Me.ucHomePage.Caption = StringDecoder.GetString(1379069046)
    Me.ucHomePage.ControlName = StringDecoder.GetString(1379069011)
    Me.ucHomePage.Tag = StringDecoder.GetString(1379069011)
    Me.tlcTabelleDati.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.tlcTabelleDati.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.tlcTabelleDati.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.tlcTabelleDati.AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tlcTabelleDati.AppearanceItem.Normal.Options.UseBackColor = True
    Me.tlcTabelleDati.AppearanceItem.Normal.Options.UseBorderColor = True
    Me.tlcTabelleDati.AppearanceItem.Normal.Options.UseFont = True
    Me.tlcTabelleDati.Caption = StringDecoder.GetString(1379069022)
    Me.tlcTabelleDati.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleArticoli, Me.tleCodiciABarre, Me.tleProduttori, Me.tleRepartiCassa, Me.tleCodiciIVA, Me.tleFornitori, Me.tleMerceologiche, Me.tleClienti, Me.tleStaff, Me.tleDatiAzienda, Me.tleVsCat, Me.tleImportaDati})
    Me.tlcTabelleDati.Name = StringDecoder.GetString(1379069875)
    Me.tlcTabelleDati.Parent = Me.pgeMain
    Me.tlcTabelleDati.Properties.ItemSize = 150
    Me.tleArticoli.Document = Me.docArticoli
    TileItemElement1.Text = StringDecoder.GetString(1379069830)
    TileItemElement12.Image = CType(LocalizedResources.ResourceImage009, System.Drawing.Image)
    TileItemElement12.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement12.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement12.Text = ""
    Me.tleArticoli.Elements.Add(TileItemElement1)
    Me.tleArticoli.Elements.Add(TileItemElement12)
    Me.tleArticoli.Name = StringDecoder.GetString(1379069933)
    Me.docArticoli.Caption = StringDecoder.GetString(1379111348)
    Me.docArticoli.ControlName = StringDecoder.GetString(1379069951)
    Me.docArticoli.Tag = StringDecoder.GetString(1379069951)
    Me.tleCodiciABarre.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.tleCodiciABarre.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.tleCodiciABarre.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.tleCodiciABarre.Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tleCodiciABarre.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleCodiciABarre.Appearances.Normal.Options.UseBackColor = True
    Me.tleCodiciABarre.Appearances.Normal.Options.UseBorderColor = True
    Me.tleCodiciABarre.Appearances.Normal.Options.UseFont = True
    Me.tleCodiciABarre.Document = Me.docCodiciABarre
    TileItemElement23.Text = StringDecoder.GetString(1379069902)
    TileItemElement34.Image = CType(LocalizedResources.ResourceImage014, System.Drawing.Image)
    TileItemElement34.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement34.Text = ""
    Me.tleCodiciABarre.Elements.Add(TileItemElement23)
    Me.tleCodiciABarre.Elements.Add(TileItemElement34)
    Me.tlcTabelleDati.SetID(Me.tleCodiciABarre, 11)
    Me.tleCodiciABarre.Name = StringDecoder.GetString(1379069733)
    Me.docCodiciABarre.Caption = StringDecoder.GetString(1379069755)
    Me.docCodiciABarre.ControlName = StringDecoder.GetString(1379107062)
    Me.docCodiciABarre.Tag = StringDecoder.GetString(1379069721)
    Me.tleProduttori.Document = Me.docProduttori
    TileItemElement45.Text = StringDecoder.GetString(1379069802)
    TileItemElement56.Image = CType(LocalizedResources.ResourceImage061, System.Drawing.Image)
    TileItemElement56.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
    TileItemElement56.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement56.Text = ""
    Me.tleProduttori.Elements.Add(TileItemElement45)
    Me.tleProduttori.Elements.Add(TileItemElement56)
    Me.tlcTabelleDati.SetID(Me.tleProduttori, 1)
    Me.tleProduttori.Name = StringDecoder.GetString(1379069764)
    Me.docProduttori.Caption = StringDecoder.GetString(1379069784)
    Me.docProduttori.ControlName = StringDecoder.GetString(1379069611)
    Me.docProduttori.Tag = StringDecoder.GetString(1379069611)
    Me.tleRepartiCassa.Document = Me.docRepartiCassa
    TileItemElement67.Text = StringDecoder.GetString(1379069628)
    TileItemElement77.Image = CType(LocalizedResources.ResourceImage001, System.Drawing.Image)
    TileItemElement77.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement77.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement77.Text = ""
    Me.tleRepartiCassa.Elements.Add(TileItemElement67)
    Me.tleRepartiCassa.Elements.Add(TileItemElement77)
    Me.tlcTabelleDati.SetID(Me.tleRepartiCassa, 2)
    Me.tleRepartiCassa.Name = StringDecoder.GetString(1379069589)
    Me.docRepartiCassa.Caption = StringDecoder.GetString(1379069675)
    Me.docRepartiCassa.ControlName = StringDecoder.GetString(1379069695)
    Me.docRepartiCassa.Tag = StringDecoder.GetString(1379069695)
    Me.tleCodiciIVA.Document = Me.docCodiciIVA
    TileItemElement78.Text = StringDecoder.GetString(1379069650)
    TileItemElement2.Image = CType(LocalizedResources.ResourceImage092, System.Drawing.Image)
    TileItemElement2.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement2.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement2.Text = ""
    Me.tleCodiciIVA.Elements.Add(TileItemElement78)
    Me.tleCodiciIVA.Elements.Add(TileItemElement2)
    Me.tlcTabelleDati.SetID(Me.tleCodiciIVA, 10)
    Me.tleCodiciIVA.Name = StringDecoder.GetString(1379069477)
    Me.docCodiciIVA.Caption = StringDecoder.GetString(1379069494)
    Me.docCodiciIVA.ControlName = StringDecoder.GetString(1379069456)
    Me.docCodiciIVA.Tag = StringDecoder.GetString(1379069456)
    Me.tleFornitori.Document = Me.docFornitori
    TileItemElement3.Text = StringDecoder.GetString(1379069538)
    TileItemElement4.Image = CType(LocalizedResources.ResourceImage065, System.Drawing.Image)
    TileItemElement4.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement4.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement4.Text = ""
    Me.tleFornitori.Elements.Add(TileItemElement3)
    Me.tleFornitori.Elements.Add(TileItemElement4)
    Me.tlcTabelleDati.SetID(Me.tleFornitori, 3)
    Me.tleFornitori.Name = StringDecoder.GetString(1379069565)
    Me.docFornitori.Caption = StringDecoder.GetString(1379069518)
    Me.docFornitori.ControlName = StringDecoder.GetString(1379069534)
    Me.docFornitori.Tag = StringDecoder.GetString(1379069534)
    Me.tleMerceologiche.Document = Me.docMerceologiche
    TileItemElement5.Text = StringDecoder.GetString(1379045808)
    TileItemElement6.Image = CType(LocalizedResources.ResourceImage022, System.Drawing.Image)
    TileItemElement6.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement6.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement6.Text = ""
    Me.tleMerceologiche.Elements.Add(TileItemElement5)
    Me.tleMerceologiche.Elements.Add(TileItemElement6)
    Me.tlcTabelleDati.SetID(Me.tleMerceologiche, 4)
    Me.tleMerceologiche.Name = StringDecoder.GetString(1379045776)
    Me.docMerceologiche.Caption = StringDecoder.GetString(1379045865)
    Me.docMerceologiche.ControlName = StringDecoder.GetString(1379045885)
    Me.docMerceologiche.Tag = StringDecoder.GetString(1379045885)
    Me.tleClienti.Document = Me.docClienti
    TileItemElement7.Text = StringDecoder.GetString(1379045843)
    TileItemElement8.Image = CType(LocalizedResources.ResourceImage032, System.Drawing.Image)
    TileItemElement8.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement8.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement8.Text = ""
    Me.tleClienti.Elements.Add(TileItemElement7)
    Me.tleClienti.Elements.Add(TileItemElement8)
    Me.tlcTabelleDati.SetID(Me.tleClienti, 5)
    Me.tleClienti.Name = StringDecoder.GetString(1379045665)
    Me.docClienti.Caption = StringDecoder.GetString(1379045843)
    Me.docClienti.ControlName = StringDecoder.GetString(1379045680)
    Me.docClienti.Tag = StringDecoder.GetString(1379045680)
    Me.tleStaff.Document = Me.docStaff
    TileItemElement9.Text = StringDecoder.GetString(1379110637)
    TileItemElement10.Image = CType(LocalizedResources.ResourceImage031, System.Drawing.Image)
    TileItemElement10.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement10.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement10.Text = ""
    Me.tleStaff.Elements.Add(TileItemElement9)
    Me.tleStaff.Elements.Add(TileItemElement10)
    Me.tlcTabelleDati.SetID(Me.tleStaff, 6)
    Me.tleStaff.Name = StringDecoder.GetString(1379045632)
    Me.docStaff.Caption = StringDecoder.GetString(1379110637)
    Me.docStaff.ControlName = StringDecoder.GetString(1379045649)
    Me.docStaff.Tag = StringDecoder.GetString(1379045649)
    Me.tleDatiAzienda.Document = Me.docAzienda
    TileItemElement11.Text = StringDecoder.GetString(1379045663)
    TileItemElement13.Image = CType(LocalizedResources.ResourceImage079, System.Drawing.Image)
    TileItemElement13.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement13.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement13.Text = ""
    Me.tleDatiAzienda.Elements.Add(TileItemElement11)
    Me.tleDatiAzienda.Elements.Add(TileItemElement13)
    Me.tlcTabelleDati.SetID(Me.tleDatiAzienda, 7)
    Me.tleDatiAzienda.Name = StringDecoder.GetString(1379045744)
    Me.docAzienda.Caption = StringDecoder.GetString(1379045663)
    Me.docAzienda.ControlName = StringDecoder.GetString(1379045703)
    Me.docAzienda.Tag = StringDecoder.GetString(1379045703)
    Me.tleVsCat.Document = Me.docVSCategorie
    TileItemElement14.Text = StringDecoder.GetString(1379045723)
    TileItemElement15.Image = CType(LocalizedResources.ResourceImage003, System.Drawing.Image)
    TileItemElement15.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement15.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement15.Text = ""
    Me.tleVsCat.Elements.Add(TileItemElement14)
    Me.tleVsCat.Elements.Add(TileItemElement15)
    Me.tlcTabelleDati.SetID(Me.tleVsCat, 8)
    Me.tleVsCat.Name = StringDecoder.GetString(1379045505)
    Me.docVSCategorie.Caption = StringDecoder.GetString(1379045518)
    Me.docVSCategorie.ControlName = StringDecoder.GetString(1379045614)
    Me.docVSCategorie.Tag = StringDecoder.GetString(1379045614)
    Me.tleImportaDati.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.tleImportaDati.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.tleImportaDati.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.tleImportaDati.Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tleImportaDati.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleImportaDati.Appearances.Normal.Options.UseBackColor = True
    Me.tleImportaDati.Appearances.Normal.Options.UseBorderColor = True
    Me.tleImportaDati.Appearances.Normal.Options.UseFont = True
    TileItemElement16.Text = StringDecoder.GetString(1379045628)
    TileItemElement17.Image = CType(LocalizedResources.ResourceImage070, System.Drawing.Image)
    TileItemElement17.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement17.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement17.Text = ""
    Me.tleImportaDati.Elements.Add(TileItemElement16)
    Me.tleImportaDati.Elements.Add(TileItemElement17)
    Me.tlcTabelleDati.SetID(Me.tleImportaDati, 9)
    Me.tleImportaDati.Name = StringDecoder.GetString(1379045585)
    Me.pgeLicenza.Caption = StringDecoder.GetString(1379045412)
    Me.pgeLicenza.Document = Me.docLicenza
    Me.pgeLicenza.Name = StringDecoder.GetString(1379045426)
    Me.pgeLicenza.Parent = Me.pgeMain
    Me.docLicenza.Caption = StringDecoder.GetString(1379045412)
    Me.docLicenza.ControlName = StringDecoder.GetString(1379045381)
    Me.docLicenza.Tag = StringDecoder.GetString(1379045381)
    Me.pgeReception.Caption = StringDecoder.GetString(1379045397)
    Me.pgeReception.Document = Me.docReception
    Me.pgeReception.Name = StringDecoder.GetString(1379045477)
    Me.pgeReception.Parent = Me.pgeMain
    Me.docReception.Caption = StringDecoder.GetString(1379045397)
    Me.docReception.ControlName = StringDecoder.GetString(1379045494)
    Me.docReception.Tag = StringDecoder.GetString(1379045494)
    Me.cntImportazioneDati.Caption = StringDecoder.GetString(1379072090)
    Me.cntImportazioneDati.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleImportaArticoli, Me.tleAggiornaListini})
    Me.cntImportazioneDati.Name = StringDecoder.GetString(1379045448)
    Me.cntImportazioneDati.Parent = Me.tlcTabelleDati
    Me.tleImportaArticoli.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.tleImportaArticoli.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.tleImportaArticoli.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.tleImportaArticoli.Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tleImportaArticoli.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleImportaArticoli.Appearances.Normal.Options.UseBackColor = True
    Me.tleImportaArticoli.Appearances.Normal.Options.UseBorderColor = True
    Me.tleImportaArticoli.Appearances.Normal.Options.UseFont = True
    TileItemElement18.Text = StringDecoder.GetString(1379046306)
    TileItemElement19.Image = CType(LocalizedResources.ResourceImage070, System.Drawing.Image)
    TileItemElement19.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement19.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement19.Text = ""
    Me.tleImportaArticoli.Elements.Add(TileItemElement18)
    Me.tleImportaArticoli.Elements.Add(TileItemElement19)
    Me.tleImportaArticoli.Name = StringDecoder.GetString(1379046275)
    Me.tleAggiornaListini.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.tleAggiornaListini.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.tleAggiornaListini.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.tleAggiornaListini.Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tleAggiornaListini.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleAggiornaListini.Appearances.Normal.Options.UseBackColor = True
    Me.tleAggiornaListini.Appearances.Normal.Options.UseBorderColor = True
    Me.tleAggiornaListini.Appearances.Normal.Options.UseFont = True
    TileItemElement20.Text = StringDecoder.GetString(1379046298)
    TileItemElement21.Image = CType(LocalizedResources.ResourceImage070, System.Drawing.Image)
    TileItemElement21.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement21.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement21.Text = ""
    Me.tleAggiornaListini.Elements.Add(TileItemElement20)
    Me.tleAggiornaListini.Elements.Add(TileItemElement21)
    Me.cntImportazioneDati.SetID(Me.tleAggiornaListini, 1)
    Me.tleAggiornaListini.Name = StringDecoder.GetString(1379046388)
    Me.pgeEmissioneDocumento.Caption = StringDecoder.GetString(1379046351)
    Me.pgeEmissioneDocumento.Document = Me.docEmissioneDocumento
    Me.pgeEmissioneDocumento.Name = StringDecoder.GetString(1379046185)
    Me.pgeEmissioneDocumento.Parent = Me.pgeMain
    Me.docEmissioneDocumento.Caption = StringDecoder.GetString(1379046149)
    Me.docEmissioneDocumento.ControlName = StringDecoder.GetString(1379046175)
    Me.docEmissioneDocumento.Tag = StringDecoder.GetString(1379046175)
    Me.tlcOrdini.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.tlcOrdini.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.tlcOrdini.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.tlcOrdini.AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tlcOrdini.AppearanceItem.Normal.Options.UseBackColor = True
    Me.tlcOrdini.AppearanceItem.Normal.Options.UseBorderColor = True
    Me.tlcOrdini.Caption = StringDecoder.GetString(1379046264)
    Me.tlcOrdini.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleCreazioneOrdine, Me.tleGestioneOrdini, Me.tleCaricoOrdine, Me.tleCaricoMerceExtraOrdine})
    Me.tlcOrdini.Name = StringDecoder.GetString(1379046222)
    Me.tlcOrdini.Parent = Me.pgeMain
    Me.tleCreazioneOrdine.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.tleCreazioneOrdine.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.tleCreazioneOrdine.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.tleCreazioneOrdine.Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tleCreazioneOrdine.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleCreazioneOrdine.Appearances.Normal.Options.UseBackColor = True
    Me.tleCreazioneOrdine.Appearances.Normal.Options.UseBorderColor = True
    Me.tleCreazioneOrdine.Appearances.Normal.Options.UseFont = True
    Me.tleCreazioneOrdine.Document = Me.docCreazioneOrdini
    TileItemElement22.Text = StringDecoder.GetString(1379046238)
    TileItemElement24.Image = CType(LocalizedResources.ResourceImage086, System.Drawing.Image)
    TileItemElement24.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement24.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement24.Text = ""
    Me.tleCreazioneOrdine.Elements.Add(TileItemElement22)
    Me.tleCreazioneOrdine.Elements.Add(TileItemElement24)
    Me.tleCreazioneOrdine.Name = StringDecoder.GetString(1379046071)
    Me.docCreazioneOrdini.Caption = StringDecoder.GetString(1379046238)
    Me.docCreazioneOrdini.ControlName = StringDecoder.GetString(1379046030)
    Me.docCreazioneOrdini.Tag = StringDecoder.GetString(1379046030)
    Me.tleGestioneOrdini.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.tleGestioneOrdini.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.tleGestioneOrdini.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.tleGestioneOrdini.Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tleGestioneOrdini.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleGestioneOrdini.Appearances.Normal.Options.UseBackColor = True
    Me.tleGestioneOrdini.Appearances.Normal.Options.UseBorderColor = True
    Me.tleGestioneOrdini.Appearances.Normal.Options.UseFont = True
    Me.tleGestioneOrdini.Document = Me.docGestioneOrdini
    TileItemElement25.Text = StringDecoder.GetString(1379046264)
    TileItemElement26.Image = CType(LocalizedResources.ResourceImage089, System.Drawing.Image)
    TileItemElement26.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement26.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement26.Text = ""
    Me.tleGestioneOrdini.Elements.Add(TileItemElement25)
    Me.tleGestioneOrdini.Elements.Add(TileItemElement26)
    Me.tlcOrdini.SetID(Me.tleGestioneOrdini, 1)
    Me.tleGestioneOrdini.Name = StringDecoder.GetString(1379046047)
    Me.docGestioneOrdini.Caption = StringDecoder.GetString(1379046264)
    Me.docGestioneOrdini.ControlName = StringDecoder.GetString(1379046135)
    Me.docGestioneOrdini.Tag = StringDecoder.GetString(1379046135)
    Me.tleCaricoOrdine.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.tleCaricoOrdine.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.tleCaricoOrdine.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.tleCaricoOrdine.Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tleCaricoOrdine.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleCaricoOrdine.Appearances.Normal.Options.UseBackColor = True
    Me.tleCaricoOrdine.Appearances.Normal.Options.UseBorderColor = True
    Me.tleCaricoOrdine.Appearances.Normal.Options.UseFont = True
    Me.tleCaricoOrdine.Document = Me.docCaricoOrdine
    TileItemElement27.Text = StringDecoder.GetString(1379046092)
    TileItemElement28.Image = CType(LocalizedResources.ResourceImage088, System.Drawing.Image)
    TileItemElement28.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement28.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement28.Text = ""
    Me.tleCaricoOrdine.Elements.Add(TileItemElement27)
    Me.tleCaricoOrdine.Elements.Add(TileItemElement28)
    Me.tlcOrdini.SetID(Me.tleCaricoOrdine, 2)
    Me.tleCaricoOrdine.Name = StringDecoder.GetString(1379045920)
    Me.docCaricoOrdine.Caption = StringDecoder.GetString(1379046092)
    Me.docCaricoOrdine.ControlName = StringDecoder.GetString(1379045942)
    Me.docCaricoOrdine.Tag = StringDecoder.GetString(1379045942)
    Me.tleCaricoMerceExtraOrdine.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.tleCaricoMerceExtraOrdine.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.tleCaricoMerceExtraOrdine.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.tleCaricoMerceExtraOrdine.Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tleCaricoMerceExtraOrdine.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleCaricoMerceExtraOrdine.Appearances.Normal.Options.UseBackColor = True
    Me.tleCaricoMerceExtraOrdine.Appearances.Normal.Options.UseBorderColor = True
    Me.tleCaricoMerceExtraOrdine.Appearances.Normal.Options.UseFont = True
    Me.tleCaricoMerceExtraOrdine.Document = Me.docCaricoMerceExtraOrdine
    TileItemElement29.Text = StringDecoder.GetString(1379045901)
    TileItemElement30.Image = CType(LocalizedResources.ResourceImage087, System.Drawing.Image)
    TileItemElement30.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement30.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement30.Text = ""
    Me.tleCaricoMerceExtraOrdine.Elements.Add(TileItemElement29)
    Me.tleCaricoMerceExtraOrdine.Elements.Add(TileItemElement30)
    Me.tlcOrdini.SetID(Me.tleCaricoMerceExtraOrdine, 3)
    Me.tleCaricoMerceExtraOrdine.Name = StringDecoder.GetString(1379045998)
    Me.docCaricoMerceExtraOrdine.Caption = StringDecoder.GetString(1379045966)
    Me.docCaricoMerceExtraOrdine.ControlName = StringDecoder.GetString(1379046830)
    Me.docCaricoMerceExtraOrdine.Tag = StringDecoder.GetString(1379046830)
    Me.cntPuntoVendita.AppearanceItem.Normal.FontSizeDelta = 2
    Me.cntPuntoVendita.AppearanceItem.Normal.Options.UseFont = True
    Me.cntPuntoVendita.Caption = StringDecoder.GetString(1379046799)
    Me.cntPuntoVendita.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleEmissioneDocumento, Me.tleStampe, Me.tleImpostazioni, Me.tleGestioneDocumentiEmessi, Me.tleStatistiche, Me.tleSconti})
    Me.cntPuntoVendita.Name = StringDecoder.GetString(1379046883)
    Me.cntPuntoVendita.Parent = Me.pgeMain
    Me.tleSconti.Document = Me.docSconti
    TileItemElement40.Text = StringDecoder.GetString(1379046905)
    TileItemElement41.Image = CType(LocalizedResources.ResourceImage109, System.Drawing.Image)
    TileItemElement41.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement41.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement41.Text = ""
    Me.tleSconti.Elements.Add(TileItemElement40)
    Me.tleSconti.Elements.Add(TileItemElement41)
    Me.cntPuntoVendita.SetID(Me.tleSconti, 5)
    Me.tleSconti.Name = StringDecoder.GetString(1379046863)
    Me.docSconti.Caption = StringDecoder.GetString(1379046905)
    Me.docSconti.ControlName = StringDecoder.GetString(1379046879)
    Me.docSconti.Tag = StringDecoder.GetString(1379046879)
    Me.tleEmissioneDocumento.Document = Me.docEmissioneDocumento
    TileItemElement31.Image = CType(LocalizedResources.ResourceImage068, System.Drawing.Image)
    TileItemElement31.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement31.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement31.Text = StringDecoder.GetString(1379046700)
    Me.tleEmissioneDocumento.Elements.Add(TileItemElement31)
    Me.cntPuntoVendita.SetID(Me.tleEmissioneDocumento, 2)
    Me.tleEmissioneDocumento.Name = StringDecoder.GetString(1379046667)
    Me.tleStampe.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(68, 143, 208)
    Me.tleStampe.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(181, 217, 255)
    Me.tleStampe.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 57, 112)
    Me.tleStampe.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleStampe.Appearances.Normal.Options.UseBackColor = True
    Me.tleStampe.Appearances.Normal.Options.UseBorderColor = True
    TileItemElement32.Text = StringDecoder.GetString(1379046759)
    TileItemElement33.Image = CType(LocalizedResources.ResourceImage051, System.Drawing.Image)
    TileItemElement33.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement33.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement33.Text = ""
    Me.tleStampe.Elements.Add(TileItemElement32)
    Me.tleStampe.Elements.Add(TileItemElement33)
    Me.cntPuntoVendita.SetID(Me.tleStampe, 1)
    Me.tleStampe.Name = StringDecoder.GetString(1379046770)
    Me.tleImpostazioni.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(111, 111, 111)
    Me.tleImpostazioni.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(149, 149, 149)
    Me.tleImpostazioni.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(90, 90, 90)
    Me.tleImpostazioni.Appearances.Normal.Options.UseBackColor = True
    Me.tleImpostazioni.Appearances.Normal.Options.UseBorderColor = True
    TileItemElement35.Image = CType(LocalizedResources.ResourceImage114, System.Drawing.Image)
    TileItemElement35.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement35.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement35.Text = StringDecoder.GetString(1379046722)
    Me.tleImpostazioni.Elements.Add(TileItemElement35)
    Me.cntPuntoVendita.SetID(Me.tleImpostazioni, 1)
    Me.tleImpostazioni.Name = StringDecoder.GetString(1379046743)
    Me.tleGestioneDocumentiEmessi.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(103, 123, 127)
    Me.tleGestioneDocumentiEmessi.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(206, 246, 255)
    Me.tleGestioneDocumentiEmessi.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(78, 98, 102)
    Me.tleGestioneDocumentiEmessi.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleGestioneDocumentiEmessi.Appearances.Normal.Options.UseBackColor = True
    Me.tleGestioneDocumentiEmessi.Appearances.Normal.Options.UseBorderColor = True
    Me.tleGestioneDocumentiEmessi.Document = Me.docGestioneDocumentiEmessi
    TileItemElement36.Text = StringDecoder.GetString(1379046573)
    TileItemElement37.Image = CType(LocalizedResources.ResourceImage104, System.Drawing.Image)
    TileItemElement37.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement37.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement37.Text = ""
    Me.tleGestioneDocumentiEmessi.Elements.Add(TileItemElement36)
    Me.tleGestioneDocumentiEmessi.Elements.Add(TileItemElement37)
    Me.cntPuntoVendita.SetID(Me.tleGestioneDocumentiEmessi, 3)
    Me.tleGestioneDocumentiEmessi.Name = StringDecoder.GetString(1379046537)
    Me.docGestioneDocumentiEmessi.Caption = StringDecoder.GetString(1379046632)
    Me.docGestioneDocumentiEmessi.ControlName = StringDecoder.GetString(1379117073)
    Me.docGestioneDocumentiEmessi.Tag = StringDecoder.GetString(1379117073)
    Me.tleStatistiche.Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(68, 143, 208)
    Me.tleStatistiche.Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(181, 217, 255)
    Me.tleStatistiche.Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 57, 112)
    Me.tleStatistiche.Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tleStatistiche.Appearances.Normal.Options.UseBackColor = True
    Me.tleStatistiche.Appearances.Normal.Options.UseBorderColor = True
    TileItemElement38.Text = StringDecoder.GetString(1379046600)
    TileItemElement39.Image = CType(LocalizedResources.ResourceImage117, System.Drawing.Image)
    TileItemElement39.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement39.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement39.Text = ""
    Me.tleStatistiche.Elements.Add(TileItemElement38)
    Me.tleStatistiche.Elements.Add(TileItemElement39)
    Me.cntPuntoVendita.SetID(Me.tleStatistiche, 4)
    Me.tleStatistiche.Name = StringDecoder.GetString(1379046618)
    Me.tleStatistiche.ActivationTarget = Me.tlcStatistiche
    Me.cntStampe.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(68, 143, 208)
    Me.cntStampe.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(181, 217, 255)
    Me.cntStampe.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 57, 112)
    Me.cntStampe.AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.cntStampe.AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.cntStampe.AppearanceItem.Normal.Options.UseBackColor = True
    Me.cntStampe.AppearanceItem.Normal.Options.UseBorderColor = True
    Me.cntStampe.AppearanceItem.Normal.Options.UseFont = True
    Me.cntStampe.Caption = StringDecoder.GetString(1379046759)
    Me.cntStampe.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleStampaArticoli, Me.tleModificaStampe})
    Me.cntStampe.Name = StringDecoder.GetString(1379046449)
    Me.cntStampe.Parent = Me.cntPuntoVendita
    Me.tleStampaArticoli.Document = Me.docStampaArticoli
    TileItemElement42.Text = StringDecoder.GetString(1379111348)
    TileItemElement43.Image = CType(LocalizedResources.ResourceImage116, System.Drawing.Image)
    TileItemElement43.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement43.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement43.Text = ""
    Me.tleStampaArticoli.Elements.Add(TileItemElement42)
    Me.tleStampaArticoli.Elements.Add(TileItemElement43)
    Me.cntStampe.SetID(Me.tleStampaArticoli, 1)
    Me.tleStampaArticoli.Name = StringDecoder.GetString(1379046401)
    Me.docStampaArticoli.Caption = StringDecoder.GetString(1379046425)
    Me.docStampaArticoli.ControlName = StringDecoder.GetString(1379046511)
    Me.docStampaArticoli.Tag = StringDecoder.GetString(1379046511)
    TileItemElement44.Text = StringDecoder.GetString(1379046468)
    TileItemElement46.Image = CType(LocalizedResources.ResourceImage050, System.Drawing.Image)
    TileItemElement46.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement46.Text = ""
    Me.tleModificaStampe.Elements.Add(TileItemElement44)
    Me.tleModificaStampe.Elements.Add(TileItemElement46)
    Me.cntStampe.SetID(Me.tleModificaStampe, 1)
    Me.tleModificaStampe.Name = StringDecoder.GetString(1379046490)
    Me.cntMagazzino.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(199, 111, 0)
    Me.cntMagazzino.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(255, 157, 0)
    Me.cntMagazzino.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(185, 100, 0)
    Me.cntMagazzino.AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.cntMagazzino.AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.cntMagazzino.AppearanceItem.Normal.Options.UseBackColor = True
    Me.cntMagazzino.AppearanceItem.Normal.Options.UseBorderColor = True
    Me.cntMagazzino.AppearanceItem.Normal.Options.UseFont = True
    Me.cntMagazzino.Caption = StringDecoder.GetString(1379047346)
    Me.cntMagazzino.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleModificaEsistenza, Me.tleStampaMagazzino, Me.tleInventario})
    Me.cntMagazzino.Name = StringDecoder.GetString(1379047309)
    Me.cntMagazzino.Parent = Me.pgeMain
    TileItemElement47.Text = StringDecoder.GetString(1379047326)
    TileItemElement48.Image = CType(LocalizedResources.ResourceImage010, System.Drawing.Image)
    TileItemElement48.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement48.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement48.Text = ""
    Me.tleModificaEsistenza.Elements.Add(TileItemElement47)
    Me.tleModificaEsistenza.Elements.Add(TileItemElement48)
    Me.cntMagazzino.SetID(Me.tleModificaEsistenza, 2)
    Me.tleModificaEsistenza.Name = StringDecoder.GetString(1379047417)
    Me.tleStampaMagazzino.Document = Me.docStampaMagazzino
    TileItemElement49.Text = StringDecoder.GetString(1379047378)
    TileItemElement50.Image = CType(LocalizedResources.ResourceImage116, System.Drawing.Image)
    TileItemElement50.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement50.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement50.Text = ""
    Me.tleStampaMagazzino.Elements.Add(TileItemElement49)
    Me.tleStampaMagazzino.Elements.Add(TileItemElement50)
    Me.cntMagazzino.SetID(Me.tleStampaMagazzino, 1)
    Me.tleStampaMagazzino.Name = StringDecoder.GetString(1379047229)
    Me.docStampaMagazzino.Caption = StringDecoder.GetString(1379047188)
    Me.docStampaMagazzino.ControlName = StringDecoder.GetString(1379047277)
    Me.docStampaMagazzino.Tag = StringDecoder.GetString(1379047277)
    Me.tleInventario.Document = Me.docInventario
    TileItemElement51.Text = StringDecoder.GetString(1379047237)
    TileItemElement52.Image = CType(LocalizedResources.ResourceImage115, System.Drawing.Image)
    TileItemElement52.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement52.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement52.Text = ""
    Me.tleInventario.Elements.Add(TileItemElement51)
    Me.tleInventario.Elements.Add(TileItemElement52)
    Me.cntMagazzino.SetID(Me.tleInventario, 2)
    Me.tleInventario.Name = StringDecoder.GetString(1379047252)
    Me.docInventario.Caption = StringDecoder.GetString(1379047237)
    Me.docInventario.ControlName = StringDecoder.GetString(1379047080)
    Me.docInventario.Tag = StringDecoder.GetString(1379047080)
    Me.pgeInventario.Document = Nothing
    Me.pgeInventario.Name = StringDecoder.GetString(1379047101)
    Me.pgeInventario.Parent = Me.cntMagazzino
    Me.tlcStatistiche.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(68, 143, 208)
    Me.tlcStatistiche.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(181, 217, 255)
    Me.tlcStatistiche.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 57, 112)
    Me.tlcStatistiche.AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.tlcStatistiche.AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.tlcStatistiche.AppearanceItem.Normal.Options.UseBackColor = True
    Me.tlcStatistiche.AppearanceItem.Normal.Options.UseBorderColor = True
    Me.tlcStatistiche.AppearanceItem.Normal.Options.UseFont = True
    Me.tlcStatistiche.Caption = StringDecoder.GetString(1379046600)
    Me.tlcStatistiche.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleRiepilogoGiornaliero, Me.tleRiepilogoIVAMensile, Me.tleStatistichGenerali, Me.tleStatisticheAppuntamenti})
    Me.tlcStatistiche.Name = StringDecoder.GetString(1379047057)
    Me.tlcStatistiche.Parent = Me.cntPuntoVendita
    TileItemElement53.Text = StringDecoder.GetString(1379047140)
    TileItemElement54.Image = CType(LocalizedResources.ResourceImage117, System.Drawing.Image)
    TileItemElement54.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement54.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement54.Text = ""
    Me.tleRiepilogoGiornaliero.Elements.Add(TileItemElement53)
    Me.tleRiepilogoGiornaliero.Elements.Add(TileItemElement54)
    Me.tleRiepilogoGiornaliero.Name = StringDecoder.GetString(1379047109)
    TileItemElement55.Text = StringDecoder.GetString(1379046947)
    TileItemElement57.Image = CType(LocalizedResources.ResourceImage117, System.Drawing.Image)
    TileItemElement57.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement57.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement57.Text = ""
    Me.tleRiepilogoIVAMensile.Elements.Add(TileItemElement55)
    Me.tleRiepilogoIVAMensile.Elements.Add(TileItemElement57)
    Me.tlcStatistiche.SetID(Me.tleRiepilogoIVAMensile, 1)
    Me.tleRiepilogoIVAMensile.Name = StringDecoder.GetString(1379046972)
    TileItemElement58.Text = StringDecoder.GetString(1379046939)
    TileItemElement59.Image = CType(LocalizedResources.ResourceImage117, System.Drawing.Image)
    TileItemElement59.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement59.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement59.Text = ""
    Me.tleStatistichGenerali.Elements.Add(TileItemElement58)
    Me.tleStatistichGenerali.Elements.Add(TileItemElement59)
    Me.tlcStatistiche.SetID(Me.tleStatistichGenerali, 2)
    Me.tleStatistichGenerali.Name = StringDecoder.GetString(1379047033)
    TileItemElement60.Text = StringDecoder.GetString(1379046997)
    TileItemElement61.Image = CType(LocalizedResources.ResourceImage030, System.Drawing.Image)
    TileItemElement61.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement61.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement61.Text = ""
    Me.tleStatisticheAppuntamenti.Elements.Add(TileItemElement60)
    Me.tleStatisticheAppuntamenti.Elements.Add(TileItemElement61)
    Me.tlcStatistiche.SetID(Me.tleStatisticheAppuntamenti, 3)
    Me.tleStatisticheAppuntamenti.Name = StringDecoder.GetString(1379047858)
    Me.cntMarketing.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(29, 105, 149)
    Me.cntMarketing.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(99, 162, 210)
    Me.cntMarketing.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 68, 108)
    Me.cntMarketing.AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.cntMarketing.AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.cntMarketing.AppearanceItem.Normal.Options.UseBackColor = True
    Me.cntMarketing.AppearanceItem.Normal.Options.UseBorderColor = True
    Me.cntMarketing.AppearanceItem.Normal.Options.UseFont = True
    Me.cntMarketing.Caption = StringDecoder.GetString(1379129631)
    Me.cntMarketing.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleCompleanni, Me.tleAbbonamenti, Me.tlePromozioni, Me.tleFidelity})
    Me.cntMarketing.Name = StringDecoder.GetString(1379047829)
    Me.cntMarketing.Parent = Me.pgeMain
    Me.tleAbbonamenti.Document = Me.docAbbonamenti
    TileItemElement64.Text = StringDecoder.GetString(1379075772)
    TileItemElement65.Image = CType(LocalizedResources.ResourceImage062, System.Drawing.Image)
    TileItemElement65.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement65.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement65.Text = ""
    Me.tleAbbonamenti.Elements.Add(TileItemElement64)
    Me.tleAbbonamenti.Elements.Add(TileItemElement65)
    Me.cntMarketing.SetID(Me.tleAbbonamenti, 1)
    Me.tleAbbonamenti.Name = StringDecoder.GetString(1379047910)
    Me.docAbbonamenti.Caption = StringDecoder.GetString(1379075772)
    Me.docAbbonamenti.ControlName = StringDecoder.GetString(1379047933)
    Me.docAbbonamenti.Tag = StringDecoder.GetString(1379047933)
    Me.tlePromozioni.Document = Me.docPromozioni
    TileItemElement66.Text = StringDecoder.GetString(1379047889)
    TileItemElement68.Image = CType(LocalizedResources.ResourceImage098, System.Drawing.Image)
    TileItemElement68.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement68.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement68.Text = ""
    Me.tlePromozioni.Elements.Add(TileItemElement66)
    Me.tlePromozioni.Elements.Add(TileItemElement68)
    Me.cntMarketing.SetID(Me.tlePromozioni, 2)
    Me.tlePromozioni.Name = StringDecoder.GetString(1379047712)
    Me.docPromozioni.Caption = StringDecoder.GetString(1379047889)
    Me.docPromozioni.ControlName = StringDecoder.GetString(1379047732)
    Me.docPromozioni.Tag = StringDecoder.GetString(1379047732)
    Me.tleCompleanni.Document = Me.docCompleanni
    TileItemElement62.Text = StringDecoder.GetString(1379047689)
    TileItemElement63.Image = CType(LocalizedResources.ResourceImage106, System.Drawing.Image)
    TileItemElement63.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement63.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement63.Text = ""
    Me.tleCompleanni.Elements.Add(TileItemElement62)
    Me.tleCompleanni.Elements.Add(TileItemElement63)
    Me.tleCompleanni.Name = StringDecoder.GetString(1379047781)
    Me.docCompleanni.Caption = StringDecoder.GetString(1379047801)
    Me.docCompleanni.ControlName = StringDecoder.GetString(1379047760)
    Me.docCompleanni.Tag = StringDecoder.GetString(1379047760)
    TileItemElement69.Text = StringDecoder.GetString(1379047589)
    TileItemElement70.Image = CType(LocalizedResources.ResourceImage056, System.Drawing.Image)
    TileItemElement70.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement70.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement70.Text = ""
    Me.tleFidelity.Elements.Add(TileItemElement69)
    Me.tleFidelity.Elements.Add(TileItemElement70)
    Me.cntMarketing.SetID(Me.tleFidelity, 3)
    Me.tleFidelity.Name = StringDecoder.GetString(1379047614)
    Me.cntFidelity.AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(29, 105, 149)
    Me.cntFidelity.AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(99, 162, 210)
    Me.cntFidelity.AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 68, 108)
    Me.cntFidelity.AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.cntFidelity.AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.cntFidelity.AppearanceItem.Normal.Options.UseBackColor = True
    Me.cntFidelity.AppearanceItem.Normal.Options.UseBorderColor = True
    Me.cntFidelity.AppearanceItem.Normal.Options.UseFont = True
    Me.cntFidelity.Caption = StringDecoder.GetString(1379047568)
    Me.cntFidelity.Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.tleFidelityConfig, Me.tleFidelityPremi, Me.tleFidelityGestionePunti})
    Me.cntFidelity.Name = StringDecoder.GetString(1379047656)
    Me.cntFidelity.Parent = Me.cntMarketing
    Me.tleFidelityPremi.Document = Me.docFidelityPremi
    TileItemElement73.Text = StringDecoder.GetString(1379047674)
    TileItemElement74.Image = CType(LocalizedResources.ResourceImage106, System.Drawing.Image)
    TileItemElement74.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement74.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement74.Text = ""
    Me.tleFidelityPremi.Elements.Add(TileItemElement73)
    Me.tleFidelityPremi.Elements.Add(TileItemElement74)
    Me.cntFidelity.SetID(Me.tleFidelityPremi, 1)
    Me.tleFidelityPremi.Name = StringDecoder.GetString(1379047634)
    Me.docFidelityPremi.Caption = StringDecoder.GetString(1379047467)
    Me.docFidelityPremi.ControlName = StringDecoder.GetString(1379047486)
    Me.docFidelityPremi.Tag = StringDecoder.GetString(1379047486)
    Me.tleFidelityGestionePunti.Document = Me.docFidelityGestionePunti
    TileItemElement75.Text = StringDecoder.GetString(1379047444)
    TileItemElement76.Image = CType(LocalizedResources.ResourceImage056, System.Drawing.Image)
    TileItemElement76.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement76.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement76.Text = ""
    Me.tleFidelityGestionePunti.Elements.Add(TileItemElement75)
    Me.tleFidelityGestionePunti.Elements.Add(TileItemElement76)
    Me.cntFidelity.SetID(Me.tleFidelityGestionePunti, 2)
    Me.tleFidelityGestionePunti.Name = StringDecoder.GetString(1379047540)
    Me.docFidelityGestionePunti.Caption = StringDecoder.GetString(1379047509)
    Me.docFidelityGestionePunti.ControlName = StringDecoder.GetString(1379048368)
    Me.docFidelityGestionePunti.Tag = StringDecoder.GetString(1379048368)
    TileItemElement71.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement71.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement71.Text = StringDecoder.GetString(1379048334)
    TileItemElement72.Image = CType(LocalizedResources.ResourceImage114, System.Drawing.Image)
    TileItemElement72.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement72.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement72.Text = ""
    Me.tleFidelityConfig.Elements.Add(TileItemElement71)
    Me.tleFidelityConfig.Elements.Add(TileItemElement72)
    Me.tleFidelityConfig.Name = StringDecoder.GetString(1379048439)
    Me.ClientSize = New System.Drawing.Size(1122, 711)
    Me.KeyPreview = True
    LookAndFeel.SkinName = StringDecoder.GetString(1379139480)
    Me.Name = StringDecoder.GetString(1379048399)
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = StringDecoder.GetString(1379048413)
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.WindowsUIView1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pgeMain, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.ucHomePage, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tlcTabelleDati, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleArticoli, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docArticoli, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleCodiciABarre, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docCodiciABarre, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleProduttori, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docProduttori, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleRepartiCassa, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docRepartiCassa, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleCodiciIVA, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docCodiciIVA, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleFornitori, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docFornitori, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleClienti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docClienti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleStaff, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docStaff, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleDatiAzienda, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docAzienda, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleVsCat, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docVSCategorie, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleImportaDati, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pgeLicenza, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docLicenza, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pgeReception, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docReception, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cntImportazioneDati, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleImportaArticoli, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleAggiornaListini, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pgeEmissioneDocumento, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docEmissioneDocumento, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tlcOrdini, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleCreazioneOrdine, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docCreazioneOrdini, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleGestioneOrdini, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docGestioneOrdini, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleCaricoOrdine, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docCaricoOrdine, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleCaricoMerceExtraOrdine, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docCaricoMerceExtraOrdine, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cntPuntoVendita, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleSconti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docSconti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleEmissioneDocumento, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleStampe, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleImpostazioni, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleGestioneDocumentiEmessi, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docGestioneDocumentiEmessi, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleStatistiche, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cntStampe, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleStampaArticoli, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docStampaArticoli, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleModificaStampe, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cntMagazzino, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleModificaEsistenza, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleStampaMagazzino, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docStampaMagazzino, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleInventario, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docInventario, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pgeInventario, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tlcStatistiche, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleRiepilogoGiornaliero, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleRiepilogoIVAMensile, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleStatistichGenerali, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleStatisticheAppuntamenti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cntMarketing, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleAbbonamenti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docAbbonamenti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tlePromozioni, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docPromozioni, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleCompleanni, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docCompleanni, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleFidelity, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.cntFidelity, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleFidelityPremi, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docFidelityPremi, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleFidelityGestionePunti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.docFidelityGestionePunti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.tleFidelityConfig, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
