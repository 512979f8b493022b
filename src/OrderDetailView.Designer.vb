<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderDetailView
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colqtaConsegnata = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colqtaOrdinata = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDesArt1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldataCreazione1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataUltimaModifica1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgid1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnumOrdine1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colchiuso1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnote1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.CardView1 = New DevExpress.XtraGrid.Views.Card.CardView()
        Me.xpcArticoli = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcRigOrdine = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcFornitori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdStampaEtichette = New DevExpress.XtraEditors.SimpleButton()
        Me.ppcStampa = New DevExpress.XtraBars.PopupControlContainer(Me.components)
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdAnteprima = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdStampa = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmdEliminaOrdine = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdInviaPerEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.ddbStampa = New DevExpress.XtraEditors.DropDownButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layPrint = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layEmail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDelete = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layOrdiniTes = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcRigOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcFornitori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.ppcStampa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ppcStampa.SuspendLayout()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOrdiniTes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView2
        '
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colqtaConsegnata, Me.colqtaOrdinata, Me.colIdArticolo, Me.colDesArt1})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.Editable = False
        Me.GridView2.OptionsBehavior.ReadOnly = True
        Me.GridView2.OptionsDetail.ShowDetailTabs = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        '
        'colqtaConsegnata
        '
        Me.colqtaConsegnata.FieldName = "qtaConsegnata"
        Me.colqtaConsegnata.Name = "colqtaConsegnata"
        Me.colqtaConsegnata.Visible = True
        Me.colqtaConsegnata.VisibleIndex = 2
        Me.colqtaConsegnata.Width = 106
        '
        'colqtaOrdinata
        '
        Me.colqtaOrdinata.FieldName = "qtaOrdinata"
        Me.colqtaOrdinata.Name = "colqtaOrdinata"
        Me.colqtaOrdinata.Visible = True
        Me.colqtaOrdinata.VisibleIndex = 3
        Me.colqtaOrdinata.Width = 72
        '
        'colIdArticolo
        '
        Me.colIdArticolo.Caption = "Cod."
        Me.colIdArticolo.FieldName = "articolo.idArticolo"
        Me.colIdArticolo.Name = "colIdArticolo"
        Me.colIdArticolo.Visible = True
        Me.colIdArticolo.VisibleIndex = 0
        Me.colIdArticolo.Width = 97
        '
        'colDesArt1
        '
        Me.colDesArt1.Caption = "Descrizione"
        Me.colDesArt1.FieldName = "articolo.descrizione"
        Me.colDesArt1.Name = "colDesArt1"
        Me.colDesArt1.Visible = True
        Me.colDesArt1.VisibleIndex = 1
        Me.colDesArt1.Width = 222
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataMember = Nothing
        Me.GridControl1.DataSource = Me.XpCollection1
        GridLevelNode1.LevelTemplate = Me.GridView2
        GridLevelNode1.RelationName = "ordineRighe"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.MenuManager = Me.BarManager1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.ShowOnlyPredefinedDetails = True
        Me.GridControl1.Size = New System.Drawing.Size(1034, 412)
        Me.GridControl1.TabIndex = 9
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.CardView1, Me.GridView2})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.ordineTes)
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldataCreazione1, Me.coldataUltimaModifica1, Me.colgid1, Me.colnumOrdine1, Me.colchiuso1, Me.colFornitore, Me.GridColumn4, Me.GridColumn5, Me.colnote1})
        Me.GridView1.DefaultRelationIndex = 1
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsDetail.ShowDetailTabs = False
        Me.GridView1.OptionsDetail.SmartDetailExpandButtonMode = DevExpress.XtraGrid.Views.Grid.DetailExpandButtonMode.AlwaysEnabled
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'coldataCreazione1
        '
        Me.coldataCreazione1.FieldName = "dataCreazione"
        Me.coldataCreazione1.Name = "coldataCreazione1"
        Me.coldataCreazione1.Visible = True
        Me.coldataCreazione1.VisibleIndex = 1
        '
        'coldataUltimaModifica1
        '
        Me.coldataUltimaModifica1.FieldName = "dataUltimaModifica"
        Me.coldataUltimaModifica1.Name = "coldataUltimaModifica1"
        '
        'colgid1
        '
        Me.colgid1.FieldName = "gid"
        Me.colgid1.Name = "colgid1"
        '
        'colnumOrdine1
        '
        Me.colnumOrdine1.FieldName = "numOrdine"
        Me.colnumOrdine1.Name = "colnumOrdine1"
        Me.colnumOrdine1.Visible = True
        Me.colnumOrdine1.VisibleIndex = 0
        '
        'colchiuso1
        '
        Me.colchiuso1.FieldName = "chiuso"
        Me.colchiuso1.Name = "colchiuso1"
        Me.colchiuso1.Visible = True
        Me.colchiuso1.VisibleIndex = 3
        '
        'colFornitore
        '
        Me.colFornitore.Caption = "N.Righe"
        Me.colFornitore.FieldName = "colFornitore"
        Me.colFornitore.Name = "colFornitore"
        Me.colFornitore.UnboundExpression = "Count([ordineRighe])"
        Me.colFornitore.UnboundType = DevExpress.Data.UnboundColumnType.[Integer]
        Me.colFornitore.Visible = True
        Me.colFornitore.VisibleIndex = 2
        '
        'GridColumn4
        '
        Me.GridColumn4.FieldName = "ntrOrdini"
        Me.GridColumn4.Name = "GridColumn4"
        '
        'GridColumn5
        '
        Me.GridColumn5.FieldName = "ntrArticoli"
        Me.GridColumn5.Name = "GridColumn5"
        '
        'colnote1
        '
        Me.colnote1.FieldName = "note"
        Me.colnote1.Name = "colnote1"
        '
        'BarManager1
        '
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.MaxItemId = 0
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Margin = New System.Windows.Forms.Padding(5)
        Me.barDockControlTop.Size = New System.Drawing.Size(1058, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 478)
        Me.barDockControlBottom.Margin = New System.Windows.Forms.Padding(5)
        Me.barDockControlBottom.Size = New System.Drawing.Size(1058, 0)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Margin = New System.Windows.Forms.Padding(5)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 478)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(1058, 0)
        Me.barDockControlRight.Margin = New System.Windows.Forms.Padding(5)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 478)
        '
        'CardView1
        '
        Me.CardView1.FocusedCardTopFieldIndex = 0
        Me.CardView1.GridControl = Me.GridControl1
        Me.CardView1.Name = "CardView1"
        Me.CardView1.VertScrollVisibility = DevExpress.XtraGrid.Views.Base.ScrollVisibility.Auto
        '
        'xpcArticoli
        '
        Me.xpcArticoli.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.xpcArticoli.Session = Me.Session1
        '
        'xpcRigOrdine
        '
        Me.xpcRigOrdine.ObjectType = GetType(synoTro.dradeTor.ordineRig)
        Me.xpcRigOrdine.Session = Me.Session1
        '
        'xpcFornitori
        '
        Me.xpcFornitori.ObjectType = GetType(synoTro.dradeTor.fornitore)
        Me.xpcFornitori.Session = Me.Session1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdStampaEtichette)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.ppcStampa)
        Me.LayoutControl1.Controls.Add(Me.cmdEliminaOrdine)
        Me.LayoutControl1.Controls.Add(Me.cmdInviaPerEmail)
        Me.LayoutControl1.Controls.Add(Me.ddbStampa)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(464, 416, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1058, 478)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdStampaEtichette
        '
        Me.cmdStampaEtichette.Image = LocalizedResources.ResourceImage013
        Me.cmdStampaEtichette.Location = New System.Drawing.Point(466, 428)
        Me.cmdStampaEtichette.Name = "cmdStampaEtichette"
        Me.cmdStampaEtichette.Size = New System.Drawing.Size(163, 38)
        Me.cmdStampaEtichette.StyleController = Me.LayoutControl1
        Me.cmdStampaEtichette.TabIndex = 10
        Me.cmdStampaEtichette.Text = "Crea Etichette"
        '
        'ppcStampa
        '
        Me.ppcStampa.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.ppcStampa.Controls.Add(Me.LayoutControl2)
        Me.ppcStampa.Location = New System.Drawing.Point(229, 399)
        Me.ppcStampa.Manager = Me.BarManager1
        Me.ppcStampa.Name = "ppcStampa"
        Me.ppcStampa.Size = New System.Drawing.Size(183, 88)
        Me.ppcStampa.TabIndex = 8
        Me.ppcStampa.Visible = False
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.cmdAnteprima)
        Me.LayoutControl2.Controls.Add(Me.cmdStampa)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = "LayoutControl2"
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(584, 21, 250, 350)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(183, 88)
        Me.LayoutControl2.TabIndex = 0
        Me.LayoutControl2.Text = "LayoutControl2"
        '
        'cmdAnteprima
        '
        Me.cmdAnteprima.Image = LocalizedResources.ResourceImage095
        Me.cmdAnteprima.Location = New System.Drawing.Point(3, 45)
        Me.cmdAnteprima.Name = "cmdAnteprima"
        Me.cmdAnteprima.Size = New System.Drawing.Size(177, 38)
        Me.cmdAnteprima.StyleController = Me.LayoutControl2
        Me.cmdAnteprima.TabIndex = 5
        Me.cmdAnteprima.Tag = "Anteprima"
        Me.cmdAnteprima.Text = "Anteprima"
        '
        'cmdStampa
        '
        Me.cmdStampa.Image = LocalizedResources.ResourceImage096
        Me.cmdStampa.Location = New System.Drawing.Point(3, 3)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(177, 38)
        Me.cmdStampa.StyleController = Me.LayoutControl2
        Me.cmdStampa.TabIndex = 4
        Me.cmdStampa.Tag = "Stampa"
        Me.cmdStampa.Text = "Stampa"
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(183, 88)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdStampa
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(181, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdAnteprima
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(181, 44)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'cmdEliminaOrdine
        '
        Me.cmdEliminaOrdine.Image = LocalizedResources.ResourceImage046
        Me.cmdEliminaOrdine.Location = New System.Drawing.Point(801, 428)
        Me.cmdEliminaOrdine.Margin = New System.Windows.Forms.Padding(5)
        Me.cmdEliminaOrdine.Name = "cmdEliminaOrdine"
        Me.cmdEliminaOrdine.Size = New System.Drawing.Size(245, 38)
        Me.cmdEliminaOrdine.StyleController = Me.LayoutControl1
        Me.cmdEliminaOrdine.TabIndex = 7
        Me.cmdEliminaOrdine.Text = "Elimina Ordine"
        '
        'cmdInviaPerEmail
        '
        Me.cmdInviaPerEmail.Image = LocalizedResources.ResourceImage113
        Me.cmdInviaPerEmail.Location = New System.Drawing.Point(236, 428)
        Me.cmdInviaPerEmail.Margin = New System.Windows.Forms.Padding(5)
        Me.cmdInviaPerEmail.Name = "cmdInviaPerEmail"
        Me.cmdInviaPerEmail.Size = New System.Drawing.Size(226, 38)
        Me.cmdInviaPerEmail.StyleController = Me.LayoutControl1
        Me.cmdInviaPerEmail.TabIndex = 6
        Me.cmdInviaPerEmail.Text = "Invia Per Email a Forniture"
        '
        'ddbStampa
        '
        Me.ddbStampa.DropDownControl = Me.ppcStampa
        Me.ddbStampa.Image = LocalizedResources.ResourceImage095
        Me.ddbStampa.Location = New System.Drawing.Point(12, 428)
        Me.ddbStampa.Margin = New System.Windows.Forms.Padding(5)
        Me.ddbStampa.MaximumSize = New System.Drawing.Size(202, 0)
        Me.ddbStampa.Name = "ddbStampa"
        Me.ddbStampa.Size = New System.Drawing.Size(201, 38)
        Me.ddbStampa.StyleController = Me.LayoutControl1
        Me.ddbStampa.TabIndex = 5
        Me.ddbStampa.Tag = "Anteprima"
        Me.ddbStampa.Text = "Anteprima"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layPrint, Me.layEmail, Me.layDelete, Me.layOrdiniTes, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1058, 478)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layPrint
        '
        Me.layPrint.Control = Me.ddbStampa
        Me.layPrint.CustomizationFormText = "layPrint"
        Me.layPrint.Location = New System.Drawing.Point(0, 416)
        Me.layPrint.Name = "layPrint"
        Me.layPrint.Size = New System.Drawing.Size(205, 42)
        Me.layPrint.Text = "layPrint"
        Me.layPrint.TextSize = New System.Drawing.Size(0, 0)
        Me.layPrint.TextToControlDistance = 0
        Me.layPrint.TextVisible = False
        '
        'layEmail
        '
        Me.layEmail.Control = Me.cmdInviaPerEmail
        Me.layEmail.CustomizationFormText = "layEmail"
        Me.layEmail.Location = New System.Drawing.Point(224, 416)
        Me.layEmail.Name = "layEmail"
        Me.layEmail.Size = New System.Drawing.Size(230, 42)
        Me.layEmail.Text = "layEmail"
        Me.layEmail.TextSize = New System.Drawing.Size(0, 0)
        Me.layEmail.TextToControlDistance = 0
        Me.layEmail.TextVisible = False
        '
        'layDelete
        '
        Me.layDelete.Control = Me.cmdEliminaOrdine
        Me.layDelete.CustomizationFormText = "layDelete"
        Me.layDelete.Location = New System.Drawing.Point(789, 416)
        Me.layDelete.Name = "layDelete"
        Me.layDelete.Size = New System.Drawing.Size(249, 42)
        Me.layDelete.Text = "layDelete"
        Me.layDelete.TextSize = New System.Drawing.Size(0, 0)
        Me.layDelete.TextToControlDistance = 0
        Me.layDelete.TextVisible = False
        '
        'layOrdiniTes
        '
        Me.layOrdiniTes.Control = Me.GridControl1
        Me.layOrdiniTes.CustomizationFormText = "layOrdiniTes"
        Me.layOrdiniTes.Location = New System.Drawing.Point(0, 0)
        Me.layOrdiniTes.Name = "layOrdiniTes"
        Me.layOrdiniTes.Size = New System.Drawing.Size(1038, 416)
        Me.layOrdiniTes.Text = "layOrdiniTes"
        Me.layOrdiniTes.TextSize = New System.Drawing.Size(0, 0)
        Me.layOrdiniTes.TextToControlDistance = 0
        Me.layOrdiniTes.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(621, 416)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(168, 42)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(205, 416)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(19, 42)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdStampaEtichette
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(454, 416)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(167, 42)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'OrderDetailView
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "OrderDetailView"
        Me.Size = New System.Drawing.Size(1058, 478)
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CardView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcRigOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcFornitori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.ppcStampa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ppcStampa.ResumeLayout(False)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEmail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOrdiniTes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdEliminaOrdine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdInviaPerEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ddbStampa As DevExpress.XtraEditors.DropDownButton
    Friend WithEvents layPrint As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layDelete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ppcStampa As DevExpress.XtraBars.PopupControlContainer
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmdAnteprima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdStampa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcFornitori As DevExpress.Xpo.XPCollection
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldataCreazione1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataUltimaModifica1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgid1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnumOrdine1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colchiuso1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnote1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents layOrdiniTes As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colqtaConsegnata As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colqtaOrdinata As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xpcRigOrdine As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcArticoli As DevExpress.Xpo.XPCollection
    Friend WithEvents colIdArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDesArt1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents CardView1 As DevExpress.XtraGrid.Views.Card.CardView
    Friend WithEvents colFornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdStampaEtichette As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem

End Class
