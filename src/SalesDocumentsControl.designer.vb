<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SalesDocumentsControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.GridView2 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colNRiga = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidArt = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collistino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collistinoIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colQta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colPostazione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnumDoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataDoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltotDoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltotDocIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmodalitaPagamento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldata = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltipoDoc = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colStaff = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueStaff = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcStaff = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleIdCliente = New DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit()
        Me.xpClienti = New DevExpress.Xpo.XPCollection(Me.components)
        Me.RepositoryItemGridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colidCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione11 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.gtlArticoli = New DevExpress.XtraGrid.GridControl()
        Me.grvArticoli = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colIdArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDesArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colSommaQta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colTotRigoIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PivotGridControl1 = New DevExpress.XtraPivotGrid.PivotGridControl()
        Me.fieldsoloData = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldmodalitaPagamento = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.fieldtotDocIvato = New DevExpress.XtraPivotGrid.PivotGridField()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.gueClienti = New DevExpress.XtraEditors.GridLookUpEdit()
        Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colidCliente2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione12 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdFiltra = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdElimina = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRefresh = New DevExpress.XtraEditors.SimpleButton()
        Me.dteAData = New DevExpress.XtraEditors.DateEdit()
        Me.dteDaData = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layDaData = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layRefresh = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layElimina = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SimpleSeparator1 = New DevExpress.XtraLayout.SimpleSeparator()
        Me.layFiltra = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layAData = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCliente = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layStampa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.tabDocumenti = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabArticoli = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.tabCassa = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueStaff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcStaff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleIdCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpClienti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.gtlArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gueClienti.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDaData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDaData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layElimina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFiltra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStampa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabDocumenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tabCassa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridView2
        '
        Me.GridView2.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.GridView2.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView2.Appearance.Row.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.GridView2.Appearance.Row.Options.UseFont = True
        Me.GridView2.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colNRiga, Me.colidArt, Me.coldescrizione, Me.collistino, Me.collistinoIvato, Me.colQta})
        Me.GridView2.GridControl = Me.GridControl1
        Me.GridView2.Name = "GridView2"
        Me.GridView2.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView2.OptionsBehavior.ReadOnly = True
        Me.GridView2.OptionsDetail.ShowDetailTabs = False
        Me.GridView2.OptionsView.ShowDetailButtons = False
        Me.GridView2.OptionsView.ShowGroupPanel = False
        Me.GridView2.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colNRiga, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colNRiga
        '
        Me.colNRiga.Caption = StringDecoder.GetString(1379115622)
        Me.colNRiga.FieldName = StringDecoder.GetString(1379115622)
        Me.colNRiga.Name = "colNRiga"
        '
        'colidArt
        '
        Me.colidArt.FieldName = "idArt"
        Me.colidArt.Name = "colidArt"
        Me.colidArt.Visible = True
        Me.colidArt.VisibleIndex = 0
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.Visible = True
        Me.coldescrizione.VisibleIndex = 1
        '
        'collistino
        '
        Me.collistino.FieldName = "prezzoIvato"
        Me.collistino.Name = "collistino"
        '
        'collistinoIvato
        '
        Me.collistinoIvato.DisplayFormat.FormatString = "c2"
        Me.collistinoIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.collistinoIvato.FieldName = StringDecoder.GetString(1379109886)
        Me.collistinoIvato.Name = "collistinoIvato"
        Me.collistinoIvato.Visible = True
        Me.collistinoIvato.VisibleIndex = 2
        '
        'colQta
        '
        Me.colQta.Caption = StringDecoder.GetString(1379116002)
        Me.colQta.FieldName = "qta"
        Me.colQta.Name = "colQta"
        Me.colQta.Visible = True
        Me.colQta.VisibleIndex = 3
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        GridLevelNode1.LevelTemplate = Me.GridView2
        GridLevelNode1.RelationName = "docRigs"
        Me.GridControl1.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl1.Location = New System.Drawing.Point(24, 105)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.gleIdCliente, Me.lueStaff})
        Me.GridControl1.ShowOnlyPredefinedDetails = True
        Me.GridControl1.Size = New System.Drawing.Size(776, 225)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1, Me.GridView2})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.docTes)
        Me.XpCollection1.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colPostazione, Me.colnumDoc, Me.coldataDoc, Me.coltotDoc, Me.coltotDocIvato, Me.colmodalitaPagamento, Me.coldata, Me.coltipoDoc, Me.colStaff, Me.colCliente})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsView.ShowFooter = True
        '
        'colPostazione
        '
        Me.colPostazione.Caption = StringDecoder.GetString(1379116473)
        Me.colPostazione.FieldName = "postazione"
        Me.colPostazione.Name = "colPostazione"
        Me.colPostazione.Visible = True
        Me.colPostazione.VisibleIndex = 1
        '
        'colnumDoc
        '
        Me.colnumDoc.FieldName = "numDoc"
        Me.colnumDoc.Name = "colnumDoc"
        Me.colnumDoc.Visible = True
        Me.colnumDoc.VisibleIndex = 2
        Me.colnumDoc.Width = 65
        '
        'coldataDoc
        '
        Me.coldataDoc.FieldName = "dataCreazione"
        Me.coldataDoc.Name = "coldataDoc"
        Me.coldataDoc.Visible = True
        Me.coldataDoc.VisibleIndex = 0
        Me.coldataDoc.Width = 117
        '
        'coltotDoc
        '
        Me.coltotDoc.DisplayFormat.FormatString = "c2"
        Me.coltotDoc.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coltotDoc.FieldName = "prezzoIvato"
        Me.coltotDoc.Name = "coltotDoc"
        Me.coltotDoc.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Sum, "prezzoIvato", StringDecoder.GetString(1379116306))})
        '
        'coltotDocIvato
        '
        Me.coltotDocIvato.DisplayFormat.FormatString = "c2"
        Me.coltotDocIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coltotDocIvato.FieldName = "prezzoIvatoMeno"
        Me.coltotDocIvato.Name = "coltotDocIvato"
        Me.coltotDocIvato.Summary.AddRange(New DevExpress.XtraGrid.GridSummaryItem() {New DevExpress.XtraGrid.GridColumnSummaryItem(DevExpress.Data.SummaryItemType.Custom, "prezzoIvatoMeno", StringDecoder.GetString(1379116306))})
        Me.coltotDocIvato.Visible = True
        Me.coltotDocIvato.VisibleIndex = 7
        Me.coltotDocIvato.Width = 83
        '
        'colmodalitaPagamento
        '
        Me.colmodalitaPagamento.FieldName = "modalitaPagamento"
        Me.colmodalitaPagamento.Name = "colmodalitaPagamento"
        Me.colmodalitaPagamento.Visible = True
        Me.colmodalitaPagamento.VisibleIndex = 4
        Me.colmodalitaPagamento.Width = 203
        '
        'coldata
        '
        Me.coldata.FieldName = "data"
        Me.coldata.Name = "coldata"
        Me.coldata.OptionsColumn.ReadOnly = True
        '
        'coltipoDoc
        '
        Me.coltipoDoc.FieldName = "tipoDoc"
        Me.coltipoDoc.Name = "coltipoDoc"
        Me.coltipoDoc.Visible = True
        Me.coltipoDoc.VisibleIndex = 3
        Me.coltipoDoc.Width = 85
        '
        'colStaff
        '
        Me.colStaff.Caption = StringDecoder.GetString(1379110637)
        Me.colStaff.ColumnEdit = Me.lueStaff
        Me.colStaff.FieldName = StringDecoder.GetString(1379116275)
        Me.colStaff.Name = "colStaff"
        Me.colStaff.Visible = True
        Me.colStaff.VisibleIndex = 6
        Me.colStaff.Width = 114
        '
        'lueStaff
        '
        Me.lueStaff.AutoHeight = False
        Me.lueStaff.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueStaff.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Codice", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 36, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueStaff.DataSource = Me.xpcStaff
        Me.lueStaff.DisplayMember = "descrizione"
        Me.lueStaff.Name = "lueStaff"
        Me.lueStaff.ValueMember = "idCliente"
        '
        'xpcStaff
        '
        Me.xpcStaff.ObjectType = GetType(synoTro.dradeTor.staff)
        Me.xpcStaff.Session = Me.Session1
        '
        'colCliente
        '
        Me.colCliente.Caption = "Cliente:"
        Me.colCliente.ColumnEdit = Me.gleIdCliente
        Me.colCliente.FieldName = "cliente"
        Me.colCliente.Name = "colCliente"
        Me.colCliente.Visible = True
        Me.colCliente.VisibleIndex = 5
        Me.colCliente.Width = 115
        '
        'gleIdCliente
        '
        Me.gleIdCliente.AutoHeight = False
        Me.gleIdCliente.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleIdCliente.DataSource = Me.xpClienti
        Me.gleIdCliente.DisplayMember = "ragioneSociale"
        Me.gleIdCliente.Name = "gleIdCliente"
        Me.gleIdCliente.ValueMember = "idCliente"
        Me.gleIdCliente.View = Me.RepositoryItemGridLookUpEdit1View
        '
        'xpClienti
        '
        Me.xpClienti.ObjectType = GetType(synoTro.dradeTor.cliente)
        Me.xpClienti.Session = Me.Session1
        '
        'RepositoryItemGridLookUpEdit1View
        '
        Me.RepositoryItemGridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colidCliente, Me.coldescrizione1, Me.coldescrizione11})
        Me.RepositoryItemGridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.RepositoryItemGridLookUpEdit1View.Name = "RepositoryItemGridLookUpEdit1View"
        Me.RepositoryItemGridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.RepositoryItemGridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colidCliente
        '
        Me.colidCliente.FieldName = "idCliente"
        Me.colidCliente.Name = "colidCliente"
        Me.colidCliente.Visible = True
        Me.colidCliente.VisibleIndex = 0
        '
        'coldescrizione1
        '
        Me.coldescrizione1.Caption = "Codice"
        Me.coldescrizione1.FieldName = "descrizione"
        Me.coldescrizione1.Name = "coldescrizione1"
        Me.coldescrizione1.Visible = True
        Me.coldescrizione1.VisibleIndex = 1
        '
        'coldescrizione11
        '
        Me.coldescrizione11.Caption = "Ragione Sociale"
        Me.coldescrizione11.FieldName = "staff"
        Me.coldescrizione11.Name = "coldescrizione11"
        Me.coldescrizione11.Visible = True
        Me.coldescrizione11.VisibleIndex = 2
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.gtlArticoli)
        Me.LayoutControl1.Controls.Add(Me.PivotGridControl1)
        Me.LayoutControl1.Controls.Add(Me.cmdPrint)
        Me.LayoutControl1.Controls.Add(Me.gueClienti)
        Me.LayoutControl1.Controls.Add(Me.cmdFiltra)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.cmdElimina)
        Me.LayoutControl1.Controls.Add(Me.cmdRefresh)
        Me.LayoutControl1.Controls.Add(Me.dteAData)
        Me.LayoutControl1.Controls.Add(Me.dteDaData)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-452, 146, 250, 350)
        Me.LayoutControl1.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(824, 354)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'gtlArticoli
        '
        Me.gtlArticoli.Cursor = System.Windows.Forms.Cursors.Default
        Me.gtlArticoli.Location = New System.Drawing.Point(24, 105)
        Me.gtlArticoli.MainView = Me.grvArticoli
        Me.gtlArticoli.Name = "gtlArticoli"
        Me.gtlArticoli.Size = New System.Drawing.Size(776, 225)
        Me.gtlArticoli.TabIndex = 8
        Me.gtlArticoli.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvArticoli})
        '
        'grvArticoli
        '
        Me.grvArticoli.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colIdArticolo, Me.colDesArticolo, Me.colSommaQta, Me.colTotRigoIvato})
        Me.grvArticoli.GridControl = Me.gtlArticoli
        Me.grvArticoli.Name = "grvArticoli"
        Me.grvArticoli.OptionsView.ShowGroupPanel = False
        '
        'colIdArticolo
        '
        Me.colIdArticolo.Caption = "idArticolo"
        Me.colIdArticolo.FieldName = "idArticolo"
        Me.colIdArticolo.Name = "colIdArticolo"
        Me.colIdArticolo.Visible = True
        Me.colIdArticolo.VisibleIndex = 0
        '
        'colDesArticolo
        '
        Me.colDesArticolo.Caption = "descrizione"
        Me.colDesArticolo.FieldName = "descrizione"
        Me.colDesArticolo.Name = "colDesArticolo"
        Me.colDesArticolo.Visible = True
        Me.colDesArticolo.VisibleIndex = 1
        '
        'colSommaQta
        '
        Me.colSommaQta.Caption = "Somma Qta."
        Me.colSommaQta.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colSommaQta.FieldName = "qta"
        Me.colSommaQta.Name = "colSommaQta"
        Me.colSommaQta.Visible = True
        Me.colSommaQta.VisibleIndex = 2
        '
        'colTotRigoIvato
        '
        Me.colTotRigoIvato.Caption = "Tot. €"
        Me.colTotRigoIvato.DisplayFormat.FormatString = "c2"
        Me.colTotRigoIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colTotRigoIvato.FieldName = "prezzoIvatoMeno"
        Me.colTotRigoIvato.Name = "colTotRigoIvato"
        Me.colTotRigoIvato.Visible = True
        Me.colTotRigoIvato.VisibleIndex = 3
        '
        'PivotGridControl1
        '
        Me.PivotGridControl1.DataSource = Me.XpCollection1
        Me.PivotGridControl1.Fields.AddRange(New DevExpress.XtraPivotGrid.PivotGridField() {Me.fieldsoloData, Me.fieldmodalitaPagamento, Me.fieldtotDocIvato})
        Me.PivotGridControl1.Location = New System.Drawing.Point(24, 105)
        Me.PivotGridControl1.Name = "PivotGridControl1"
        Me.PivotGridControl1.OptionsView.ShowColumnHeaders = False
        Me.PivotGridControl1.OptionsView.ShowDataHeaders = False
        Me.PivotGridControl1.OptionsView.ShowFilterHeaders = False
        Me.PivotGridControl1.Size = New System.Drawing.Size(776, 225)
        Me.PivotGridControl1.TabIndex = 8
        '
        'fieldsoloData
        '
        Me.fieldsoloData.Area = DevExpress.XtraPivotGrid.PivotArea.RowArea
        Me.fieldsoloData.AreaIndex = 0
        Me.fieldsoloData.Caption = "Data"
        Me.fieldsoloData.CellFormat.FormatString = "dd/MM/yyyy"
        Me.fieldsoloData.CellFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.fieldsoloData.FieldName = "data"
        Me.fieldsoloData.GrandTotalText = "Totale"
        Me.fieldsoloData.Name = "fieldsoloData"
        Me.fieldsoloData.ValueFormat.FormatString = "dd/MM/yyyy"
        Me.fieldsoloData.ValueFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.fieldsoloData.Width = 145
        '
        'fieldmodalitaPagamento
        '
        Me.fieldmodalitaPagamento.Area = DevExpress.XtraPivotGrid.PivotArea.ColumnArea
        Me.fieldmodalitaPagamento.AreaIndex = 0
        Me.fieldmodalitaPagamento.FieldName = "modalitaPagamento"
        Me.fieldmodalitaPagamento.Name = "fieldmodalitaPagamento"
        Me.fieldmodalitaPagamento.Width = 167
        '
        'fieldtotDocIvato
        '
        Me.fieldtotDocIvato.Area = DevExpress.XtraPivotGrid.PivotArea.DataArea
        Me.fieldtotDocIvato.AreaIndex = 0
        Me.fieldtotDocIvato.CellFormat.FormatString = "c2"
        Me.fieldtotDocIvato.CellFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.fieldtotDocIvato.EmptyCellText = "0"
        Me.fieldtotDocIvato.FieldName = "prezzoIvatoMeno"
        Me.fieldtotDocIvato.GrandTotalText = "Totale"
        Me.fieldtotDocIvato.Name = "fieldtotDocIvato"
        Me.fieldtotDocIvato.ValueFormat.FormatString = "c2"
        Me.fieldtotDocIvato.ValueFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = LocalizedResources.ResourceImage095
        Me.cmdPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdPrint.Location = New System.Drawing.Point(717, 12)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(47, 55)
        Me.cmdPrint.StyleController = Me.LayoutControl1
        Me.cmdPrint.TabIndex = 4
        Me.cmdPrint.Text = "Stompa Cassa"
        '
        'gueClienti
        '
        Me.gueClienti.Location = New System.Drawing.Point(54, 42)
        Me.gueClienti.Name = "gueClienti"
        Me.gueClienti.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.gueClienti.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gueClienti.Properties.DataSource = Me.xpClienti
        Me.gueClienti.Properties.DisplayMember = "ragioneSociale"
        Me.gueClienti.Properties.NullText = "-Filtra oggetti definiti per :"
        Me.gueClienti.Properties.ValueMember = "idCliente"
        Me.gueClienti.Properties.View = Me.GridLookUpEdit1View
        Me.gueClienti.Size = New System.Drawing.Size(555, 20)
        Me.gueClienti.StyleController = Me.LayoutControl1
        Me.gueClienti.TabIndex = 6
        '
        'GridLookUpEdit1View
        '
        Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colidCliente2, Me.coldescrizione2, Me.coldescrizione12})
        Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
        Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
        Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
        Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
        '
        'colidCliente2
        '
        Me.colidCliente2.FieldName = "idCliente"
        Me.colidCliente2.Name = "colidCliente2"
        Me.colidCliente2.Visible = True
        Me.colidCliente2.VisibleIndex = 0
        '
        'coldescrizione2
        '
        Me.coldescrizione2.Caption = "Codice"
        Me.coldescrizione2.FieldName = "descrizione"
        Me.coldescrizione2.Name = "coldescrizione2"
        Me.coldescrizione2.Visible = True
        Me.coldescrizione2.VisibleIndex = 1
        '
        'coldescrizione12
        '
        Me.coldescrizione12.Caption = "Ragione Sociale"
        Me.coldescrizione12.FieldName = "staff"
        Me.coldescrizione12.Name = "coldescrizione12"
        Me.coldescrizione12.Visible = True
        Me.coldescrizione12.VisibleIndex = 2
        '
        'cmdFiltra
        '
        Me.cmdFiltra.Image = LocalizedResources.ResourceImage064
        Me.cmdFiltra.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdFiltra.Location = New System.Drawing.Point(613, 12)
        Me.cmdFiltra.Name = "cmdFiltra"
        Me.cmdFiltra.Size = New System.Drawing.Size(42, 55)
        Me.cmdFiltra.StyleController = Me.LayoutControl1
        Me.cmdFiltra.TabIndex = 2
        Me.cmdFiltra.Text = "Filtra per..."
        '
        'cmdElimina
        '
        Me.cmdElimina.Image = LocalizedResources.ResourceImage046
        Me.cmdElimina.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdElimina.Location = New System.Drawing.Point(770, 12)
        Me.cmdElimina.Name = "cmdElimina"
        Me.cmdElimina.Size = New System.Drawing.Size(42, 55)
        Me.cmdElimina.StyleController = Me.LayoutControl1
        Me.cmdElimina.TabIndex = 5
        Me.cmdElimina.Text = "Elimina un Documento"
        Me.cmdElimina.ToolTip = "Elimina un Documento"
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Image = LocalizedResources.ResourceImage035
        Me.cmdRefresh.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRefresh.Location = New System.Drawing.Point(659, 12)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(54, 55)
        Me.cmdRefresh.StyleController = Me.LayoutControl1
        Me.cmdRefresh.TabIndex = 3
        Me.cmdRefresh.Text = "Refresh"
        Me.cmdRefresh.ToolTip = StringDecoder.GetString(1379117563)
        '
        'dteAData
        '
        Me.dteAData.EditValue = Nothing
        Me.dteAData.Location = New System.Drawing.Point(354, 12)
        Me.dteAData.Name = "dteAData"
        Me.dteAData.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.dteAData.Properties.Appearance.Options.UseFont = True
        Me.dteAData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAData.Size = New System.Drawing.Size(255, 26)
        Me.dteAData.StyleController = Me.LayoutControl1
        Me.dteAData.TabIndex = 1
        '
        'dteDaData
        '
        Me.dteDaData.EditValue = Nothing
        Me.dteDaData.Location = New System.Drawing.Point(54, 12)
        Me.dteDaData.Name = "dteDaData"
        Me.dteDaData.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 12.0!)
        Me.dteDaData.Properties.Appearance.Options.UseFont = True
        Me.dteDaData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDaData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDaData.Size = New System.Drawing.Size(254, 26)
        Me.dteDaData.StyleController = Me.LayoutControl1
        Me.dteDaData.TabIndex = 0
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layDaData, Me.layRefresh, Me.layElimina, Me.SimpleSeparator1, Me.layFiltra, Me.layAData, Me.layCliente, Me.layStampa, Me.TabbedControlGroup1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 354)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layDaData
        '
        Me.layDaData.Control = Me.dteDaData
        Me.layDaData.CustomizationFormText = "Da Data"
        Me.layDaData.Location = New System.Drawing.Point(0, 0)
        Me.layDaData.Name = "layDaData"
        Me.layDaData.Size = New System.Drawing.Size(300, 30)
        Me.layDaData.Text = "Da Data"
        Me.layDaData.TextSize = New System.Drawing.Size(39, 13)
        '
        'layRefresh
        '
        Me.layRefresh.Control = Me.cmdRefresh
        Me.layRefresh.CustomizationFormText = "layRefresh"
        Me.layRefresh.Location = New System.Drawing.Point(647, 0)
        Me.layRefresh.Name = "layRefresh"
        Me.layRefresh.Size = New System.Drawing.Size(58, 59)
        Me.layRefresh.Text = "layRefresh"
        Me.layRefresh.TextSize = New System.Drawing.Size(0, 0)
        Me.layRefresh.TextToControlDistance = 0
        Me.layRefresh.TextVisible = False
        '
        'layElimina
        '
        Me.layElimina.Control = Me.cmdElimina
        Me.layElimina.CustomizationFormText = "layElimina"
        Me.layElimina.Location = New System.Drawing.Point(758, 0)
        Me.layElimina.MinSize = New System.Drawing.Size(46, 42)
        Me.layElimina.Name = "layElimina"
        Me.layElimina.Size = New System.Drawing.Size(46, 59)
        Me.layElimina.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layElimina.Text = "layElimina"
        Me.layElimina.TextSize = New System.Drawing.Size(0, 0)
        Me.layElimina.TextToControlDistance = 0
        Me.layElimina.TextVisible = False
        '
        'SimpleSeparator1
        '
        Me.SimpleSeparator1.AllowHotTrack = False
        Me.SimpleSeparator1.CustomizationFormText = "SimpleSeparator1"
        Me.SimpleSeparator1.Location = New System.Drawing.Point(756, 0)
        Me.SimpleSeparator1.Name = "SimpleSeparator1"
        Me.SimpleSeparator1.Size = New System.Drawing.Size(2, 59)
        Me.SimpleSeparator1.Text = "SimpleSeparator1"
        '
        'layFiltra
        '
        Me.layFiltra.Control = Me.cmdFiltra
        Me.layFiltra.CustomizationFormText = "layFiltra"
        Me.layFiltra.Location = New System.Drawing.Point(601, 0)
        Me.layFiltra.Name = "layFiltra"
        Me.layFiltra.Size = New System.Drawing.Size(46, 59)
        Me.layFiltra.Text = "layFiltra"
        Me.layFiltra.TextSize = New System.Drawing.Size(0, 0)
        Me.layFiltra.TextToControlDistance = 0
        Me.layFiltra.TextVisible = False
        '
        'layAData
        '
        Me.layAData.Control = Me.dteAData
        Me.layAData.CustomizationFormText = "A Data"
        Me.layAData.Location = New System.Drawing.Point(300, 0)
        Me.layAData.Name = "layAData"
        Me.layAData.Size = New System.Drawing.Size(301, 30)
        Me.layAData.Text = "A Data"
        Me.layAData.TextSize = New System.Drawing.Size(39, 13)
        '
        'layCliente
        '
        Me.layCliente.Control = Me.gueClienti
        Me.layCliente.CustomizationFormText = "Cliente:"
        Me.layCliente.Location = New System.Drawing.Point(0, 30)
        Me.layCliente.Name = "layCliente"
        Me.layCliente.Size = New System.Drawing.Size(601, 29)
        Me.layCliente.Text = "Cliente:"
        Me.layCliente.TextSize = New System.Drawing.Size(39, 13)
        '
        'layStampa
        '
        Me.layStampa.Control = Me.cmdPrint
        Me.layStampa.CustomizationFormText = "layStampa"
        Me.layStampa.Location = New System.Drawing.Point(705, 0)
        Me.layStampa.Name = "layStampa"
        Me.layStampa.Size = New System.Drawing.Size(51, 59)
        Me.layStampa.Text = "layStampa"
        Me.layStampa.TextSize = New System.Drawing.Size(0, 0)
        Me.layStampa.TextToControlDistance = 0
        Me.layStampa.TextVisible = False
        Me.layStampa.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 59)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.tabCassa
        Me.TabbedControlGroup1.SelectedTabPageIndex = 2
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(804, 275)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.tabDocumenti, Me.tabArticoli, Me.tabCassa})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'tabDocumenti
        '
        Me.tabDocumenti.CustomizationFormText = "Documenti"
        Me.tabDocumenti.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layGrid})
        Me.tabDocumenti.Location = New System.Drawing.Point(0, 0)
        Me.tabDocumenti.Name = "tabDocumenti"
        Me.tabDocumenti.Size = New System.Drawing.Size(780, 229)
        Me.tabDocumenti.Text = "Documenti"
        '
        'layGrid
        '
        Me.layGrid.Control = Me.GridControl1
        Me.layGrid.CustomizationFormText = "layGrid"
        Me.layGrid.Location = New System.Drawing.Point(0, 0)
        Me.layGrid.Name = "layGrid"
        Me.layGrid.Size = New System.Drawing.Size(780, 229)
        Me.layGrid.Text = "layGrid"
        Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid.TextToControlDistance = 0
        Me.layGrid.TextVisible = False
        '
        'tabArticoli
        '
        Me.tabArticoli.CustomizationFormText = "Articoli"
        Me.tabArticoli.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2})
        Me.tabArticoli.Location = New System.Drawing.Point(0, 0)
        Me.tabArticoli.Name = "tabArticoli"
        Me.tabArticoli.Size = New System.Drawing.Size(780, 229)
        Me.tabArticoli.Text = "Articoli"
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.gtlArticoli
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(780, 229)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'tabCassa
        '
        Me.tabCassa.CustomizationFormText = "Dati Cassa (per giorno)"
        Me.tabCassa.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.tabCassa.Location = New System.Drawing.Point(0, 0)
        Me.tabCassa.Name = "tabCassa"
        Me.tabCassa.Size = New System.Drawing.Size(780, 229)
        Me.tabCassa.Text = "Dati Cassa (per giorno)"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.PivotGridControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(780, 229)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'SalesDocumentsControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "SalesDocumentsControl"
        Me.Size = New System.Drawing.Size(824, 354)
        CType(Me.GridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueStaff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcStaff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleIdCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpClienti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemGridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.gtlArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PivotGridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gueClienti.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDaData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDaData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layElimina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SimpleSeparator1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFiltra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStampa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabDocumenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tabCassa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmdRefresh As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents dteAData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteDaData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layDaData As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layAData As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layRefresh As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdElimina As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layElimina As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SimpleSeparator1 As DevExpress.XtraLayout.SimpleSeparator
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridView2 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colidArt As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colQta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnumDoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataDoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltotDoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltotDocIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmodalitaPagamento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldata As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltipoDoc As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xpClienti As DevExpress.Xpo.XPCollection
    Friend WithEvents gleIdCliente As DevExpress.XtraEditors.Repository.RepositoryItemGridLookUpEdit
    Friend WithEvents RepositoryItemGridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdFiltra As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layFiltra As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents gueClienti As DevExpress.XtraEditors.GridLookUpEdit
    Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layCliente As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colidCliente2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layStampa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colNRiga As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colStaff As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione11 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione12 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xpcStaff As DevExpress.Xpo.XPCollection
    Friend WithEvents lueStaff As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents PivotGridControl1 As DevExpress.XtraPivotGrid.PivotGridControl
    Friend WithEvents fieldsoloData As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldmodalitaPagamento As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents fieldtotDocIvato As DevExpress.XtraPivotGrid.PivotGridField
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents tabCassa As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabDocumenti As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents tabArticoli As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents gtlArticoli As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvArticoli As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colIdArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDesArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colSommaQta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colTotRigoIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPostazione As DevExpress.XtraGrid.Columns.GridColumn
End Class
