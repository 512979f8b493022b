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
    Me.SetSession(New DevExpress.Xpo.Session(Me._components))
    Me.SetDocumentManager(New DevExpress.XtraBars.Docking2010.DocumentManager(Me._components))
    Me.SetWindowsUIView(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me._components))
    Me.SetPage1(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components))
    Me.SetDocument2(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTileContainer1(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetTile1(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument1(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile14(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument14(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile2(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument3(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile3(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument4(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetStockTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetSettingsDocument(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile4(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument5(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile5(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument6(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile6(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument7(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile7(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument8(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile8(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument9(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile9(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument11(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile10(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetPage2(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components))
    Me.SetDocument10(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetPage3(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components))
    Me.SetDocument12(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTileContainer2(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetTile11(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetTile12(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetPage4(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components))
    Me.SetDocument13(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTileContainer3(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetTile15(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument15(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile16(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument16(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile17(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument17(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile18(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument18(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTileContainer4(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetTaxTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetArticlesDocument(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile13(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetTile19(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetPrimaryTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetSecondaryTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetMainDocument(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetReportsTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetTileContainer5(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetTile20(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument19(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile21(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetTileContainer6(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetTile22(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetTile23(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument20(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetTile24(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetDocument21(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetPage5(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Page(Me._components))
    Me.SetMainTileContainer(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetInvoicesTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetCustomersTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetArchiveTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetHelpTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetSecondaryTileContainer(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetExportTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetReceiptDocument(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetPrintTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetPrintDocument(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetShortcutTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetCalendarDocument(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetSubscriptionsTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetTertiaryTileContainer(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me._components))
    Me.SetProductsTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetContactsDocument(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetBackupTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetLogDocument(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Document(Me._components))
    Me.SetUsersTile(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.Tile(Me._components))
    Me.SetLoadWorker(New System.ComponentModel.BackgroundWorker())
    Me.SetAlertNotifier(New DevExpress.XtraBars.Alerter.AlertControl(Me._components))
    CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocumentManager(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetWindowsUIView(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetPage1(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument2(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTileContainer1(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile1(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument1(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile14(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument14(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile2(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument3(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile3(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument4(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetStockTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetSettingsDocument(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile4(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument5(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile5(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument6(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile6(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument7(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile7(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument8(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile8(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument9(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile9(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument11(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile10(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetPage2(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument10(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetPage3(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument12(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTileContainer2(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile11(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile12(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetPage4(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument13(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTileContainer3(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile15(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument15(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile16(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument16(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile17(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument17(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile18(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument18(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTileContainer4(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTaxTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetArticlesDocument(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile13(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile19(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile25(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetSecondaryTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetMainDocument(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetReportsTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTileContainer5(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile20(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument19(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile21(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTileContainer6(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile22(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile23(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument20(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTile24(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetDocument21(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetPage5(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetMainTileContainer(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetInvoicesTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetCustomersTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetArchiveTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetHelpTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetSecondaryTileContainer(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetExportTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetReceiptDocument(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetPrintTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetPrintDocument(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetShortcutTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetCalendarDocument(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetSubscriptionsTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetTertiaryTileContainer(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetProductsTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetContactsDocument(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetBackupTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetLogDocument(), System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.GetUsersTile(), System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    Me.GetSession().IsObjectModifiedOnNonPersistentPropertyChange = Nothing
    Me.GetSession().TrackPropertiesModifications = False
    Me.GetDocumentManager().ContainerControl = Me
    Me.GetDocumentManager().ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
    Me.GetDocumentManager().View = Me.GetWindowsUIView()
    Me.GetDocumentManager().ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.GetWindowsUIView()})
    Me.GetWindowsUIView().ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.GetPage1(), Me.GetTileContainer1(), Me.GetPage2(), Me.GetPage3(), Me.GetTileContainer2(), Me.GetPage4(), Me.GetTileContainer3(), Me.GetTileContainer4(), Me.GetTileContainer5(), Me.GetTileContainer6(), Me.GetPage5(), Me.GetMainTileContainer(), Me.GetSecondaryTileContainer(), Me.GetTertiaryTileContainer()})
    Me.GetWindowsUIView().Documents.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseDocument() {Me.GetDocument1(), Me.GetDocument2(), Me.GetDocument3(), Me.GetDocument4(), Me.GetDocument5(), Me.GetDocument6(), Me.GetDocument7(), Me.GetDocument8(), Me.GetDocument9(), Me.GetDocument10(), Me.GetDocument11(), Me.GetDocument12(), Me.GetDocument13(), Me.GetDocument14(), Me.GetDocument15(), Me.GetDocument16(), Me.GetDocument17(), Me.GetDocument18(), Me.GetDocument19(), Me.GetDocument21(), Me.GetDocument20(), Me.GetMainDocument(), Me.GetSettingsDocument(), Me.GetCalendarDocument(), Me.GetReceiptDocument(), Me.GetPrintDocument(), Me.GetContactsDocument(), Me.GetLogDocument(), Me.GetArticlesDocument()})
    CType(Me.GetWindowsUIView().TileProperties, DevExpress.XtraEditors.ITileItemProperties).AllowHtmlDraw = True
    Me.GetWindowsUIView().Tiles.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetTile1(), Me.GetTile2(), Me.GetTile3(), Me.GetTile4(), Me.GetTile5(), Me.GetTile6(), Me.GetTile7(), Me.GetTile8(), Me.GetTile9(), Me.GetTile10(), Me.GetTile11(), Me.GetTile12(), Me.GetTile13(), Me.GetTile14(), Me.GetTile15(), Me.GetTile16(), Me.GetTile17(), Me.GetTile18(), Me.GetTile19(), Me.GetTile20(), Me.GetTile21(), Me.GetTile24(), Me.GetTile23(), Me.GetTile22(), Me.GetTile25(), Me.GetSecondaryTile(), Me.GetReportsTile(), Me.GetInvoicesTile(), Me.GetCustomersTile(), Me.GetStockTile(), Me.GetArchiveTile(), Me.GetHelpTile(), Me.GetShortcutTile(), Me.GetExportTile(), Me.GetPrintTile(), Me.GetSubscriptionsTile(), Me.GetProductsTile(), Me.GetBackupTile(), Me.GetUsersTile(), Me.GetTaxTile()})
    Me.GetWindowsUIView().UseSplashScreen = DevExpress.Utils.DefaultBoolean.[False]
    Me.GetPage1().Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.XtraBars.Docking2010.WindowsUIButton(StringDecoder.GetString(1379094443), CType(LocalizedResources.ResourceImage103, System.Drawing.Image), -1, DevExpress.XtraBars.Docking2010.ButtonStyle.PushButton, -1)})
    Me.GetPage1().Caption = StringDecoder.GetString(1379069046)
    Me.GetPage1().Document = Me.GetDocument2()
    Me.GetPage1().Name = StringDecoder.GetString(1379068997)
    Me.GetPage1().Properties.HeaderOffset = -20
    Me.GetDocument2().Caption = StringDecoder.GetString(1379069046)
    Me.GetDocument2().ControlName = StringDecoder.GetString(1379069011)
    Me.GetDocument2().Tag = StringDecoder.GetString(1379069011)
    Me.GetTileContainer1().AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.GetTileContainer1().AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.GetTileContainer1().AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.GetTileContainer1().AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTileContainer1().AppearanceItem.Normal.Options.UseBackColor = True
    Me.GetTileContainer1().AppearanceItem.Normal.Options.UseBorderColor = True
    Me.GetTileContainer1().AppearanceItem.Normal.Options.UseFont = True
    Me.GetTileContainer1().Caption = StringDecoder.GetString(1379069022)
    Me.GetTileContainer1().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetTile1(), Me.GetTile14(), Me.GetTile2(), Me.GetTile3(), Me.GetStockTile(), Me.GetTile4(), Me.GetTile5(), Me.GetTile6(), Me.GetTile7(), Me.GetTile8(), Me.GetTile9(), Me.GetTile10()})
    Me.GetTileContainer1().Name = StringDecoder.GetString(1379069875)
    Me.GetTileContainer1().Parent = Me.GetPage1()
    Me.GetTileContainer1().Properties.ItemSize = 150
    Me.GetTile1().Document = Me.GetDocument1()
    TileItemElement1.Text = StringDecoder.GetString(1379069830)
    TileItemElement12.Image = CType(LocalizedResources.ResourceImage009, System.Drawing.Image)
    TileItemElement12.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement12.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement12.Text = ""
    Me.GetTile1().Elements.Add(TileItemElement1)
    Me.GetTile1().Elements.Add(TileItemElement12)
    Me.GetTile1().Name = StringDecoder.GetString(1379069933)
    Me.GetDocument1().Caption = StringDecoder.GetString(1379111348)
    Me.GetDocument1().ControlName = StringDecoder.GetString(1379069951)
    Me.GetDocument1().Tag = StringDecoder.GetString(1379069951)
    Me.GetTile14().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.GetTile14().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.GetTile14().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.GetTile14().Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTile14().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile14().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile14().Appearances.Normal.Options.UseBorderColor = True
    Me.GetTile14().Appearances.Normal.Options.UseFont = True
    Me.GetTile14().Document = Me.GetDocument14()
    TileItemElement23.Text = StringDecoder.GetString(1379069902)
    TileItemElement34.Image = CType(LocalizedResources.ResourceImage014, System.Drawing.Image)
    TileItemElement34.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement34.Text = ""
    Me.GetTile14().Elements.Add(TileItemElement23)
    Me.GetTile14().Elements.Add(TileItemElement34)
    Me.GetTileContainer1().SetID(Me.GetTile14(), 11)
    Me.GetTile14().Name = StringDecoder.GetString(1379069733)
    Me.GetDocument14().Caption = StringDecoder.GetString(1379069755)
    Me.GetDocument14().ControlName = StringDecoder.GetString(1379107062)
    Me.GetDocument14().Tag = StringDecoder.GetString(1379069721)
    Me.GetTile2().Document = Me.GetDocument3()
    TileItemElement45.Text = StringDecoder.GetString(1379069802)
    TileItemElement56.Image = CType(LocalizedResources.ResourceImage061, System.Drawing.Image)
    TileItemElement56.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.TopRight
    TileItemElement56.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement56.Text = ""
    Me.GetTile2().Elements.Add(TileItemElement45)
    Me.GetTile2().Elements.Add(TileItemElement56)
    Me.GetTileContainer1().SetID(Me.GetTile2(), 1)
    Me.GetTile2().Name = StringDecoder.GetString(1379069764)
    Me.GetDocument3().Caption = StringDecoder.GetString(1379069784)
    Me.GetDocument3().ControlName = StringDecoder.GetString(1379069611)
    Me.GetDocument3().Tag = StringDecoder.GetString(1379069611)
    Me.GetTile3().Document = Me.GetDocument4()
    TileItemElement67.Text = StringDecoder.GetString(1379069628)
    TileItemElement77.Image = CType(LocalizedResources.ResourceImage001, System.Drawing.Image)
    TileItemElement77.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement77.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement77.Text = ""
    Me.GetTile3().Elements.Add(TileItemElement67)
    Me.GetTile3().Elements.Add(TileItemElement77)
    Me.GetTileContainer1().SetID(Me.GetTile3(), 2)
    Me.GetTile3().Name = StringDecoder.GetString(1379069589)
    Me.GetDocument4().Caption = StringDecoder.GetString(1379069675)
    Me.GetDocument4().ControlName = StringDecoder.GetString(1379069695)
    Me.GetDocument4().Tag = StringDecoder.GetString(1379069695)
    Me.GetStockTile().Document = Me.GetSettingsDocument()
    TileItemElement78.Text = StringDecoder.GetString(1379069650)
    TileItemElement2.Image = CType(LocalizedResources.ResourceImage092, System.Drawing.Image)
    TileItemElement2.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement2.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement2.Text = ""
    Me.GetStockTile().Elements.Add(TileItemElement78)
    Me.GetStockTile().Elements.Add(TileItemElement2)
    Me.GetTileContainer1().SetID(Me.GetStockTile(), 10)
    Me.GetStockTile().Name = StringDecoder.GetString(1379069477)
    Me.GetSettingsDocument().Caption = StringDecoder.GetString(1379069494)
    Me.GetSettingsDocument().ControlName = StringDecoder.GetString(1379069456)
    Me.GetSettingsDocument().Tag = StringDecoder.GetString(1379069456)
    Me.GetTile4().Document = Me.GetDocument5()
    TileItemElement3.Text = StringDecoder.GetString(1379069538)
    TileItemElement4.Image = CType(LocalizedResources.ResourceImage065, System.Drawing.Image)
    TileItemElement4.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement4.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement4.Text = ""
    Me.GetTile4().Elements.Add(TileItemElement3)
    Me.GetTile4().Elements.Add(TileItemElement4)
    Me.GetTileContainer1().SetID(Me.GetTile4(), 3)
    Me.GetTile4().Name = StringDecoder.GetString(1379069565)
    Me.GetDocument5().Caption = StringDecoder.GetString(1379069518)
    Me.GetDocument5().ControlName = StringDecoder.GetString(1379069534)
    Me.GetDocument5().Tag = StringDecoder.GetString(1379069534)
    Me.GetTile5().Document = Me.GetDocument6()
    TileItemElement5.Text = StringDecoder.GetString(1379045808)
    TileItemElement6.Image = CType(LocalizedResources.ResourceImage022, System.Drawing.Image)
    TileItemElement6.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement6.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement6.Text = ""
    Me.GetTile5().Elements.Add(TileItemElement5)
    Me.GetTile5().Elements.Add(TileItemElement6)
    Me.GetTileContainer1().SetID(Me.GetTile5(), 4)
    Me.GetTile5().Name = StringDecoder.GetString(1379045776)
    Me.GetDocument6().Caption = StringDecoder.GetString(1379045865)
    Me.GetDocument6().ControlName = StringDecoder.GetString(1379045885)
    Me.GetDocument6().Tag = StringDecoder.GetString(1379045885)
    Me.GetTile6().Document = Me.GetDocument7()
    TileItemElement7.Text = StringDecoder.GetString(1379045843)
    TileItemElement8.Image = CType(LocalizedResources.ResourceImage032, System.Drawing.Image)
    TileItemElement8.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement8.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement8.Text = ""
    Me.GetTile6().Elements.Add(TileItemElement7)
    Me.GetTile6().Elements.Add(TileItemElement8)
    Me.GetTileContainer1().SetID(Me.GetTile6(), 5)
    Me.GetTile6().Name = StringDecoder.GetString(1379045665)
    Me.GetDocument7().Caption = StringDecoder.GetString(1379045843)
    Me.GetDocument7().ControlName = StringDecoder.GetString(1379045680)
    Me.GetDocument7().Tag = StringDecoder.GetString(1379045680)
    Me.GetTile7().Document = Me.GetDocument8()
    TileItemElement9.Text = StringDecoder.GetString(1379110637)
    TileItemElement10.Image = CType(LocalizedResources.ResourceImage031, System.Drawing.Image)
    TileItemElement10.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement10.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement10.Text = ""
    Me.GetTile7().Elements.Add(TileItemElement9)
    Me.GetTile7().Elements.Add(TileItemElement10)
    Me.GetTileContainer1().SetID(Me.GetTile7(), 6)
    Me.GetTile7().Name = StringDecoder.GetString(1379045632)
    Me.GetDocument8().Caption = StringDecoder.GetString(1379110637)
    Me.GetDocument8().ControlName = StringDecoder.GetString(1379045649)
    Me.GetDocument8().Tag = StringDecoder.GetString(1379045649)
    Me.GetTile8().Document = Me.GetDocument9()
    TileItemElement11.Text = StringDecoder.GetString(1379045663)
    TileItemElement13.Image = CType(LocalizedResources.ResourceImage079, System.Drawing.Image)
    TileItemElement13.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement13.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement13.Text = ""
    Me.GetTile8().Elements.Add(TileItemElement11)
    Me.GetTile8().Elements.Add(TileItemElement13)
    Me.GetTileContainer1().SetID(Me.GetTile8(), 7)
    Me.GetTile8().Name = StringDecoder.GetString(1379045744)
    Me.GetDocument9().Caption = StringDecoder.GetString(1379045663)
    Me.GetDocument9().ControlName = StringDecoder.GetString(1379045703)
    Me.GetDocument9().Tag = StringDecoder.GetString(1379045703)
    Me.GetTile9().Document = Me.GetDocument11()
    TileItemElement14.Text = StringDecoder.GetString(1379045723)
    TileItemElement15.Image = CType(LocalizedResources.ResourceImage003, System.Drawing.Image)
    TileItemElement15.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement15.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement15.Text = ""
    Me.GetTile9().Elements.Add(TileItemElement14)
    Me.GetTile9().Elements.Add(TileItemElement15)
    Me.GetTileContainer1().SetID(Me.GetTile9(), 8)
    Me.GetTile9().Name = StringDecoder.GetString(1379045505)
    Me.GetDocument11().Caption = StringDecoder.GetString(1379045518)
    Me.GetDocument11().ControlName = StringDecoder.GetString(1379045614)
    Me.GetDocument11().Tag = StringDecoder.GetString(1379045614)
    Me.GetTile10().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.GetTile10().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.GetTile10().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.GetTile10().Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTile10().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile10().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile10().Appearances.Normal.Options.UseBorderColor = True
    Me.GetTile10().Appearances.Normal.Options.UseFont = True
    TileItemElement16.Text = StringDecoder.GetString(1379045628)
    TileItemElement17.Image = CType(LocalizedResources.ResourceImage070, System.Drawing.Image)
    TileItemElement17.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement17.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement17.Text = ""
    Me.GetTile10().Elements.Add(TileItemElement16)
    Me.GetTile10().Elements.Add(TileItemElement17)
    Me.GetTileContainer1().SetID(Me.GetTile10(), 9)
    Me.GetTile10().Name = StringDecoder.GetString(1379045585)
    Me.GetPage2().Caption = StringDecoder.GetString(1379045412)
    Me.GetPage2().Document = Me.GetDocument10()
    Me.GetPage2().Name = StringDecoder.GetString(1379045426)
    Me.GetPage2().Parent = Me.GetPage1()
    Me.GetDocument10().Caption = StringDecoder.GetString(1379045412)
    Me.GetDocument10().ControlName = StringDecoder.GetString(1379045381)
    Me.GetDocument10().Tag = StringDecoder.GetString(1379045381)
    Me.GetPage3().Caption = StringDecoder.GetString(1379045397)
    Me.GetPage3().Document = Me.GetDocument12()
    Me.GetPage3().Name = StringDecoder.GetString(1379045477)
    Me.GetPage3().Parent = Me.GetPage1()
    Me.GetDocument12().Caption = StringDecoder.GetString(1379045397)
    Me.GetDocument12().ControlName = StringDecoder.GetString(1379045494)
    Me.GetDocument12().Tag = StringDecoder.GetString(1379045494)
    Me.GetTileContainer2().Caption = StringDecoder.GetString(1379072090)
    Me.GetTileContainer2().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetTile11(), Me.GetTile12()})
    Me.GetTileContainer2().Name = StringDecoder.GetString(1379045448)
    Me.GetTileContainer2().Parent = Me.GetTileContainer1()
    Me.GetTile11().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.GetTile11().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.GetTile11().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.GetTile11().Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTile11().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile11().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile11().Appearances.Normal.Options.UseBorderColor = True
    Me.GetTile11().Appearances.Normal.Options.UseFont = True
    TileItemElement18.Text = StringDecoder.GetString(1379046306)
    TileItemElement19.Image = CType(LocalizedResources.ResourceImage070, System.Drawing.Image)
    TileItemElement19.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement19.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement19.Text = ""
    Me.GetTile11().Elements.Add(TileItemElement18)
    Me.GetTile11().Elements.Add(TileItemElement19)
    Me.GetTile11().Name = StringDecoder.GetString(1379046275)
    Me.GetTile12().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(57, 118, 220)
    Me.GetTile12().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(113, 163, 255)
    Me.GetTile12().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 58, 148)
    Me.GetTile12().Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTile12().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile12().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile12().Appearances.Normal.Options.UseBorderColor = True
    Me.GetTile12().Appearances.Normal.Options.UseFont = True
    TileItemElement20.Text = StringDecoder.GetString(1379046298)
    TileItemElement21.Image = CType(LocalizedResources.ResourceImage070, System.Drawing.Image)
    TileItemElement21.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement21.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement21.Text = ""
    Me.GetTile12().Elements.Add(TileItemElement20)
    Me.GetTile12().Elements.Add(TileItemElement21)
    Me.GetTileContainer2().SetID(Me.GetTile12(), 1)
    Me.GetTile12().Name = StringDecoder.GetString(1379046388)
    Me.GetPage4().Caption = StringDecoder.GetString(1379046351)
    Me.GetPage4().Document = Me.GetDocument13()
    Me.GetPage4().Name = StringDecoder.GetString(1379046185)
    Me.GetPage4().Parent = Me.GetPage1()
    Me.GetDocument13().Caption = StringDecoder.GetString(1379046149)
    Me.GetDocument13().ControlName = StringDecoder.GetString(1379046175)
    Me.GetDocument13().Tag = StringDecoder.GetString(1379046175)
    Me.GetTileContainer3().AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.GetTileContainer3().AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.GetTileContainer3().AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.GetTileContainer3().AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTileContainer3().AppearanceItem.Normal.Options.UseBackColor = True
    Me.GetTileContainer3().AppearanceItem.Normal.Options.UseBorderColor = True
    Me.GetTileContainer3().Caption = StringDecoder.GetString(1379046264)
    Me.GetTileContainer3().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetTile15(), Me.GetTile16(), Me.GetTile17(), Me.GetTile18()})
    Me.GetTileContainer3().Name = StringDecoder.GetString(1379046222)
    Me.GetTileContainer3().Parent = Me.GetPage1()
    Me.GetTile15().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.GetTile15().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.GetTile15().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.GetTile15().Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTile15().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile15().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile15().Appearances.Normal.Options.UseBorderColor = True
    Me.GetTile15().Appearances.Normal.Options.UseFont = True
    Me.GetTile15().Document = Me.GetDocument15()
    TileItemElement22.Text = StringDecoder.GetString(1379046238)
    TileItemElement24.Image = CType(LocalizedResources.ResourceImage086, System.Drawing.Image)
    TileItemElement24.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement24.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement24.Text = ""
    Me.GetTile15().Elements.Add(TileItemElement22)
    Me.GetTile15().Elements.Add(TileItemElement24)
    Me.GetTile15().Name = StringDecoder.GetString(1379046071)
    Me.GetDocument15().Caption = StringDecoder.GetString(1379046238)
    Me.GetDocument15().ControlName = StringDecoder.GetString(1379046030)
    Me.GetDocument15().Tag = StringDecoder.GetString(1379046030)
    Me.GetTile16().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.GetTile16().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.GetTile16().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.GetTile16().Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTile16().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile16().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile16().Appearances.Normal.Options.UseBorderColor = True
    Me.GetTile16().Appearances.Normal.Options.UseFont = True
    Me.GetTile16().Document = Me.GetDocument16()
    TileItemElement25.Text = StringDecoder.GetString(1379046264)
    TileItemElement26.Image = CType(LocalizedResources.ResourceImage089, System.Drawing.Image)
    TileItemElement26.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement26.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement26.Text = ""
    Me.GetTile16().Elements.Add(TileItemElement25)
    Me.GetTile16().Elements.Add(TileItemElement26)
    Me.GetTileContainer3().SetID(Me.GetTile16(), 1)
    Me.GetTile16().Name = StringDecoder.GetString(1379046047)
    Me.GetDocument16().Caption = StringDecoder.GetString(1379046264)
    Me.GetDocument16().ControlName = StringDecoder.GetString(1379046135)
    Me.GetDocument16().Tag = StringDecoder.GetString(1379046135)
    Me.GetTile17().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.GetTile17().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.GetTile17().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.GetTile17().Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTile17().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile17().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile17().Appearances.Normal.Options.UseBorderColor = True
    Me.GetTile17().Appearances.Normal.Options.UseFont = True
    Me.GetTile17().Document = Me.GetDocument17()
    TileItemElement27.Text = StringDecoder.GetString(1379046092)
    TileItemElement28.Image = CType(LocalizedResources.ResourceImage088, System.Drawing.Image)
    TileItemElement28.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement28.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement28.Text = ""
    Me.GetTile17().Elements.Add(TileItemElement27)
    Me.GetTile17().Elements.Add(TileItemElement28)
    Me.GetTileContainer3().SetID(Me.GetTile17(), 2)
    Me.GetTile17().Name = StringDecoder.GetString(1379045920)
    Me.GetDocument17().Caption = StringDecoder.GetString(1379046092)
    Me.GetDocument17().ControlName = StringDecoder.GetString(1379045942)
    Me.GetDocument17().Tag = StringDecoder.GetString(1379045942)
    Me.GetTile18().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(83, 183, 198)
    Me.GetTile18().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(126, 223, 238)
    Me.GetTile18().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(50, 155, 170)
    Me.GetTile18().Appearances.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTile18().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile18().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile18().Appearances.Normal.Options.UseBorderColor = True
    Me.GetTile18().Appearances.Normal.Options.UseFont = True
    Me.GetTile18().Document = Me.GetDocument18()
    TileItemElement29.Text = StringDecoder.GetString(1379045901)
    TileItemElement30.Image = CType(LocalizedResources.ResourceImage087, System.Drawing.Image)
    TileItemElement30.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.BottomRight
    TileItemElement30.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement30.Text = ""
    Me.GetTile18().Elements.Add(TileItemElement29)
    Me.GetTile18().Elements.Add(TileItemElement30)
    Me.GetTileContainer3().SetID(Me.GetTile18(), 3)
    Me.GetTile18().Name = StringDecoder.GetString(1379045998)
    Me.GetDocument18().Caption = StringDecoder.GetString(1379045966)
    Me.GetDocument18().ControlName = StringDecoder.GetString(1379046830)
    Me.GetDocument18().Tag = StringDecoder.GetString(1379046830)
    Me.GetTileContainer4().AppearanceItem.Normal.FontSizeDelta = 2
    Me.GetTileContainer4().AppearanceItem.Normal.Options.UseFont = True
    Me.GetTileContainer4().Caption = StringDecoder.GetString(1379046799)
    Me.GetTileContainer4().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetTile13(), Me.GetTile19(), Me.GetTile25(), Me.GetSecondaryTile(), Me.GetReportsTile(), Me.GetTaxTile()})
    Me.GetTileContainer4().Name = StringDecoder.GetString(1379046883)
    Me.GetTileContainer4().Parent = Me.GetPage1()
    Me.GetTaxTile().Document = Me.GetArticlesDocument()
    TileItemElement40.Text = StringDecoder.GetString(1379046905)
    TileItemElement41.Image = CType(LocalizedResources.ResourceImage109, System.Drawing.Image)
    TileItemElement41.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement41.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement41.Text = ""
    Me.GetTaxTile().Elements.Add(TileItemElement40)
    Me.GetTaxTile().Elements.Add(TileItemElement41)
    Me.GetTileContainer4().SetID(Me.GetTaxTile(), 5)
    Me.GetTaxTile().Name = StringDecoder.GetString(1379046863)
    Me.GetArticlesDocument().Caption = StringDecoder.GetString(1379046905)
    Me.GetArticlesDocument().ControlName = StringDecoder.GetString(1379046879)
    Me.GetArticlesDocument().Tag = StringDecoder.GetString(1379046879)
    Me.GetTile13().Document = Me.GetDocument13()
    TileItemElement31.Image = CType(LocalizedResources.ResourceImage068, System.Drawing.Image)
    TileItemElement31.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement31.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement31.Text = StringDecoder.GetString(1379046700)
    Me.GetTile13().Elements.Add(TileItemElement31)
    Me.GetTileContainer4().SetID(Me.GetTile13(), 2)
    Me.GetTile13().Name = StringDecoder.GetString(1379046667)
    Me.GetTile19().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(68, 143, 208)
    Me.GetTile19().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(181, 217, 255)
    Me.GetTile19().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 57, 112)
    Me.GetTile19().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTile19().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile19().Appearances.Normal.Options.UseBorderColor = True
    TileItemElement32.Text = StringDecoder.GetString(1379046759)
    TileItemElement33.Image = CType(LocalizedResources.ResourceImage051, System.Drawing.Image)
    TileItemElement33.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement33.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement33.Text = ""
    Me.GetTile19().Elements.Add(TileItemElement32)
    Me.GetTile19().Elements.Add(TileItemElement33)
    Me.GetTileContainer4().SetID(Me.GetTile19(), 1)
    Me.GetTile19().Name = StringDecoder.GetString(1379046770)
    Me.GetTile25().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(111, 111, 111)
    Me.GetTile25().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(149, 149, 149)
    Me.GetTile25().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(90, 90, 90)
    Me.GetTile25().Appearances.Normal.Options.UseBackColor = True
    Me.GetTile25().Appearances.Normal.Options.UseBorderColor = True
    TileItemElement35.Image = CType(LocalizedResources.ResourceImage114, System.Drawing.Image)
    TileItemElement35.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement35.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement35.Text = StringDecoder.GetString(1379046722)
    Me.GetTile25().Elements.Add(TileItemElement35)
    Me.GetTileContainer4().SetID(Me.GetTile25(), 1)
    Me.GetTile25().Name = StringDecoder.GetString(1379046743)
    Me.GetSecondaryTile().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(103, 123, 127)
    Me.GetSecondaryTile().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(206, 246, 255)
    Me.GetSecondaryTile().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(78, 98, 102)
    Me.GetSecondaryTile().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetSecondaryTile().Appearances.Normal.Options.UseBackColor = True
    Me.GetSecondaryTile().Appearances.Normal.Options.UseBorderColor = True
    Me.GetSecondaryTile().Document = Me.GetMainDocument()
    TileItemElement36.Text = StringDecoder.GetString(1379046573)
    TileItemElement37.Image = CType(LocalizedResources.ResourceImage104, System.Drawing.Image)
    TileItemElement37.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement37.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement37.Text = ""
    Me.GetSecondaryTile().Elements.Add(TileItemElement36)
    Me.GetSecondaryTile().Elements.Add(TileItemElement37)
    Me.GetTileContainer4().SetID(Me.GetSecondaryTile(), 3)
    Me.GetSecondaryTile().Name = StringDecoder.GetString(1379046537)
    Me.GetMainDocument().Caption = StringDecoder.GetString(1379046632)
    Me.GetMainDocument().ControlName = StringDecoder.GetString(1379117073)
    Me.GetMainDocument().Tag = StringDecoder.GetString(1379117073)
    Me.GetReportsTile().Appearances.Normal.BackColor = System.Drawing.Color.FromArgb(68, 143, 208)
    Me.GetReportsTile().Appearances.Normal.BackColor2 = System.Drawing.Color.FromArgb(181, 217, 255)
    Me.GetReportsTile().Appearances.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 57, 112)
    Me.GetReportsTile().Appearances.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetReportsTile().Appearances.Normal.Options.UseBackColor = True
    Me.GetReportsTile().Appearances.Normal.Options.UseBorderColor = True
    TileItemElement38.Text = StringDecoder.GetString(1379046600)
    TileItemElement39.Image = CType(LocalizedResources.ResourceImage117, System.Drawing.Image)
    TileItemElement39.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement39.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement39.Text = ""
    Me.GetReportsTile().Elements.Add(TileItemElement38)
    Me.GetReportsTile().Elements.Add(TileItemElement39)
    Me.GetTileContainer4().SetID(Me.GetReportsTile(), 4)
    Me.GetReportsTile().Name = StringDecoder.GetString(1379046618)
    Me.GetTileContainer5().AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(68, 143, 208)
    Me.GetTileContainer5().AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(181, 217, 255)
    Me.GetTileContainer5().AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 57, 112)
    Me.GetTileContainer5().AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTileContainer5().AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTileContainer5().AppearanceItem.Normal.Options.UseBackColor = True
    Me.GetTileContainer5().AppearanceItem.Normal.Options.UseBorderColor = True
    Me.GetTileContainer5().AppearanceItem.Normal.Options.UseFont = True
    Me.GetTileContainer5().Caption = StringDecoder.GetString(1379046759)
    Me.GetTileContainer5().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetTile20(), Me.GetTile21()})
    Me.GetTileContainer5().Name = StringDecoder.GetString(1379046449)
    Me.GetTileContainer5().Parent = Me.GetTileContainer4()
    Me.GetTile20().Document = Me.GetDocument19()
    TileItemElement42.Text = StringDecoder.GetString(1379111348)
    TileItemElement43.Image = CType(LocalizedResources.ResourceImage116, System.Drawing.Image)
    TileItemElement43.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement43.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement43.Text = ""
    Me.GetTile20().Elements.Add(TileItemElement42)
    Me.GetTile20().Elements.Add(TileItemElement43)
    Me.GetTileContainer5().SetID(Me.GetTile20(), 1)
    Me.GetTile20().Name = StringDecoder.GetString(1379046401)
    Me.GetDocument19().Caption = StringDecoder.GetString(1379046425)
    Me.GetDocument19().ControlName = StringDecoder.GetString(1379046511)
    Me.GetDocument19().Tag = StringDecoder.GetString(1379046511)
    TileItemElement44.Text = StringDecoder.GetString(1379046468)
    TileItemElement46.Image = CType(LocalizedResources.ResourceImage050, System.Drawing.Image)
    TileItemElement46.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement46.Text = ""
    Me.GetTile21().Elements.Add(TileItemElement44)
    Me.GetTile21().Elements.Add(TileItemElement46)
    Me.GetTileContainer5().SetID(Me.GetTile21(), 1)
    Me.GetTile21().Name = StringDecoder.GetString(1379046490)
    Me.GetTileContainer6().AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(199, 111, 0)
    Me.GetTileContainer6().AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(255, 157, 0)
    Me.GetTileContainer6().AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(185, 100, 0)
    Me.GetTileContainer6().AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTileContainer6().AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTileContainer6().AppearanceItem.Normal.Options.UseBackColor = True
    Me.GetTileContainer6().AppearanceItem.Normal.Options.UseBorderColor = True
    Me.GetTileContainer6().AppearanceItem.Normal.Options.UseFont = True
    Me.GetTileContainer6().Caption = StringDecoder.GetString(1379047346)
    Me.GetTileContainer6().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetTile22(), Me.GetTile23(), Me.GetTile24()})
    Me.GetTileContainer6().Name = StringDecoder.GetString(1379047309)
    Me.GetTileContainer6().Parent = Me.GetPage1()
    TileItemElement47.Text = StringDecoder.GetString(1379047326)
    TileItemElement48.Image = CType(LocalizedResources.ResourceImage010, System.Drawing.Image)
    TileItemElement48.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement48.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement48.Text = ""
    Me.GetTile22().Elements.Add(TileItemElement47)
    Me.GetTile22().Elements.Add(TileItemElement48)
    Me.GetTileContainer6().SetID(Me.GetTile22(), 2)
    Me.GetTile22().Name = StringDecoder.GetString(1379047417)
    Me.GetTile23().Document = Me.GetDocument20()
    TileItemElement49.Text = StringDecoder.GetString(1379047378)
    TileItemElement50.Image = CType(LocalizedResources.ResourceImage116, System.Drawing.Image)
    TileItemElement50.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement50.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement50.Text = ""
    Me.GetTile23().Elements.Add(TileItemElement49)
    Me.GetTile23().Elements.Add(TileItemElement50)
    Me.GetTileContainer6().SetID(Me.GetTile23(), 1)
    Me.GetTile23().Name = StringDecoder.GetString(1379047229)
    Me.GetDocument20().Caption = StringDecoder.GetString(1379047188)
    Me.GetDocument20().ControlName = StringDecoder.GetString(1379047277)
    Me.GetDocument20().Tag = StringDecoder.GetString(1379047277)
    Me.GetTile24().Document = Me.GetDocument21()
    TileItemElement51.Text = StringDecoder.GetString(1379047237)
    TileItemElement52.Image = CType(LocalizedResources.ResourceImage115, System.Drawing.Image)
    TileItemElement52.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement52.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement52.Text = ""
    Me.GetTile24().Elements.Add(TileItemElement51)
    Me.GetTile24().Elements.Add(TileItemElement52)
    Me.GetTileContainer6().SetID(Me.GetTile24(), 2)
    Me.GetTile24().Name = StringDecoder.GetString(1379047252)
    Me.GetDocument21().Caption = StringDecoder.GetString(1379047237)
    Me.GetDocument21().ControlName = StringDecoder.GetString(1379047080)
    Me.GetDocument21().Tag = StringDecoder.GetString(1379047080)
    Me.GetPage5().Document = Nothing
    Me.GetPage5().Name = StringDecoder.GetString(1379047101)
    Me.GetPage5().Parent = Me.GetTileContainer6()
    Me.GetMainTileContainer().AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(68, 143, 208)
    Me.GetMainTileContainer().AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(181, 217, 255)
    Me.GetMainTileContainer().AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 57, 112)
    Me.GetMainTileContainer().AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetMainTileContainer().AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetMainTileContainer().AppearanceItem.Normal.Options.UseBackColor = True
    Me.GetMainTileContainer().AppearanceItem.Normal.Options.UseBorderColor = True
    Me.GetMainTileContainer().AppearanceItem.Normal.Options.UseFont = True
    Me.GetMainTileContainer().Caption = StringDecoder.GetString(1379046600)
    Me.GetMainTileContainer().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetInvoicesTile(), Me.GetCustomersTile(), Me.GetArchiveTile(), Me.GetHelpTile()})
    Me.GetMainTileContainer().Name = StringDecoder.GetString(1379047057)
    Me.GetMainTileContainer().Parent = Me.GetTileContainer4()
    TileItemElement53.Text = StringDecoder.GetString(1379047140)
    TileItemElement54.Image = CType(LocalizedResources.ResourceImage117, System.Drawing.Image)
    TileItemElement54.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement54.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement54.Text = ""
    Me.GetInvoicesTile().Elements.Add(TileItemElement53)
    Me.GetInvoicesTile().Elements.Add(TileItemElement54)
    Me.GetInvoicesTile().Name = StringDecoder.GetString(1379047109)
    TileItemElement55.Text = StringDecoder.GetString(1379046947)
    TileItemElement57.Image = CType(LocalizedResources.ResourceImage117, System.Drawing.Image)
    TileItemElement57.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement57.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement57.Text = ""
    Me.GetCustomersTile().Elements.Add(TileItemElement55)
    Me.GetCustomersTile().Elements.Add(TileItemElement57)
    Me.GetMainTileContainer().SetID(Me.GetCustomersTile(), 1)
    Me.GetCustomersTile().Name = StringDecoder.GetString(1379046972)
    TileItemElement58.Text = StringDecoder.GetString(1379046939)
    TileItemElement59.Image = CType(LocalizedResources.ResourceImage117, System.Drawing.Image)
    TileItemElement59.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement59.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement59.Text = ""
    Me.GetArchiveTile().Elements.Add(TileItemElement58)
    Me.GetArchiveTile().Elements.Add(TileItemElement59)
    Me.GetMainTileContainer().SetID(Me.GetArchiveTile(), 2)
    Me.GetArchiveTile().Name = StringDecoder.GetString(1379047033)
    TileItemElement60.Text = StringDecoder.GetString(1379046997)
    TileItemElement61.Image = CType(LocalizedResources.ResourceImage030, System.Drawing.Image)
    TileItemElement61.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement61.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement61.Text = ""
    Me.GetHelpTile().Elements.Add(TileItemElement60)
    Me.GetHelpTile().Elements.Add(TileItemElement61)
    Me.GetMainTileContainer().SetID(Me.GetHelpTile(), 3)
    Me.GetHelpTile().Name = StringDecoder.GetString(1379047858)
    Me.GetSecondaryTileContainer().AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(29, 105, 149)
    Me.GetSecondaryTileContainer().AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(99, 162, 210)
    Me.GetSecondaryTileContainer().AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 68, 108)
    Me.GetSecondaryTileContainer().AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetSecondaryTileContainer().AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetSecondaryTileContainer().AppearanceItem.Normal.Options.UseBackColor = True
    Me.GetSecondaryTileContainer().AppearanceItem.Normal.Options.UseBorderColor = True
    Me.GetSecondaryTileContainer().AppearanceItem.Normal.Options.UseFont = True
    Me.GetSecondaryTileContainer().Caption = StringDecoder.GetString(1379129631)
    Me.GetSecondaryTileContainer().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetShortcutTile(), Me.GetExportTile(), Me.GetPrintTile(), Me.GetSubscriptionsTile()})
    Me.GetSecondaryTileContainer().Name = StringDecoder.GetString(1379047829)
    Me.GetSecondaryTileContainer().Parent = Me.GetPage1()
    Me.GetExportTile().Document = Me.GetReceiptDocument()
    TileItemElement64.Text = StringDecoder.GetString(1379075772)
    TileItemElement65.Image = CType(LocalizedResources.ResourceImage062, System.Drawing.Image)
    TileItemElement65.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement65.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement65.Text = ""
    Me.GetExportTile().Elements.Add(TileItemElement64)
    Me.GetExportTile().Elements.Add(TileItemElement65)
    Me.GetSecondaryTileContainer().SetID(Me.GetExportTile(), 1)
    Me.GetExportTile().Name = StringDecoder.GetString(1379047910)
    Me.GetReceiptDocument().Caption = StringDecoder.GetString(1379075772)
    Me.GetReceiptDocument().ControlName = StringDecoder.GetString(1379047933)
    Me.GetReceiptDocument().Tag = StringDecoder.GetString(1379047933)
    Me.GetPrintTile().Document = Me.GetPrintDocument()
    TileItemElement66.Text = StringDecoder.GetString(1379047889)
    TileItemElement68.Image = CType(LocalizedResources.ResourceImage098, System.Drawing.Image)
    TileItemElement68.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement68.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement68.Text = ""
    Me.GetPrintTile().Elements.Add(TileItemElement66)
    Me.GetPrintTile().Elements.Add(TileItemElement68)
    Me.GetSecondaryTileContainer().SetID(Me.GetPrintTile(), 2)
    Me.GetPrintTile().Name = StringDecoder.GetString(1379047712)
    Me.GetPrintDocument().Caption = StringDecoder.GetString(1379047889)
    Me.GetPrintDocument().ControlName = StringDecoder.GetString(1379047732)
    Me.GetPrintDocument().Tag = StringDecoder.GetString(1379047732)
    Me.GetShortcutTile().Document = Me.GetCalendarDocument()
    TileItemElement62.Text = StringDecoder.GetString(1379047689)
    TileItemElement63.Image = CType(LocalizedResources.ResourceImage106, System.Drawing.Image)
    TileItemElement63.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement63.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement63.Text = ""
    Me.GetShortcutTile().Elements.Add(TileItemElement62)
    Me.GetShortcutTile().Elements.Add(TileItemElement63)
    Me.GetShortcutTile().Name = StringDecoder.GetString(1379047781)
    Me.GetCalendarDocument().Caption = StringDecoder.GetString(1379047801)
    Me.GetCalendarDocument().ControlName = StringDecoder.GetString(1379047760)
    Me.GetCalendarDocument().Tag = StringDecoder.GetString(1379047760)
    TileItemElement69.Text = StringDecoder.GetString(1379047589)
    TileItemElement70.Image = CType(LocalizedResources.ResourceImage056, System.Drawing.Image)
    TileItemElement70.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement70.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement70.Text = ""
    Me.GetSubscriptionsTile().Elements.Add(TileItemElement69)
    Me.GetSubscriptionsTile().Elements.Add(TileItemElement70)
    Me.GetSecondaryTileContainer().SetID(Me.GetSubscriptionsTile(), 3)
    Me.GetSubscriptionsTile().Name = StringDecoder.GetString(1379047614)
    Me.GetTertiaryTileContainer().AppearanceItem.Normal.BackColor = System.Drawing.Color.FromArgb(29, 105, 149)
    Me.GetTertiaryTileContainer().AppearanceItem.Normal.BackColor2 = System.Drawing.Color.FromArgb(99, 162, 210)
    Me.GetTertiaryTileContainer().AppearanceItem.Normal.BorderColor = System.Drawing.Color.FromArgb(0, 68, 108)
    Me.GetTertiaryTileContainer().AppearanceItem.Normal.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 14.0!)
    Me.GetTertiaryTileContainer().AppearanceItem.Normal.GradientMode = System.Drawing.Drawing2D.LinearGradientMode.Vertical
    Me.GetTertiaryTileContainer().AppearanceItem.Normal.Options.UseBackColor = True
    Me.GetTertiaryTileContainer().AppearanceItem.Normal.Options.UseBorderColor = True
    Me.GetTertiaryTileContainer().AppearanceItem.Normal.Options.UseFont = True
    Me.GetTertiaryTileContainer().Caption = StringDecoder.GetString(1379047568)
    Me.GetTertiaryTileContainer().Items.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.BaseTile() {Me.GetUsersTile(), Me.GetProductsTile(), Me.GetBackupTile()})
    Me.GetTertiaryTileContainer().Name = StringDecoder.GetString(1379047656)
    Me.GetTertiaryTileContainer().Parent = Me.GetSecondaryTileContainer()
    Me.GetProductsTile().Document = Me.GetContactsDocument()
    TileItemElement73.Text = StringDecoder.GetString(1379047674)
    TileItemElement74.Image = CType(LocalizedResources.ResourceImage106, System.Drawing.Image)
    TileItemElement74.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement74.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement74.Text = ""
    Me.GetProductsTile().Elements.Add(TileItemElement73)
    Me.GetProductsTile().Elements.Add(TileItemElement74)
    Me.GetTertiaryTileContainer().SetID(Me.GetProductsTile(), 1)
    Me.GetProductsTile().Name = StringDecoder.GetString(1379047634)
    Me.GetContactsDocument().Caption = StringDecoder.GetString(1379047467)
    Me.GetContactsDocument().ControlName = StringDecoder.GetString(1379047486)
    Me.GetContactsDocument().Tag = StringDecoder.GetString(1379047486)
    Me.GetBackupTile().Document = Me.GetLogDocument()
    TileItemElement75.Text = StringDecoder.GetString(1379047444)
    TileItemElement76.Image = CType(LocalizedResources.ResourceImage056, System.Drawing.Image)
    TileItemElement76.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement76.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement76.Text = ""
    Me.GetBackupTile().Elements.Add(TileItemElement75)
    Me.GetBackupTile().Elements.Add(TileItemElement76)
    Me.GetTertiaryTileContainer().SetID(Me.GetBackupTile(), 2)
    Me.GetBackupTile().Name = StringDecoder.GetString(1379047540)
    Me.GetLogDocument().Caption = StringDecoder.GetString(1379047509)
    Me.GetLogDocument().ControlName = StringDecoder.GetString(1379048368)
    Me.GetLogDocument().Tag = StringDecoder.GetString(1379048368)
    TileItemElement71.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement71.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement71.Text = StringDecoder.GetString(1379048334)
    TileItemElement72.Image = CType(LocalizedResources.ResourceImage114, System.Drawing.Image)
    TileItemElement72.ImageAlignment = DevExpress.XtraEditors.TileItemContentAlignment.MiddleRight
    TileItemElement72.ImageScaleMode = DevExpress.XtraEditors.TileItemImageScaleMode.ZoomInside
    TileItemElement72.Text = ""
    Me.GetUsersTile().Elements.Add(TileItemElement71)
    Me.GetUsersTile().Elements.Add(TileItemElement72)
    Me.GetUsersTile().Name = StringDecoder.GetString(1379048439)
    Me.ClientSize = New System.Drawing.Size(1122, 711)
    Me.KeyPreview = True
    LookAndFeel.SkinName = StringDecoder.GetString(1379139480)
    Me.Name = StringDecoder.GetString(1379048399)
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = StringDecoder.GetString(1379048413)
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocumentManager(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetWindowsUIView(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetPage1(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument2(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTileContainer1(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile1(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument1(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile14(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument14(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile2(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument3(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile3(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument4(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetStockTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetSettingsDocument(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile4(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument5(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile5(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument6(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile6(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument7(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile7(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument8(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile8(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument9(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile9(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument11(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile10(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetPage2(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument10(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetPage3(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument12(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTileContainer2(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile11(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile12(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetPage4(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument13(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTileContainer3(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile15(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument15(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile16(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument16(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile17(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument17(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile18(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument18(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTileContainer4(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTaxTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetArticlesDocument(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile13(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile19(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile25(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetSecondaryTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetMainDocument(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetReportsTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTileContainer5(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile20(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument19(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile21(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTileContainer6(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile22(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile23(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument20(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTile24(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetDocument21(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetPage5(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetMainTileContainer(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetInvoicesTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetCustomersTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetArchiveTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetHelpTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetSecondaryTileContainer(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetExportTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetReceiptDocument(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetPrintTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetPrintDocument(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetShortcutTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetCalendarDocument(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetSubscriptionsTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetTertiaryTileContainer(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetProductsTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetContactsDocument(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetBackupTile(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetLogDocument(), System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.GetUsersTile(), System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub

End Class
