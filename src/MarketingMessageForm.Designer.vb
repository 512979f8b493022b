<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MarketingMessageForm
    Inherits CenteredForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.DockManager1 = New DevExpress.XtraBars.Docking.DockManager(Me.components)
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.stsRecipientsCount = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.dkpRecipientList = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1_Container = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcognome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcell = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpromoCode = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataAppuntamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coloraAppuntamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcollaboratore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdDelete = New DevExpress.XtraBars.BarButtonItem()
        Me.panelContainer1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.DockPanel1 = New DevExpress.XtraBars.Docking.DockPanel()
        Me.ControlContainer1 = New DevExpress.XtraBars.Docking.ControlContainer()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.xpcTemplates = New DevExpress.Xpo.XPCollection(Me.components)
        Me.AdvBandedGridView1 = New DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView()
        Me.GridBand1 = New DevExpress.XtraGrid.Views.BandedGrid.GridBand()
        Me.coldataCreazione = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coldataUltimaModifica = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coldescrizione = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.coltesto = New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn()
        Me.cmdUseTemplate = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PanelControl1 = New DevExpress.XtraEditors.PanelControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboCampoUnione = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cboTipoMessaggio = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdSend = New DevExpress.XtraEditors.SimpleButton()
        Me.UcSMSTextEdit1 = New SmsCounterControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layTestoSMS = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layInvia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layAnnulla = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layTipoMessaggio = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCampoUnione = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dkpRecipientList.SuspendLayout()
        Me.DockPanel1_Container.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelContainer1.SuspendLayout()
        Me.DockPanel1.SuspendLayout()
        Me.ControlContainer1.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcTemplates, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelControl1.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboCampoUnione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboTipoMessaggio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTestoSMS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layInvia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTipoMessaggio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCampoUnione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DockManager1
        '
        Me.DockManager1.Form = Me
        Me.DockManager1.MenuManager = Me.BarManager1
        Me.DockManager1.RootPanels.AddRange(New DevExpress.XtraBars.Docking.DockPanel() {Me.panelContainer1})
        Me.DockManager1.TopZIndexControls.AddRange(New String() {"DevExpress.XtraBars.BarDockControl", "DevExpress.XtraBars.StandaloneBarDockControl", "System.Windows.Forms.StatusBar", "System.Windows.Forms.MenuStrip", "System.Windows.Forms.StatusStrip", "DevExpress.XtraBars.Ribbon.RibbonStatusBar", "DevExpress.XtraBars.Ribbon.RibbonControl"})
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.DockManager = Me.DockManager1
        Me.BarManager1.Form = Me.dkpRecipientList
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.stsRecipientsCount, Me.cmdDelete})
        Me.BarManager1.MaxItemId = 2
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "StatusBar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.stsRecipientsCount)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "StatusBar"
        '
        'stsRecipientsCount
        '
        Me.stsRecipientsCount.Caption = StringDecoder.GetString(1379108560)
        Me.stsRecipientsCount.Id = 0
        Me.stsRecipientsCount.Name = "stsRecipientsCount"
        Me.stsRecipientsCount.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlTop.Size = New System.Drawing.Size(392, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 366)
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlBottom.Size = New System.Drawing.Size(392, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 366)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(392, 0)
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 366)
        '
        'dkpRecipientList
        '
        Me.dkpRecipientList.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dkpRecipientList.Appearance.Options.UseFont = True
        Me.dkpRecipientList.Controls.Add(Me.DockPanel1_Container)
        Me.dkpRecipientList.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.dkpRecipientList.FloatVertical = True
        Me.dkpRecipientList.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dkpRecipientList.ID = New System.Guid("277d3c26-a3a6-4e5a-9cc8-6b2845ea9ee9")
        Me.dkpRecipientList.Location = New System.Drawing.Point(4, 23)
        Me.dkpRecipientList.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dkpRecipientList.Name = "dkpRecipientList"
        Me.dkpRecipientList.OriginalSize = New System.Drawing.Size(459, 391)
        Me.dkpRecipientList.Size = New System.Drawing.Size(392, 391)
        Me.dkpRecipientList.Text = "Messaggi Marketing"
        '
        'DockPanel1_Container
        '
        Me.DockPanel1_Container.Controls.Add(Me.GridControl1)
        Me.DockPanel1_Container.Controls.Add(Me.barDockControlLeft)
        Me.DockPanel1_Container.Controls.Add(Me.barDockControlRight)
        Me.DockPanel1_Container.Controls.Add(Me.barDockControlBottom)
        Me.DockPanel1_Container.Controls.Add(Me.barDockControlTop)
        Me.DockPanel1_Container.Location = New System.Drawing.Point(0, 0)
        Me.DockPanel1_Container.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DockPanel1_Container.Name = "DockPanel1_Container"
        Me.DockPanel1_Container.Size = New System.Drawing.Size(392, 391)
        Me.DockPanel1_Container.TabIndex = 0
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Location = New System.Drawing.Point(0, 0)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(392, 366)
        Me.GridControl1.TabIndex = 0
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.clsMarketingEntry)
        Me.XpCollection1.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOid, Me.colnome, Me.colcognome, Me.colcell, Me.colemail, Me.colpromoCode, Me.coldataAppuntamento, Me.coloraAppuntamento, Me.colcollaboratore})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colOid
        '
        Me.colOid.FieldName = "gid"
        Me.colOid.Name = "colOid"
        '
        'colnome
        '
        Me.colnome.FieldName = "nome"
        Me.colnome.Name = "colnome"
        Me.colnome.Visible = True
        Me.colnome.VisibleIndex = 0
        Me.colnome.Width = 144
        '
        'colcognome
        '
        Me.colcognome.FieldName = "cognome"
        Me.colcognome.Name = "colcognome"
        Me.colcognome.Visible = True
        Me.colcognome.VisibleIndex = 1
        '
        'colcell
        '
        Me.colcell.FieldName = "cell"
        Me.colcell.Name = "colcell"
        Me.colcell.Visible = True
        Me.colcell.VisibleIndex = 2
        Me.colcell.Width = 127
        '
        'colemail
        '
        Me.colemail.FieldName = "email"
        Me.colemail.Name = "colemail"
        '
        'colpromoCode
        '
        Me.colpromoCode.FieldName = "promoCode"
        Me.colpromoCode.Name = "colpromoCode"
        '
        'coldataAppuntamento
        '
        Me.coldataAppuntamento.FieldName = "dataAppuntamento"
        Me.coldataAppuntamento.Name = "coldataAppuntamento"
        Me.coldataAppuntamento.Visible = True
        Me.coldataAppuntamento.VisibleIndex = 3
        '
        'coloraAppuntamento
        '
        Me.coloraAppuntamento.FieldName = "oraAppuntamento"
        Me.coloraAppuntamento.Name = "coloraAppuntamento"
        Me.coloraAppuntamento.Visible = True
        Me.coloraAppuntamento.VisibleIndex = 4
        '
        'colcollaboratore
        '
        Me.colcollaboratore.FieldName = "collaboratore"
        Me.colcollaboratore.Name = "colcollaboratore"
        Me.colcollaboratore.Visible = True
        Me.colcollaboratore.VisibleIndex = 5
        '
        'cmdDelete
        '
        Me.cmdDelete.Caption = StringDecoder.GetString(1379057117)
        Me.cmdDelete.Id = 1
        Me.cmdDelete.Name = "cmdDelete"
        '
        'panelContainer1
        '
        Me.panelContainer1.ActiveChild = Me.DockPanel1
        Me.panelContainer1.Controls.Add(Me.dkpRecipientList)
        Me.panelContainer1.Controls.Add(Me.DockPanel1)
        Me.panelContainer1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Left
        Me.panelContainer1.FloatVertical = True
        Me.panelContainer1.ID = New System.Guid("722fac66-f6e0-457e-afc1-e412fa754a6c")
        Me.panelContainer1.Location = New System.Drawing.Point(0, 0)
        Me.panelContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.panelContainer1.Name = "panelContainer1"
        Me.panelContainer1.OriginalSize = New System.Drawing.Size(400, 200)
        Me.panelContainer1.Size = New System.Drawing.Size(400, 445)
        Me.panelContainer1.Tabbed = True
        Me.panelContainer1.Text = "panelContainer1"
        '
        'DockPanel1
        '
        Me.DockPanel1.Controls.Add(Me.ControlContainer1)
        Me.DockPanel1.Dock = DevExpress.XtraBars.Docking.DockingStyle.Fill
        Me.DockPanel1.ID = New System.Guid("1ff503e9-460b-4396-9172-23ab8f4cfc5d")
        Me.DockPanel1.Location = New System.Drawing.Point(4, 23)
        Me.DockPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.DockPanel1.Name = "DockPanel1"
        Me.DockPanel1.OriginalSize = New System.Drawing.Size(459, 391)
        Me.DockPanel1.Size = New System.Drawing.Size(392, 391)
        Me.DockPanel1.Text = "Modelli Messaggi Market"
        '
        'ControlContainer1
        '
        Me.ControlContainer1.Controls.Add(Me.LayoutControl2)
        Me.ControlContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ControlContainer1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.ControlContainer1.Name = "ControlContainer1"
        Me.ControlContainer1.Size = New System.Drawing.Size(392, 391)
        Me.ControlContainer1.TabIndex = 0
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.GridControl2)
        Me.LayoutControl2.Controls.Add(Me.cmdUseTemplate)
        Me.LayoutControl2.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl2.Controls.Add(Me.cmdAdd)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-421, 327, 250, 350)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(392, 391)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'GridControl2
        '
        Me.GridControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl2.DataSource = Me.xpcTemplates
        Me.GridControl2.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl2.Location = New System.Drawing.Point(12, 54)
        Me.GridControl2.MainView = Me.AdvBandedGridView1
        Me.GridControl2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl2.MenuManager = Me.BarManager1
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(368, 325)
        Me.GridControl2.TabIndex = 7
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AdvBandedGridView1})
        '
        'xpcTemplates
        '
        Me.xpcTemplates.CriteriaString = "tipo=1"
        Me.xpcTemplates.ObjectType = GetType(synoTro.dradeTor.msgTemplate)
        Me.xpcTemplates.Session = Me.Session1
        '
        'AdvBandedGridView1
        '
        Me.AdvBandedGridView1.Bands.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.GridBand() {Me.GridBand1})
        Me.AdvBandedGridView1.Columns.AddRange(New DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn() {Me.coldataCreazione, Me.coldataUltimaModifica, Me.coldescrizione, Me.coltesto})
        Me.AdvBandedGridView1.GridControl = Me.GridControl2
        Me.AdvBandedGridView1.Name = "AdvBandedGridView1"
        Me.AdvBandedGridView1.OptionsView.AutoCalcPreviewLineCount = True
        Me.AdvBandedGridView1.OptionsView.ColumnAutoWidth = True
        Me.AdvBandedGridView1.OptionsView.ShowBands = False
        Me.AdvBandedGridView1.OptionsView.ShowColumnHeaders = False
        Me.AdvBandedGridView1.OptionsView.ShowGroupPanel = False
        Me.AdvBandedGridView1.OptionsView.ShowPreview = True
        Me.AdvBandedGridView1.PreviewFieldName = "testo"
        Me.AdvBandedGridView1.PreviewLineCount = 3
        '
        'GridBand1
        '
        Me.GridBand1.Caption = StringDecoder.GetString(1379056857)
        Me.GridBand1.Columns.Add(Me.coldataCreazione)
        Me.GridBand1.Columns.Add(Me.coldataUltimaModifica)
        Me.GridBand1.Columns.Add(Me.coldescrizione)
        Me.GridBand1.Columns.Add(Me.coltesto)
        Me.GridBand1.Name = "GridBand1"
        Me.GridBand1.OptionsBand.ShowCaption = False
        Me.GridBand1.VisibleIndex = 0
        Me.GridBand1.Width = 402
        '
        'coldataCreazione
        '
        Me.coldataCreazione.FieldName = "dataCreazione"
        Me.coldataCreazione.Name = "coldataCreazione"
        '
        'coldataUltimaModifica
        '
        Me.coldataUltimaModifica.FieldName = "dataUltimaModifica"
        Me.coldataUltimaModifica.Name = "coldataUltimaModifica"
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.Visible = True
        Me.coldescrizione.Width = 402
        '
        'coltesto
        '
        Me.coltesto.FieldName = "testo"
        Me.coltesto.Name = "coltesto"
        Me.coltesto.RowIndex = 1
        Me.coltesto.Width = 402
        '
        'cmdUseTemplate
        '
        Me.cmdUseTemplate.Image = LocalizedResources.ResourceImage123
        Me.cmdUseTemplate.Location = New System.Drawing.Point(332, 12)
        Me.cmdUseTemplate.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdUseTemplate.Name = "cmdUseTemplate"
        Me.cmdUseTemplate.Size = New System.Drawing.Size(48, 38)
        Me.cmdUseTemplate.StyleController = Me.LayoutControl2
        Me.cmdUseTemplate.TabIndex = 6
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = LocalizedResources.ResourceImage121
        Me.SimpleButton1.Location = New System.Drawing.Point(63, 12)
        Me.SimpleButton1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(43, 38)
        Me.SimpleButton1.StyleController = Me.LayoutControl2
        Me.SimpleButton1.TabIndex = 5
        '
        'cmdAdd
        '
        Me.cmdAdd.Image = LocalizedResources.ResourceImage093
        Me.cmdAdd.Location = New System.Drawing.Point(12, 12)
        Me.cmdAdd.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(47, 38)
        Me.cmdAdd.StyleController = Me.LayoutControl2
        Me.cmdAdd.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.layGrid})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(392, 391)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdAdd
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(51, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.SimpleButton1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(51, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(47, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(98, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(222, 42)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdUseTemplate
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(320, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(52, 42)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'layGrid
        '
        Me.layGrid.Control = Me.GridControl2
        Me.layGrid.CustomizationFormText = "layGrid"
        Me.layGrid.Location = New System.Drawing.Point(0, 42)
        Me.layGrid.Name = "layGrid"
        Me.layGrid.Size = New System.Drawing.Size(372, 329)
        Me.layGrid.Text = "layGrid"
        Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid.TextToControlDistance = 0
        Me.layGrid.TextVisible = False
        '
        'PanelControl1
        '
        Me.PanelControl1.Controls.Add(Me.LayoutControl1)
        Me.PanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelControl1.Location = New System.Drawing.Point(400, 0)
        Me.PanelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.PanelControl1.Name = "PanelControl1"
        Me.PanelControl1.Size = New System.Drawing.Size(593, 445)
        Me.PanelControl1.TabIndex = 1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cboCampoUnione)
        Me.LayoutControl1.Controls.Add(Me.cboTipoMessaggio)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.cmdSend)
        Me.LayoutControl1.Controls.Add(Me.UcSMSTextEdit1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(2, 2)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1265, 232, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(589, 441)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboCampoUnione
        '
        Me.cboCampoUnione.Location = New System.Drawing.Point(412, 2)
        Me.cboCampoUnione.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboCampoUnione.Name = "cboCampoUnione"
        Me.cboCampoUnione.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboCampoUnione.Properties.Items.AddRange(New Object() {StringDecoder.GetString(1379135079)})
        Me.cboCampoUnione.Size = New System.Drawing.Size(165, 20)
        Me.cboCampoUnione.StyleController = Me.LayoutControl1
        Me.cboCampoUnione.TabIndex = 7
        '
        'cboTipoMessaggio
        '
        Me.cboTipoMessaggio.EditValue = "Email"
        Me.cboTipoMessaggio.Location = New System.Drawing.Point(60, 2)
        Me.cboTipoMessaggio.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboTipoMessaggio.Name = "cboTipoMessaggio"
        Me.cboTipoMessaggio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipoMessaggio.Properties.Items.AddRange(New Object() {"SMS", "Email", StringDecoder.GetString(1379057545)})
        Me.cboTipoMessaggio.Size = New System.Drawing.Size(234, 20)
        Me.cboTipoMessaggio.StyleController = Me.LayoutControl1
        Me.cboTipoMessaggio.TabIndex = 6
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = LocalizedResources.ResourceImage020
        Me.cmdCancel.Location = New System.Drawing.Point(12, 391)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(282, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Annulla"
        '
        'cmdSend
        '
        Me.cmdSend.Image = LocalizedResources.ResourceImage081
        Me.cmdSend.Location = New System.Drawing.Point(298, 391)
        Me.cmdSend.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(279, 38)
        Me.cmdSend.StyleController = Me.LayoutControl1
        Me.cmdSend.TabIndex = 4
        Me.cmdSend.Text = "Invia"
        '
        'UcSMSTextEdit1
        '
        Me.UcSMSTextEdit1.Location = New System.Drawing.Point(12, 26)
        Me.UcSMSTextEdit1.SetMaxLength(160)
        Me.UcSMSTextEdit1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.UcSMSTextEdit1.Name = "UcSMSTextEdit1"
        Me.UcSMSTextEdit1.Size = New System.Drawing.Size(565, 361)
        Me.UcSMSTextEdit1.TabIndex = 0
        Me.UcSMSTextEdit1.SetMessage(Nothing)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layTestoSMS, Me.layInvia, Me.layAnnulla, Me.layTipoMessaggio, Me.layCampoUnione})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 0, 10)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(589, 441)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layTestoSMS
        '
        Me.layTestoSMS.Control = Me.UcSMSTextEdit1
        Me.layTestoSMS.CustomizationFormText = "layTestoSMS"
        Me.layTestoSMS.Location = New System.Drawing.Point(0, 24)
        Me.layTestoSMS.Name = "layTestoSMS"
        Me.layTestoSMS.Size = New System.Drawing.Size(569, 365)
        Me.layTestoSMS.Text = "layTestoSMS"
        Me.layTestoSMS.TextSize = New System.Drawing.Size(0, 0)
        Me.layTestoSMS.TextToControlDistance = 0
        Me.layTestoSMS.TextVisible = False
        '
        'layInvia
        '
        Me.layInvia.Control = Me.cmdSend
        Me.layInvia.CustomizationFormText = "layInvia"
        Me.layInvia.Location = New System.Drawing.Point(286, 389)
        Me.layInvia.Name = "layInvia"
        Me.layInvia.Size = New System.Drawing.Size(283, 42)
        Me.layInvia.Text = "layInvia"
        Me.layInvia.TextSize = New System.Drawing.Size(0, 0)
        Me.layInvia.TextToControlDistance = 0
        Me.layInvia.TextVisible = False
        '
        'layAnnulla
        '
        Me.layAnnulla.Control = Me.cmdCancel
        Me.layAnnulla.CustomizationFormText = "layAnnulla"
        Me.layAnnulla.Location = New System.Drawing.Point(0, 389)
        Me.layAnnulla.Name = "layAnnulla"
        Me.layAnnulla.Size = New System.Drawing.Size(286, 42)
        Me.layAnnulla.Text = "layAnnulla"
        Me.layAnnulla.TextSize = New System.Drawing.Size(0, 0)
        Me.layAnnulla.TextToControlDistance = 0
        Me.layAnnulla.TextVisible = False
        '
        'layTipoMessaggio
        '
        Me.layTipoMessaggio.Control = Me.cboTipoMessaggio
        Me.layTipoMessaggio.CustomizationFormText = StringDecoder.GetString(1379057617)
        Me.layTipoMessaggio.Location = New System.Drawing.Point(0, 0)
        Me.layTipoMessaggio.Name = "layTipoMessaggio"
        Me.layTipoMessaggio.Size = New System.Drawing.Size(286, 24)
        Me.layTipoMessaggio.Text = StringDecoder.GetString(1379057617)
        Me.layTipoMessaggio.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layTipoMessaggio.TextSize = New System.Drawing.Size(43, 13)
        Me.layTipoMessaggio.TextToControlDistance = 5
        '
        'layCampoUnione
        '
        Me.layCampoUnione.Control = Me.cboCampoUnione
        Me.layCampoUnione.CustomizationFormText = StringDecoder.GetString(1379057463)
        Me.layCampoUnione.Location = New System.Drawing.Point(286, 0)
        Me.layCampoUnione.Name = "layCampoUnione"
        Me.layCampoUnione.Size = New System.Drawing.Size(283, 24)
        Me.layCampoUnione.Text = StringDecoder.GetString(1379057463)
        Me.layCampoUnione.TextSize = New System.Drawing.Size(111, 13)
        '
        'MarketingMessageForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(993, 445)
        Me.Controls.Add(Me.PanelControl1)
        Me.Controls.Add(Me.panelContainer1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "ucMarketing"
        Me.Text = "Invia Messaggi Marketing"
        CType(Me.DockManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dkpRecipientList.ResumeLayout(False)
        Me.DockPanel1_Container.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelContainer1.ResumeLayout(False)
        Me.DockPanel1.ResumeLayout(False)
        Me.ControlContainer1.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcTemplates, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AdvBandedGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelControl1.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboCampoUnione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboTipoMessaggio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTestoSMS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layInvia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTipoMessaggio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCampoUnione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DockManager1 As DevExpress.XtraBars.Docking.DockManager
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents dkpRecipientList As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1_Container As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents UcSMSTextEdit1 As SmsCounterControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layTestoSMS As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdSend As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layInvia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layAnnulla As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colOid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcell As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colemail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpromoCode As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cboTipoMessaggio As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents layTipoMessaggio As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboCampoUnione As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents layCampoUnione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents stsRecipientsCount As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents colcognome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataAppuntamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coloraAppuntamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcollaboratore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents panelContainer1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents DockPanel1 As DevExpress.XtraBars.Docking.DockPanel
    Friend WithEvents ControlContainer1 As DevExpress.XtraBars.Docking.ControlContainer
    Friend WithEvents cmdDelete As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmdUseTemplate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcTemplates As DevExpress.Xpo.XPCollection
    Friend WithEvents AdvBandedGridView1 As DevExpress.XtraGrid.Views.BandedGrid.AdvBandedGridView
    Friend WithEvents coldataCreazione As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coldataUltimaModifica As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents coltesto As DevExpress.XtraGrid.Views.BandedGrid.BandedGridColumn
    Friend WithEvents GridBand1 As DevExpress.XtraGrid.Views.BandedGrid.GridBand
End Class
