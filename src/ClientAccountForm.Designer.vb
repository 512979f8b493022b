Partial Public NotInheritable Class ClientAccountForm
    Inherits SalonEditForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione componenti.
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ClientAccountForm))
        Me.SecondaryLinesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ExtraColumnOne = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExtraColumnTwo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExtraColumnThree = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExtraColumnFour = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExtraColumnFive = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LinesGrid = New DevExpress.XtraGrid.GridControl()
        Me.LinesCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.LinesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LineQuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineProductColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LinePriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineDiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineTotalColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LineNoteColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DataCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.LayoutControl = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.ActionButton = New DevExpress.XtraEditors.SimpleButton()
        Me.BalanceLabel = New DevExpress.XtraEditors.LabelControl()
        Me.ConfirmButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AccountsButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AccountsGrid = New DevExpress.XtraGrid.GridControl()
        Me.AccountsCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.AccountsGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.AccountDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountAmountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountNotesColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountStatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AccountOwnerColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TypeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.TypesCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.MainCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SurnameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ExportButton = New DevExpress.XtraEditors.SimpleButton()
        Me.PrintButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddAccountButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SecondaryButton = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArchiveGrid = New DevExpress.XtraGrid.GridControl()
        Me.ArchiveView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArchiveIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArchiveNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArchiveDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArchiveStatusColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ReferenceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.TitleEdit = New DevExpress.XtraEditors.TextEdit()
        Me.QuantitySpin = New DevExpress.XtraEditors.SpinEdit()
        Me.CodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.AddressEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PhoneEdit = New DevExpress.XtraEditors.TextEdit()
        Me.EmailEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CityEdit = New DevExpress.XtraEditors.TextEdit()
        Me.PostalCodeEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CountryEdit = New DevExpress.XtraEditors.TextEdit()
        Me.NotesEdit = New DevExpress.XtraEditors.TextEdit()
        Me.StartDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.EndDateEdit = New DevExpress.XtraEditors.DateEdit()
        Me.CommentsMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.StatusCombo = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.MainTabGroup = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.FooterGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.SaveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemTwo = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SpacerItemThree = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ButtonsItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemFour = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ButtonsSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DetailsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TitleItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.QuantityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressLineItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DiscountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TaxItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TotalItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.NoteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DateItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItemOne = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.PhoneEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmailItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PhoneItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddressItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CityItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CountryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ReferenceEditItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TypeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LinesGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LinesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ArchiveItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddAccountItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ContactItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.NameItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.PhoneItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailsGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ReferenceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AccountsGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.NotesItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmailItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AccountsSpacer = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.SearchItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BalanceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArchiveCollection = New DevExpress.Xpo.XPCollection(Me._components)
        Me.SexItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SecondaryLinesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.AccountsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountsCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountsGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypesCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArchiveGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArchiveView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantitySpin.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CommentsMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.StatusCombo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainTabGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemTwo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemThree, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonsItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemFour, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonsSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressLineItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiscountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotalItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItemOne, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CountryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceEditItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LinesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArchiveItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddAccountItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ContactItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PhoneItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ReferenceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountsGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AccountsSpacer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArchiveCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SexItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SecondaryLinesView
        '
        Me.SecondaryLinesView.ChildGridLevelName = StringDecoder.GetString(1379118084)
        Me.SecondaryLinesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ExtraColumnOne, Me.ExtraColumnTwo, Me.ExtraColumnThree, Me.ExtraColumnFour, Me.ExtraColumnFive})
        Me.SecondaryLinesView.GridControl = Me.LinesGrid
        Me.SecondaryLinesView.Name = StringDecoder.GetString(1379115542)
        Me.SecondaryLinesView.OptionsView.ShowGroupPanel = False
        '
        'ExtraColumnOne
        '
        Me.ExtraColumnOne.Caption = StringDecoder.GetString(1379127651)
        Me.ExtraColumnOne.FieldName = StringDecoder.GetString(1379115587)
        Me.ExtraColumnOne.Name = StringDecoder.GetString(1379081427)
        Me.ExtraColumnOne.Visible = True
        Me.ExtraColumnOne.VisibleIndex = 0
        Me.ExtraColumnOne.Width = 111
        '
        'ExtraColumnTwo
        '
        Me.ExtraColumnTwo.Caption = StringDecoder.GetString(1379117039)
        Me.ExtraColumnTwo.FieldName = StringDecoder.GetString(1379137468)
        Me.ExtraColumnTwo.Name = StringDecoder.GetString(1379081254)
        Me.ExtraColumnTwo.Visible = True
        Me.ExtraColumnTwo.VisibleIndex = 1
        Me.ExtraColumnTwo.Width = 331
        '
        'ExtraColumnThree
        '
        Me.ExtraColumnThree.Caption = StringDecoder.GetString(1379110347)
        Me.ExtraColumnThree.FieldName = StringDecoder.GetString(1379109689)
        Me.ExtraColumnThree.Name = StringDecoder.GetString(1379081276)
        Me.ExtraColumnThree.Visible = True
        Me.ExtraColumnThree.VisibleIndex = 2
        Me.ExtraColumnThree.Width = 86
        '
        'ExtraColumnFour
        '
        Me.ExtraColumnFour.Caption = StringDecoder.GetString(1379081226)
        Me.ExtraColumnFour.DisplayFormat.FormatString = StringDecoder.GetString(1379119272)
        Me.ExtraColumnFour.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ExtraColumnFour.FieldName = StringDecoder.GetString(1379109886)
        Me.ExtraColumnFour.Name = StringDecoder.GetString(1379081241)
        Me.ExtraColumnFour.Visible = True
        Me.ExtraColumnFour.VisibleIndex = 3
        Me.ExtraColumnFour.Width = 152
        '
        'ExtraColumnFive
        '
        Me.ExtraColumnFive.Caption = StringDecoder.GetString(1379081326)
        Me.ExtraColumnFive.DisplayFormat.FormatString = StringDecoder.GetString(1379119272)
        Me.ExtraColumnFive.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ExtraColumnFive.FieldName = StringDecoder.GetString(1379081341)
        Me.ExtraColumnFive.Name = StringDecoder.GetString(1379081341)
        Me.ExtraColumnFive.UnboundExpression = StringDecoder.GetString(1379081295)
        Me.ExtraColumnFive.UnboundType = DevExpress.Data.UnboundColumnType.[Decimal]
        Me.ExtraColumnFive.Visible = True
        Me.ExtraColumnFive.VisibleIndex = 4
        Me.ExtraColumnFive.Width = 162
        '
        'LinesGrid
        '
        Me.LinesGrid.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.LinesGrid.DataSource = Me.LinesCollection
        GridLevelNode1.LevelTemplate = Me.SecondaryLinesView
        GridLevelNode1.RelationName = StringDecoder.GetString(1379116459)
        Me.LinesGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.LinesGrid.Location = New System.Drawing.Point(17, 39)
        Me.LinesGrid.MainView = Me.LinesView
        Me.LinesGrid.MenuManager = Me.BarManager1
        Me.LinesGrid.Name = StringDecoder.GetString(1379114515)
        Me.LinesGrid.ShowOnlyPredefinedDetails = True
        Me.LinesGrid.Size = New System.Drawing.Size(860, 418)
        Me.LinesGrid.TabIndex = 22
        Me.LinesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.LinesView, Me.SecondaryLinesView})
        '
        'LinesCollection
        '
        Me.LinesCollection.ObjectType = GetType(synoTro.dradeTor.docTes)
        Me.LinesCollection.Session = Me.Session1
        Me.LinesCollection.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty(StringDecoder.GetString(1379082154), DevExpress.Xpo.DB.SortingDirection.Descending)})
        '
        'LinesView
        '
        Me.LinesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.LineQuantityColumn, Me.LineProductColumn, Me.LinePriceColumn, Me.LineDiscountColumn, Me.LineTotalColumn, Me.LineNoteColumn})
        Me.LinesView.GridControl = Me.LinesGrid
        Me.LinesView.Name = StringDecoder.GetString(1379114596)
        Me.LinesView.OptionsDetail.ShowDetailTabs = False
        Me.LinesView.OptionsView.ShowGroupPanel = False
        '
        'LineQuantityColumn
        '
        Me.LineQuantityColumn.FieldName = StringDecoder.GetString(1379116502)
        Me.LineQuantityColumn.Name = StringDecoder.GetString(1379116324)
        Me.LineQuantityColumn.Visible = True
        Me.LineQuantityColumn.VisibleIndex = 1
        '
        'LineProductColumn
        '
        Me.LineProductColumn.FieldName = StringDecoder.GetString(1379116539)
        Me.LineProductColumn.Name = StringDecoder.GetString(1379116486)
        Me.LineProductColumn.Visible = True
        Me.LineProductColumn.VisibleIndex = 0
        '
        'LinePriceColumn
        '
        Me.LinePriceColumn.DisplayFormat.FormatString = StringDecoder.GetString(1379119272)
        Me.LinePriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.LinePriceColumn.FieldName = StringDecoder.GetString(1379116385)
        Me.LinePriceColumn.Name = StringDecoder.GetString(1379116403)
        Me.LinePriceColumn.Visible = True
        Me.LinePriceColumn.VisibleIndex = 3
        '
        'LineDiscountColumn
        '
        Me.LineDiscountColumn.FieldName = StringDecoder.GetString(1379116358)
        Me.LineDiscountColumn.Name = StringDecoder.GetString(1379116382)
        '
        'LineTotalColumn
        '
        Me.LineTotalColumn.FieldName = StringDecoder.GetString(1379082170)
        Me.LineTotalColumn.Name = StringDecoder.GetString(1379090446)
        Me.LineTotalColumn.Visible = True
        Me.LineTotalColumn.VisibleIndex = 2
        '
        'LineNoteColumn
        '
        Me.LineNoteColumn.FieldName = StringDecoder.GetString(1379116178)
        Me.LineNoteColumn.Name = StringDecoder.GetString(1379116256)
        '
        'DataCollection
        '
        Me.DataCollection.LoadingEnabled = False
        Me.DataCollection.ObjectType = GetType(synoTro.dradeTor.cliente)
        Me.DataCollection.Session = Me.Session1
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ActionButton)
        Me.LayoutControl.Controls.Add(Me.BalanceLabel)
        Me.LayoutControl.Controls.Add(Me.ConfirmButton)
        Me.LayoutControl.Controls.Add(Me.AccountsButton)
        Me.LayoutControl.Controls.Add(Me.AccountsGrid)
        Me.LayoutControl.Controls.Add(Me.TypeLookup)
        Me.LayoutControl.Controls.Add(Me.MainGrid)
        Me.LayoutControl.Controls.Add(Me.ExportButton)
        Me.LayoutControl.Controls.Add(Me.PrintButton)
        Me.LayoutControl.Controls.Add(Me.AddAccountButton)
        Me.LayoutControl.Controls.Add(Me.SecondaryButton)
        Me.LayoutControl.Controls.Add(Me.SearchEdit)
        Me.LayoutControl.Controls.Add(Me.ArchiveGrid)
        Me.LayoutControl.Controls.Add(Me.SaveButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.LinesGrid)
        Me.LayoutControl.Controls.Add(Me.ReferenceEdit)
        Me.LayoutControl.Controls.Add(Me.TitleEdit)
        Me.LayoutControl.Controls.Add(Me.QuantitySpin)
        Me.LayoutControl.Controls.Add(Me.CodeEdit)
        Me.LayoutControl.Controls.Add(Me.DescriptionEdit)
        Me.LayoutControl.Controls.Add(Me.AddressEdit)
        Me.LayoutControl.Controls.Add(Me.PhoneEdit)
        Me.LayoutControl.Controls.Add(Me.EmailEdit)
        Me.LayoutControl.Controls.Add(Me.CityEdit)
        Me.LayoutControl.Controls.Add(Me.PostalCodeEdit)
        Me.LayoutControl.Controls.Add(Me.CountryEdit)
        Me.LayoutControl.Controls.Add(Me.NotesEdit)
        Me.LayoutControl.Controls.Add(Me.StartDateEdit)
        Me.LayoutControl.Controls.Add(Me.EndDateEdit)
        Me.LayoutControl.Controls.Add(Me.CommentsMemo)
        Me.LayoutControl.Controls.Add(Me.StatusCombo)
        Me.LayoutControl.DataSource = Me.DataCollection
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 55)
        Me.LayoutControl.Name = StringDecoder.GetString(1379090618)
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-894, 196, 457, 657)
        Me.LayoutControl.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(894, 498)
        Me.LayoutControl.TabIndex = 5
        Me.LayoutControl.Text = StringDecoder.GetString(1379090618)
        '
        'ActionButton
        '
        Me.ActionButton.Image = CType(resources.GetObject(StringDecoder.GetString(1379082137)), System.Drawing.Image)
        Me.ActionButton.Location = New System.Drawing.Point(17, 114)
        Me.ActionButton.Name = StringDecoder.GetString(1379082177)
        Me.ActionButton.Size = New System.Drawing.Size(296, 38)
        Me.ActionButton.StyleController = Me.LayoutControl
        Me.ActionButton.TabIndex = 37
        Me.ActionButton.Text = StringDecoder.GetString(1379082019)
        '
        'BalanceLabel
        '
        Me.BalanceLabel.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.BalanceLabel.Location = New System.Drawing.Point(202, 466)
        Me.BalanceLabel.Name = StringDecoder.GetString(1379081986)
        Me.BalanceLabel.Size = New System.Drawing.Size(680, 20)
        Me.BalanceLabel.StyleController = Me.LayoutControl
        Me.BalanceLabel.TabIndex = 36
        Me.BalanceLabel.Text = StringDecoder.GetString(1379108647)
        '
        'ConfirmButton
        '
        Me.ConfirmButton.Image = LocalizedResources.ResourceImage121
        Me.ConfirmButton.Location = New System.Drawing.Point(141, 39)
        Me.ConfirmButton.Name = StringDecoder.GetString(1379082011)
        Me.ConfirmButton.Size = New System.Drawing.Size(126, 38)
        Me.ConfirmButton.StyleController = Me.LayoutControl
        Me.ConfirmButton.TabIndex = 35
        Me.ConfirmButton.Text = StringDecoder.GetString(1379117453)
        '
        'AccountsButton
        '
        Me.AccountsButton.Image = LocalizedResources.ResourceImage093
        Me.AccountsButton.Location = New System.Drawing.Point(17, 39)
        Me.AccountsButton.Name = StringDecoder.GetString(1379082099)
        Me.AccountsButton.Size = New System.Drawing.Size(120, 38)
        Me.AccountsButton.StyleController = Me.LayoutControl
        Me.AccountsButton.TabIndex = 34
        Me.AccountsButton.Text = StringDecoder.GetString(1379082054)
        '
        'AccountsGrid
        '
        Me.AccountsGrid.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.AccountsGrid.DataSource = Me.AccountsCollection
        Me.AccountsGrid.Location = New System.Drawing.Point(17, 81)
        Me.AccountsGrid.MainView = Me.AccountsGridView
        Me.AccountsGrid.MenuManager = Me.BarManager1
        Me.AccountsGrid.Name = StringDecoder.GetString(1379082071)
        Me.AccountsGrid.Size = New System.Drawing.Size(860, 376)
        Me.AccountsGrid.TabIndex = 33
        Me.AccountsGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.AccountsGridView})
        '
        'AccountsCollection
        '
        Me.AccountsCollection.ObjectType = GetType(synoTro.dradeTor.fidelityPunto)
        Me.AccountsCollection.Session = Me.Session1
        '
        'AccountsGridView
        '
        Me.AccountsGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.AccountDateColumn, Me.AccountAmountColumn, Me.AccountTypeColumn, Me.AccountNotesColumn, Me.AccountStatusColumn, Me.AccountIdColumn, Me.AccountOwnerColumn})
        Me.AccountsGridView.GridControl = Me.AccountsGrid
        Me.AccountsGridView.Name = StringDecoder.GetString(1379081896)
        Me.AccountsGridView.OptionsBehavior.ReadOnly = True
        Me.AccountsGridView.OptionsDetail.EnableMasterViewMode = False
        Me.AccountsGridView.OptionsView.ShowGroupPanel = False
        '
        'AccountDateColumn
        '
        Me.AccountDateColumn.FieldName = StringDecoder.GetString(1379106980)
        Me.AccountDateColumn.Name = StringDecoder.GetString(1379081913)
        Me.AccountDateColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'AccountAmountColumn
        '
        Me.AccountAmountColumn.Caption = StringDecoder.GetString(1379081860)
        Me.AccountAmountColumn.FieldName = StringDecoder.GetString(1379102522)
        Me.AccountAmountColumn.Name = StringDecoder.GetString(1379081884)
        Me.AccountAmountColumn.Visible = True
        Me.AccountAmountColumn.VisibleIndex = 0
        Me.AccountAmountColumn.Width = 190
        '
        'AccountTypeColumn
        '
        Me.AccountTypeColumn.Caption = StringDecoder.GetString(1379081973)
        Me.AccountTypeColumn.FieldName = StringDecoder.GetString(1379081925)
        Me.AccountTypeColumn.Name = StringDecoder.GetString(1379081944)
        Me.AccountTypeColumn.Visible = True
        Me.AccountTypeColumn.VisibleIndex = 1
        Me.AccountTypeColumn.Width = 83
        '
        'AccountNotesColumn
        '
        Me.AccountNotesColumn.FieldName = StringDecoder.GetString(1379081770)
        Me.AccountNotesColumn.Name = StringDecoder.GetString(1379081782)
        Me.AccountNotesColumn.Visible = True
        Me.AccountNotesColumn.VisibleIndex = 3
        Me.AccountNotesColumn.Width = 98
        '
        'AccountStatusColumn
        '
        Me.AccountStatusColumn.FieldName = StringDecoder.GetString(1379081735)
        Me.AccountStatusColumn.Name = StringDecoder.GetString(1379081744)
        '
        'AccountIdColumn
        '
        Me.AccountIdColumn.FieldName = StringDecoder.GetString(1379081758)
        Me.AccountIdColumn.Name = StringDecoder.GetString(1379081839)
        Me.AccountIdColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'AccountOwnerColumn
        '
        Me.AccountOwnerColumn.Caption = StringDecoder.GetString(1379081793)
        Me.AccountOwnerColumn.FieldName = StringDecoder.GetString(1379081821)
        Me.AccountOwnerColumn.Name = StringDecoder.GetString(1379103877)
        Me.AccountOwnerColumn.Visible = True
        Me.AccountOwnerColumn.VisibleIndex = 2
        Me.AccountOwnerColumn.Width = 471
        '
        'TypeLookup
        '
        Me.TypeLookup.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074493), True))
        Me.TypeLookup.Location = New System.Drawing.Point(93, 231)
        Me.TypeLookup.MenuManager = Me.BarManager1
        Me.TypeLookup.Name = StringDecoder.GetString(1379074451)
        Me.TypeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379074534), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.TypeLookup.Properties.DataSource = Me.TypesCollection
        Me.TypeLookup.Properties.DisplayMember = StringDecoder.GetString(1379137468)
        Me.TypeLookup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.TypeLookup.Properties.ValueMember = StringDecoder.GetString(1379106980)
        Me.TypeLookup.Size = New System.Drawing.Size(784, 20)
        Me.TypeLookup.StyleController = Me.LayoutControl
        Me.TypeLookup.TabIndex = 32
        '
        'TypesCollection
        '
        Me.TypesCollection.ObjectType = GetType(synoTro.dradeTor.tipoCliente)
        Me.TypesCollection.Session = Me.Session1
        '
        'MainGrid
        '
        Me.MainGrid.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.MainGrid.DataSource = Me.MainCollection
        Me.MainGrid.Location = New System.Drawing.Point(17, 39)
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.MenuManager = Me.BarManager1
        Me.MainGrid.Name = StringDecoder.GetString(1379074555)
        Me.MainGrid.Size = New System.Drawing.Size(860, 418)
        Me.MainGrid.TabIndex = 31
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'MainCollection
        '
        Me.MainCollection.ObjectType = GetType(synoTro.dradeTor.clienteServizi)
        Me.MainCollection.Session = Me.Session1
        '
        'MainGridView
        '
        Me.MainGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstColumn, Me.SurnameColumn, Me.CityColumn, Me.DateColumn})
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.Name = StringDecoder.GetString(1379074513)
        Me.MainGridView.OptionsDetail.EnableMasterViewMode = False
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        Me.MainGridView.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.FirstColumn, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'FirstColumn
        '
        Me.FirstColumn.FieldName = StringDecoder.GetString(1379107278)
        Me.FirstColumn.Name = StringDecoder.GetString(1379108923)
        Me.FirstColumn.OptionsColumn.ShowInCustomizationForm = False
        '
        'SurnameColumn
        '
        Me.SurnameColumn.Caption = StringDecoder.GetString(1379114612)
        Me.SurnameColumn.FieldName = StringDecoder.GetString(1379090484)
        Me.SurnameColumn.Name = StringDecoder.GetString(1379127651)
        Me.SurnameColumn.Visible = True
        Me.SurnameColumn.VisibleIndex = 0
        '
        'CityColumn
        '
        Me.CityColumn.Caption = StringDecoder.GetString(1379117039)
        Me.CityColumn.FieldName = StringDecoder.GetString(1379090528)
        Me.CityColumn.Name = StringDecoder.GetString(1379107324)
        Me.CityColumn.Visible = True
        Me.CityColumn.VisibleIndex = 1
        '
        'DateColumn
        '
        Me.DateColumn.DisplayFormat.FormatString = StringDecoder.GetString(1379116874)
        Me.DateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.DateColumn.FieldName = StringDecoder.GetString(1379074340)
        Me.DateColumn.Name = StringDecoder.GetString(1379074360)
        Me.DateColumn.Visible = True
        Me.DateColumn.VisibleIndex = 2
        '
        'ExportButton
        '
        Me.ExportButton.Image = CType(resources.GetObject(StringDecoder.GetString(1379074321)), System.Drawing.Image)
        Me.ExportButton.Location = New System.Drawing.Point(713, 39)
        Me.ExportButton.Name = StringDecoder.GetString(1379074408)
        Me.ExportButton.Size = New System.Drawing.Size(164, 38)
        Me.ExportButton.StyleController = Me.LayoutControl
        Me.ExportButton.TabIndex = 30
        Me.ExportButton.Text = StringDecoder.GetString(1379074429)
        '
        'PrintButton
        '
        Me.PrintButton.Image = CType(resources.GetObject(StringDecoder.GetString(1379074385)), System.Drawing.Image)
        Me.PrintButton.Location = New System.Drawing.Point(526, 39)
        Me.PrintButton.Name = StringDecoder.GetString(1379108713)
        Me.PrintButton.Size = New System.Drawing.Size(183, 38)
        Me.PrintButton.StyleController = Me.LayoutControl
        Me.PrintButton.TabIndex = 29
        Me.PrintButton.Text = StringDecoder.GetString(1379106210)
        '
        'AddAccountButton
        '
        Me.AddAccountButton.Image = CType(resources.GetObject(StringDecoder.GetString(1379074216)), System.Drawing.Image)
        Me.AddAccountButton.Location = New System.Drawing.Point(17, 39)
        Me.AddAccountButton.Name = StringDecoder.GetString(1379074237)
        Me.AddAccountButton.Size = New System.Drawing.Size(111, 38)
        Me.AddAccountButton.StyleController = Me.LayoutControl
        Me.AddAccountButton.TabIndex = 28
        Me.AddAccountButton.Text = StringDecoder.GetString(1379082054)
        '
        'SecondaryButton
        '
        Me.SecondaryButton.Image = CType(resources.GetObject(StringDecoder.GetString(1379074184)), System.Drawing.Image)
        Me.SecondaryButton.Location = New System.Drawing.Point(132, 39)
        Me.SecondaryButton.Name = StringDecoder.GetString(1379116799)
        Me.SecondaryButton.Size = New System.Drawing.Size(131, 38)
        Me.SecondaryButton.StyleController = Me.LayoutControl
        Me.SecondaryButton.TabIndex = 27
        Me.SecondaryButton.Text = StringDecoder.GetString(1379116748)
        '
        'SearchEdit
        '
        Me.SearchEdit.Location = New System.Drawing.Point(88, 466)
        Me.SearchEdit.MenuManager = Me.BarManager1
        Me.SearchEdit.Name = StringDecoder.GetString(1379105503)
        Me.SearchEdit.Properties.DisplayFormat.FormatString = StringDecoder.GetString(1379119272)
        Me.SearchEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.SearchEdit.Size = New System.Drawing.Size(110, 20)
        Me.SearchEdit.StyleController = Me.LayoutControl
        Me.SearchEdit.TabIndex = 26
        '
        'ArchiveGrid
        '
        Me.ArchiveGrid.Cursor = System.Windows.Forms.Cursors.[Default]
        Me.ArchiveGrid.Location = New System.Drawing.Point(17, 81)
        Me.ArchiveGrid.MainView = Me.ArchiveView
        Me.ArchiveGrid.MenuManager = Me.BarManager1
        Me.ArchiveGrid.Name = StringDecoder.GetString(1379074207)
        Me.ArchiveGrid.Size = New System.Drawing.Size(860, 376)
        Me.ArchiveGrid.TabIndex = 25
        Me.ArchiveGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArchiveView})
        '
        'ArchiveView
        '
        Me.ArchiveView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArchiveIdColumn, Me.ArchiveNameColumn, Me.ArchiveDateColumn, Me.ArchiveStatusColumn})
        Me.ArchiveView.GridControl = Me.ArchiveGrid
        Me.ArchiveView.Name = StringDecoder.GetString(1379074284)
        Me.ArchiveView.OptionsBehavior.ReadOnly = True
        Me.ArchiveView.OptionsDetail.EnableMasterViewMode = False
        Me.ArchiveView.OptionsSelection.MultiSelect = True
        Me.ArchiveView.OptionsView.ShowGroupPanel = False
        '
        'ArchiveIdColumn
        '
        Me.ArchiveIdColumn.Caption = StringDecoder.GetString(1379136500)
        Me.ArchiveIdColumn.FieldName = StringDecoder.GetString(1379102522)
        Me.ArchiveIdColumn.Name = StringDecoder.GetString(1379074300)
        Me.ArchiveIdColumn.Visible = True
        Me.ArchiveIdColumn.VisibleIndex = 0
        '
        'ArchiveNameColumn
        '
        Me.ArchiveNameColumn.Caption = StringDecoder.GetString(1379081973)
        Me.ArchiveNameColumn.FieldName = StringDecoder.GetString(1379074257)
        Me.ArchiveNameColumn.Name = StringDecoder.GetString(1379074266)
        Me.ArchiveNameColumn.Visible = True
        Me.ArchiveNameColumn.VisibleIndex = 1
        '
        'ArchiveDateColumn
        '
        Me.ArchiveDateColumn.Caption = StringDecoder.GetString(1379074091)
        Me.ArchiveDateColumn.DisplayFormat.FormatString = StringDecoder.GetString(1379119272)
        Me.ArchiveDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ArchiveDateColumn.FieldName = StringDecoder.GetString(1379074104)
        Me.ArchiveDateColumn.Name = StringDecoder.GetString(1379074055)
        Me.ArchiveDateColumn.Visible = True
        Me.ArchiveDateColumn.VisibleIndex = 2
        '
        'ArchiveStatusColumn
        '
        Me.ArchiveStatusColumn.Caption = StringDecoder.GetString(1379074070)
        Me.ArchiveStatusColumn.DisplayFormat.FormatString = StringDecoder.GetString(1379119272)
        Me.ArchiveStatusColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ArchiveStatusColumn.FieldName = StringDecoder.GetString(1379074150)
        Me.ArchiveStatusColumn.Name = StringDecoder.GetString(1379074164)
        Me.ArchiveStatusColumn.Visible = True
        Me.ArchiveStatusColumn.VisibleIndex = 3
        '
        'SaveButton
        '
        Me.SaveButton.Image = CType(resources.GetObject(StringDecoder.GetString(1379074118)), System.Drawing.Image)
        Me.SaveButton.Location = New System.Drawing.Point(603, 39)
        Me.SaveButton.Name = StringDecoder.GetString(1379074142)
        Me.SaveButton.Size = New System.Drawing.Size(274, 38)
        Me.SaveButton.StyleController = Me.LayoutControl
        Me.SaveButton.TabIndex = 24
        Me.SaveButton.Text = StringDecoder.GetString(1379074992)
        '
        'CancelButton
        '
        Me.CancelButton.Image = CType(resources.GetObject(StringDecoder.GetString(1379074944)), System.Drawing.Image)
        Me.CancelButton.Location = New System.Drawing.Point(17, 39)
        Me.CancelButton.Name = StringDecoder.GetString(1379074975)
        Me.CancelButton.Size = New System.Drawing.Size(296, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 23
        Me.CancelButton.Text = StringDecoder.GetString(1379075060)
        '
        'ReferenceEdit
        '
        Me.ReferenceEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379134394), True))
        Me.ReferenceEdit.Location = New System.Drawing.Point(93, 183)
        Me.ReferenceEdit.MenuManager = Me.BarManager1
        Me.ReferenceEdit.Name = StringDecoder.GetString(1379092870)
        Me.ReferenceEdit.Size = New System.Drawing.Size(784, 20)
        Me.ReferenceEdit.StyleController = Me.LayoutControl
        Me.ReferenceEdit.TabIndex = 21
        '
        'TitleEdit
        '
        Me.TitleEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379137468), True))
        Me.TitleEdit.Location = New System.Drawing.Point(93, 63)
        Me.TitleEdit.MenuManager = Me.BarManager1
        Me.TitleEdit.Name = StringDecoder.GetString(1379091940)
        Me.TitleEdit.Size = New System.Drawing.Size(784, 20)
        Me.TitleEdit.StyleController = Me.LayoutControl
        Me.TitleEdit.TabIndex = 4
        '
        'QuantitySpin
        '
        Me.QuantitySpin.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379116134), True))
        Me.QuantitySpin.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.QuantitySpin.Location = New System.Drawing.Point(93, 39)
        Me.QuantitySpin.MenuManager = Me.BarManager1
        Me.QuantitySpin.Name = StringDecoder.GetString(1379110261)
        Me.QuantitySpin.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.QuantitySpin.Size = New System.Drawing.Size(252, 20)
        Me.QuantitySpin.StyleController = Me.LayoutControl
        Me.QuantitySpin.TabIndex = 5
        '
        'CodeEdit
        '
        Me.CodeEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379116961), True))
        Me.CodeEdit.Location = New System.Drawing.Point(93, 87)
        Me.CodeEdit.MenuManager = Me.BarManager1
        Me.CodeEdit.Name = StringDecoder.GetString(1379075019)
        Me.CodeEdit.Size = New System.Drawing.Size(784, 20)
        Me.CodeEdit.StyleController = Me.LayoutControl
        Me.CodeEdit.TabIndex = 6
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074852), True))
        Me.DescriptionEdit.Location = New System.Drawing.Point(514, 39)
        Me.DescriptionEdit.MenuManager = Me.BarManager1
        Me.DescriptionEdit.Name = StringDecoder.GetString(1379074866)
        Me.DescriptionEdit.Size = New System.Drawing.Size(363, 20)
        Me.DescriptionEdit.StyleController = Me.LayoutControl
        Me.DescriptionEdit.TabIndex = 7
        '
        'AddressEdit
        '
        Me.AddressEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074824), True))
        Me.AddressEdit.Location = New System.Drawing.Point(93, 111)
        Me.AddressEdit.MenuManager = Me.BarManager1
        Me.AddressEdit.Name = StringDecoder.GetString(1379074834)
        Me.AddressEdit.Size = New System.Drawing.Size(643, 20)
        Me.AddressEdit.StyleController = Me.LayoutControl
        Me.AddressEdit.TabIndex = 8
        '
        'PhoneEdit
        '
        Me.PhoneEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074916), True))
        Me.PhoneEdit.Location = New System.Drawing.Point(816, 111)
        Me.PhoneEdit.MenuManager = Me.BarManager1
        Me.PhoneEdit.Name = StringDecoder.GetString(1379074930)
        Me.PhoneEdit.Size = New System.Drawing.Size(61, 20)
        Me.PhoneEdit.StyleController = Me.LayoutControl
        Me.PhoneEdit.TabIndex = 9
        '
        'EmailEdit
        '
        Me.EmailEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074888), True))
        Me.EmailEdit.Location = New System.Drawing.Point(93, 135)
        Me.EmailEdit.MenuManager = Me.BarManager1
        Me.EmailEdit.Name = StringDecoder.GetString(1379074898)
        Me.EmailEdit.Size = New System.Drawing.Size(106, 20)
        Me.EmailEdit.StyleController = Me.LayoutControl
        Me.EmailEdit.TabIndex = 10
        '
        'CityEdit
        '
        Me.CityEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074724), True))
        Me.CityEdit.Location = New System.Drawing.Point(279, 135)
        Me.CityEdit.MenuManager = Me.BarManager1
        Me.CityEdit.Name = StringDecoder.GetString(1379074737)
        Me.CityEdit.Size = New System.Drawing.Size(419, 20)
        Me.CityEdit.StyleController = Me.LayoutControl
        Me.CityEdit.TabIndex = 11
        '
        'PostalCodeEdit
        '
        Me.PostalCodeEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074690), True))
        Me.PostalCodeEdit.Location = New System.Drawing.Point(778, 135)
        Me.PostalCodeEdit.MenuManager = Me.BarManager1
        Me.PostalCodeEdit.Name = StringDecoder.GetString(1379074706)
        Me.PostalCodeEdit.Properties.MaxLength = 4
        Me.PostalCodeEdit.Size = New System.Drawing.Size(99, 20)
        Me.PostalCodeEdit.StyleController = Me.LayoutControl
        Me.PostalCodeEdit.TabIndex = 12
        '
        'CountryEdit
        '
        Me.CountryEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379105884), True))
        Me.CountryEdit.Location = New System.Drawing.Point(93, 159)
        Me.CountryEdit.MenuManager = Me.BarManager1
        Me.CountryEdit.Name = StringDecoder.GetString(1379074794)
        Me.CountryEdit.Size = New System.Drawing.Size(318, 20)
        Me.CountryEdit.StyleController = Me.LayoutControl
        Me.CountryEdit.TabIndex = 13
        '
        'NotesEdit
        '
        Me.NotesEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379105868), True))
        Me.NotesEdit.Location = New System.Drawing.Point(491, 159)
        Me.NotesEdit.MenuManager = Me.BarManager1
        Me.NotesEdit.Name = StringDecoder.GetString(1379074755)
        Me.NotesEdit.Size = New System.Drawing.Size(386, 20)
        Me.NotesEdit.StyleController = Me.LayoutControl
        Me.NotesEdit.TabIndex = 14
        '
        'StartDateEdit
        '
        Me.StartDateEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074779), True))
        Me.StartDateEdit.EditValue = Nothing
        Me.StartDateEdit.Location = New System.Drawing.Point(93, 207)
        Me.StartDateEdit.MenuManager = Me.BarManager1
        Me.StartDateEdit.Name = StringDecoder.GetString(1379074605)
        Me.StartDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StartDateEdit.Size = New System.Drawing.Size(318, 20)
        Me.StartDateEdit.StyleController = Me.LayoutControl
        Me.StartDateEdit.TabIndex = 18
        '
        'EndDateEdit
        '
        Me.EndDateEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074567), True))
        Me.EndDateEdit.EditValue = Nothing
        Me.EndDateEdit.Location = New System.Drawing.Point(734, 207)
        Me.EndDateEdit.MenuManager = Me.BarManager1
        Me.EndDateEdit.Name = StringDecoder.GetString(1379074584)
        Me.EndDateEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.EndDateEdit.Properties.ReadOnly = True
        Me.EndDateEdit.Size = New System.Drawing.Size(143, 20)
        Me.EndDateEdit.StyleController = Me.LayoutControl
        Me.EndDateEdit.TabIndex = 20
        Me.EndDateEdit.TabStop = False
        '
        'CommentsMemo
        '
        Me.CommentsMemo.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074677), True))
        Me.CommentsMemo.Location = New System.Drawing.Point(17, 271)
        Me.CommentsMemo.MenuManager = Me.BarManager1
        Me.CommentsMemo.Name = StringDecoder.GetString(1379074686)
        Me.CommentsMemo.Size = New System.Drawing.Size(860, 186)
        Me.CommentsMemo.StyleController = Me.LayoutControl
        Me.CommentsMemo.TabIndex = 19
        '
        'StatusCombo
        '
        Me.StatusCombo.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.DataCollection, StringDecoder.GetString(1379074643), True))
        Me.StatusCombo.Location = New System.Drawing.Point(491, 207)
        Me.StatusCombo.MenuManager = Me.BarManager1
        Me.StatusCombo.Name = StringDecoder.GetString(1379074655)
        Me.StatusCombo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.StatusCombo.Properties.Items.AddRange(New Object() {StringDecoder.GetString(1379075500), StringDecoder.GetString(1379075512)})
        Me.StatusCombo.Size = New System.Drawing.Size(163, 20)
        Me.StatusCombo.StyleController = Me.LayoutControl
        Me.StatusCombo.TabIndex = 15
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = StringDecoder.GetString(1379110214)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.MainTabGroup, Me.SearchItem, Me.BalanceItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = StringDecoder.GetString(1379110214)
        Me.RootGroup.Size = New System.Drawing.Size(894, 498)
        Me.RootGroup.Text = StringDecoder.GetString(1379110214)
        Me.RootGroup.TextVisible = False
        '
        'MainTabGroup
        '
        Me.MainTabGroup.CustomizationFormText = StringDecoder.GetString(1379117194)
        Me.MainTabGroup.Location = New System.Drawing.Point(0, 0)
        Me.MainTabGroup.Name = StringDecoder.GetString(1379117194)
        Me.MainTabGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.MainTabGroup.SelectedTabPage = Me.DetailsGroup
        Me.MainTabGroup.SelectedTabPageIndex = 0
        Me.MainTabGroup.Size = New System.Drawing.Size(874, 454)
        Me.MainTabGroup.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsGroup, Me.LinesGroup, Me.ButtonGroup, Me.DetailsGroup2, Me.AccountsGroup, Me.FooterGroup})
        Me.MainTabGroup.Text = StringDecoder.GetString(1379110697)
        '
        'FooterGroup
        '
        Me.FooterGroup.CustomizationFormText = StringDecoder.GetString(1379075461)
        Me.FooterGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SaveItem, Me.CancelItem, Me.SpacerItemTwo, Me.SpacerItemThree, Me.ButtonsItem, Me.SpacerItemFour, Me.ButtonsSpacer})
        Me.FooterGroup.Location = New System.Drawing.Point(0, 0)
        Me.FooterGroup.Name = StringDecoder.GetString(1379110050)
        Me.FooterGroup.Size = New System.Drawing.Size(864, 422)
        Me.FooterGroup.Text = StringDecoder.GetString(1379075461)
        '
        'SaveItem
        '
        Me.SaveItem.Control = Me.CancelButton
        Me.SaveItem.CustomizationFormText = StringDecoder.GetString(1379117097)
        Me.SaveItem.Location = New System.Drawing.Point(0, 0)
        Me.SaveItem.Name = StringDecoder.GetString(1379117097)
        Me.SaveItem.Size = New System.Drawing.Size(300, 42)
        Me.SaveItem.Text = StringDecoder.GetString(1379117097)
        Me.SaveItem.TextSize = New System.Drawing.Size(0, 0)
        Me.SaveItem.TextToControlDistance = 0
        Me.SaveItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.SaveButton
        Me.CancelItem.CustomizationFormText = StringDecoder.GetString(1379097012)
        Me.CancelItem.Location = New System.Drawing.Point(586, 0)
        Me.CancelItem.Name = StringDecoder.GetString(1379097012)
        Me.CancelItem.Size = New System.Drawing.Size(278, 42)
        Me.CancelItem.Text = StringDecoder.GetString(1379097012)
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'SpacerItemTwo
        '
        Me.SpacerItemTwo.AllowHotTrack = False
        Me.SpacerItemTwo.CustomizationFormText = StringDecoder.GetString(1379096448)
        Me.SpacerItemTwo.Location = New System.Drawing.Point(300, 0)
        Me.SpacerItemTwo.Name = StringDecoder.GetString(1379096448)
        Me.SpacerItemTwo.Size = New System.Drawing.Size(286, 42)
        Me.SpacerItemTwo.Text = StringDecoder.GetString(1379096448)
        Me.SpacerItemTwo.TextSize = New System.Drawing.Size(0, 0)
        '
        'SpacerItemThree
        '
        Me.SpacerItemThree.AllowHotTrack = False
        Me.SpacerItemThree.CustomizationFormText = StringDecoder.GetString(1379075474)
        Me.SpacerItemThree.Location = New System.Drawing.Point(0, 117)
        Me.SpacerItemThree.Name = StringDecoder.GetString(1379075474)
        Me.SpacerItemThree.Size = New System.Drawing.Size(864, 305)
        Me.SpacerItemThree.Text = StringDecoder.GetString(1379075474)
        Me.SpacerItemThree.TextSize = New System.Drawing.Size(0, 0)
        '
        'ButtonsItem
        '
        Me.ButtonsItem.Control = Me.ActionButton
        Me.ButtonsItem.CustomizationFormText = StringDecoder.GetString(1379075560)
        Me.ButtonsItem.Location = New System.Drawing.Point(0, 75)
        Me.ButtonsItem.Name = StringDecoder.GetString(1379075560)
        Me.ButtonsItem.Size = New System.Drawing.Size(300, 42)
        Me.ButtonsItem.Text = StringDecoder.GetString(1379075560)
        Me.ButtonsItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ButtonsItem.TextToControlDistance = 0
        Me.ButtonsItem.TextVisible = False
        '
        'SpacerItemFour
        '
        Me.SpacerItemFour.AllowHotTrack = False
        Me.SpacerItemFour.CustomizationFormText = StringDecoder.GetString(1379075522)
        Me.SpacerItemFour.Location = New System.Drawing.Point(300, 75)
        Me.SpacerItemFour.Name = StringDecoder.GetString(1379075522)
        Me.SpacerItemFour.Size = New System.Drawing.Size(564, 42)
        Me.SpacerItemFour.Text = StringDecoder.GetString(1379075522)
        Me.SpacerItemFour.TextSize = New System.Drawing.Size(0, 0)
        '
        'ButtonsSpacer
        '
        Me.ButtonsSpacer.AllowHotTrack = False
        Me.ButtonsSpacer.CustomizationFormText = StringDecoder.GetString(1379075544)
        Me.ButtonsSpacer.Location = New System.Drawing.Point(0, 42)
        Me.ButtonsSpacer.Name = StringDecoder.GetString(1379075544)
        Me.ButtonsSpacer.Size = New System.Drawing.Size(864, 33)
        Me.ButtonsSpacer.Text = StringDecoder.GetString(1379075544)
        Me.ButtonsSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'DetailsGroup
        '
        Me.DetailsGroup.AllowDrawBackground = False
        Me.DetailsGroup.CustomizationFormText = StringDecoder.GetString(1379091773)
        Me.DetailsGroup.GroupBordersVisible = False
        Me.DetailsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TitleItem, Me.QuantityItem, Me.AddressLineItem, Me.DiscountItem, Me.TaxItem, Me.TotalItem, Me.NoteItem, Me.DateItem, Me.DescriptionItem, Me.SpacerItemOne, Me.PhoneEditItem, Me.EmailItem, Me.PhoneItem, Me.AddressItem, Me.CityItem, Me.CountryItem, Me.ReferenceEditItem, Me.TypeItem})
        Me.DetailsGroup.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup.Name = StringDecoder.GetString(1379091773)
        Me.DetailsGroup.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.DetailsGroup.Size = New System.Drawing.Size(864, 422)
        Me.DetailsGroup.Text = StringDecoder.GetString(1379075374)
        '
        'TitleItem
        '
        Me.TitleItem.Control = Me.TitleEdit
        Me.TitleItem.CustomizationFormText = StringDecoder.GetString(1379116240)
        Me.TitleItem.Location = New System.Drawing.Point(0, 24)
        Me.TitleItem.Name = StringDecoder.GetString(1379099722)
        Me.TitleItem.Size = New System.Drawing.Size(864, 24)
        Me.TitleItem.Text = StringDecoder.GetString(1379116240)
        Me.TitleItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'QuantityItem
        '
        Me.QuantityItem.Control = Me.CodeEdit
        Me.QuantityItem.CustomizationFormText = StringDecoder.GetString(1379135079)
        Me.QuantityItem.Location = New System.Drawing.Point(0, 48)
        Me.QuantityItem.Name = StringDecoder.GetString(1379075329)
        Me.QuantityItem.Size = New System.Drawing.Size(864, 24)
        Me.QuantityItem.Text = StringDecoder.GetString(1379135079)
        Me.QuantityItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'AddressLineItem
        '
        Me.AddressLineItem.Control = Me.AddressEdit
        Me.AddressLineItem.CustomizationFormText = StringDecoder.GetString(1379074824)
        Me.AddressLineItem.Location = New System.Drawing.Point(0, 72)
        Me.AddressLineItem.Name = StringDecoder.GetString(1379075355)
        Me.AddressLineItem.Size = New System.Drawing.Size(723, 24)
        Me.AddressLineItem.Text = StringDecoder.GetString(1379075434)
        Me.AddressLineItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'DiscountItem
        '
        Me.DiscountItem.Control = Me.EmailEdit
        Me.DiscountItem.CustomizationFormText = StringDecoder.GetString(1379075444)
        Me.DiscountItem.Location = New System.Drawing.Point(0, 96)
        Me.DiscountItem.Name = StringDecoder.GetString(1379075454)
        Me.DiscountItem.Size = New System.Drawing.Size(186, 24)
        Me.DiscountItem.Text = StringDecoder.GetString(1379075444)
        Me.DiscountItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'TaxItem
        '
        Me.TaxItem.Control = Me.CountryEdit
        Me.TaxItem.CustomizationFormText = StringDecoder.GetString(1379105884)
        Me.TaxItem.Location = New System.Drawing.Point(0, 120)
        Me.TaxItem.Name = StringDecoder.GetString(1379075409)
        Me.TaxItem.Size = New System.Drawing.Size(398, 24)
        Me.TaxItem.Text = StringDecoder.GetString(1379075239)
        Me.TaxItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'TotalItem
        '
        Me.TotalItem.Control = Me.StartDateEdit
        Me.TotalItem.CustomizationFormText = StringDecoder.GetString(1379075252)
        Me.TotalItem.Location = New System.Drawing.Point(0, 168)
        Me.TotalItem.Name = StringDecoder.GetString(1379075209)
        Me.TotalItem.Size = New System.Drawing.Size(398, 24)
        Me.TotalItem.Text = StringDecoder.GetString(1379075296)
        Me.TotalItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'NoteItem
        '
        Me.NoteItem.AppearanceItemCaption.Options.UseTextOptions = True
        Me.NoteItem.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.NoteItem.Control = Me.CommentsMemo
        Me.NoteItem.CustomizationFormText = StringDecoder.GetString(1379074677)
        Me.NoteItem.Location = New System.Drawing.Point(0, 216)
        Me.NoteItem.Name = StringDecoder.GetString(1379075318)
        Me.NoteItem.Size = New System.Drawing.Size(864, 206)
        Me.NoteItem.Text = StringDecoder.GetString(1379074677)
        Me.NoteItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.NoteItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'DateItem
        '
        Me.DateItem.Control = Me.QuantitySpin
        Me.DateItem.CustomizationFormText = StringDecoder.GetString(1379075272)
        Me.DateItem.Location = New System.Drawing.Point(0, 0)
        Me.DateItem.Name = StringDecoder.GetString(1379075291)
        Me.DateItem.Size = New System.Drawing.Size(332, 24)
        Me.DateItem.Text = StringDecoder.GetString(1379075272)
        Me.DateItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = StringDecoder.GetString(1379074852)
        Me.DescriptionItem.Location = New System.Drawing.Point(421, 0)
        Me.DescriptionItem.Name = StringDecoder.GetString(1379075120)
        Me.DescriptionItem.Size = New System.Drawing.Size(443, 24)
        Me.DescriptionItem.Text = StringDecoder.GetString(1379074852)
        Me.DescriptionItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'SpacerItemOne
        '
        Me.SpacerItemOne.AllowHotTrack = False
        Me.SpacerItemOne.CustomizationFormText = StringDecoder.GetString(1379109982)
        Me.SpacerItemOne.Location = New System.Drawing.Point(332, 0)
        Me.SpacerItemOne.Name = StringDecoder.GetString(1379109982)
        Me.SpacerItemOne.Size = New System.Drawing.Size(89, 24)
        Me.SpacerItemOne.Text = StringDecoder.GetString(1379109982)
        Me.SpacerItemOne.TextSize = New System.Drawing.Size(0, 0)
        '
        'PhoneEditItem
        '
        Me.PhoneEditItem.Control = Me.PhoneEdit
        Me.PhoneEditItem.CustomizationFormText = StringDecoder.GetString(1379075079)
        Me.PhoneEditItem.Location = New System.Drawing.Point(723, 72)
        Me.PhoneEditItem.Name = StringDecoder.GetString(1379075092)
        Me.PhoneEditItem.Size = New System.Drawing.Size(141, 24)
        Me.PhoneEditItem.Text = StringDecoder.GetString(1379075079)
        Me.PhoneEditItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'EmailItem
        '
        Me.EmailItem.Control = Me.CityEdit
        Me.EmailItem.CustomizationFormText = StringDecoder.GetString(1379074724)
        Me.EmailItem.Location = New System.Drawing.Point(186, 96)
        Me.EmailItem.Name = StringDecoder.GetString(1379075179)
        Me.EmailItem.Size = New System.Drawing.Size(499, 24)
        Me.EmailItem.Text = StringDecoder.GetString(1379075197)
        Me.EmailItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'PhoneItem
        '
        Me.PhoneItem.Control = Me.PostalCodeEdit
        Me.PhoneItem.CustomizationFormText = StringDecoder.GetString(1379074690)
        Me.PhoneItem.Location = New System.Drawing.Point(685, 96)
        Me.PhoneItem.Name = StringDecoder.GetString(1379075145)
        Me.PhoneItem.Size = New System.Drawing.Size(179, 24)
        Me.PhoneItem.Text = StringDecoder.GetString(1379075166)
        Me.PhoneItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'AddressItem
        '
        Me.AddressItem.Control = Me.NotesEdit
        Me.AddressItem.CustomizationFormText = StringDecoder.GetString(1379105868)
        Me.AddressItem.Location = New System.Drawing.Point(398, 120)
        Me.AddressItem.Name = StringDecoder.GetString(1379076014)
        Me.AddressItem.Size = New System.Drawing.Size(466, 24)
        Me.AddressItem.Text = StringDecoder.GetString(1379075975)
        Me.AddressItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'CityItem
        '
        Me.CityItem.Control = Me.EndDateEdit
        Me.CityItem.CustomizationFormText = StringDecoder.GetString(1379075991)
        Me.CityItem.Location = New System.Drawing.Point(641, 168)
        Me.CityItem.Name = StringDecoder.GetString(1379076075)
        Me.CityItem.Size = New System.Drawing.Size(223, 24)
        Me.CityItem.Text = StringDecoder.GetString(1379110869)
        Me.CityItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'CountryItem
        '
        Me.CountryItem.Control = Me.StatusCombo
        Me.CountryItem.CustomizationFormText = StringDecoder.GetString(1379074643)
        Me.CountryItem.Location = New System.Drawing.Point(398, 168)
        Me.CountryItem.Name = StringDecoder.GetString(1379076037)
        Me.CountryItem.Size = New System.Drawing.Size(243, 24)
        Me.CountryItem.Text = StringDecoder.GetString(1379076054)
        Me.CountryItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'ReferenceEditItem
        '
        Me.ReferenceEditItem.Control = Me.ReferenceEdit
        Me.ReferenceEditItem.CustomizationFormText = StringDecoder.GetString(1379075874)
        Me.ReferenceEditItem.Location = New System.Drawing.Point(0, 144)
        Me.ReferenceEditItem.Name = StringDecoder.GetString(1379106975)
        Me.ReferenceEditItem.Size = New System.Drawing.Size(864, 24)
        Me.ReferenceEditItem.Text = StringDecoder.GetString(1379075874)
        Me.ReferenceEditItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'TypeItem
        '
        Me.TypeItem.Control = Me.TypeLookup
        Me.TypeItem.CustomizationFormText = StringDecoder.GetString(1379075889)
        Me.TypeItem.Location = New System.Drawing.Point(0, 192)
        Me.TypeItem.Name = StringDecoder.GetString(1379110076)
        Me.TypeItem.Size = New System.Drawing.Size(864, 24)
        Me.TypeItem.Text = StringDecoder.GetString(1379075842)
        Me.TypeItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'LinesGroup
        '
        Me.LinesGroup.CustomizationFormText = StringDecoder.GetString(1379075863)
        Me.LinesGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LinesItem})
        Me.LinesGroup.Location = New System.Drawing.Point(0, 0)
        Me.LinesGroup.Name = StringDecoder.GetString(1379110836)
        Me.LinesGroup.Size = New System.Drawing.Size(864, 422)
        Me.LinesGroup.Text = StringDecoder.GetString(1379075863)
        '
        'LinesItem
        '
        Me.LinesItem.Control = Me.LinesGrid
        Me.LinesItem.CustomizationFormText = StringDecoder.GetString(1379075947)
        Me.LinesItem.Location = New System.Drawing.Point(0, 0)
        Me.LinesItem.Name = StringDecoder.GetString(1379075947)
        Me.LinesItem.Size = New System.Drawing.Size(864, 422)
        Me.LinesItem.Text = StringDecoder.GetString(1379075947)
        Me.LinesItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LinesItem.TextToControlDistance = 0
        Me.LinesItem.TextVisible = False
        '
        'ButtonGroup
        '
        Me.ButtonGroup.CustomizationFormText = StringDecoder.GetString(1379075905)
        Me.ButtonGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ArchiveItem, Me.AddAccountItem, Me.ContactItem, Me.SpacerItem, Me.NameItem, Me.PhoneItem2})
        Me.ButtonGroup.Location = New System.Drawing.Point(0, 0)
        Me.ButtonGroup.Name = StringDecoder.GetString(1379075923)
        Me.ButtonGroup.Size = New System.Drawing.Size(864, 422)
        Me.ButtonGroup.Text = StringDecoder.GetString(1379075905)
        '
        'ArchiveItem
        '
        Me.ArchiveItem.Control = Me.ArchiveGrid
        Me.ArchiveItem.CustomizationFormText = StringDecoder.GetString(1379096404)
        Me.ArchiveItem.Location = New System.Drawing.Point(0, 42)
        Me.ArchiveItem.Name = StringDecoder.GetString(1379096404)
        Me.ArchiveItem.Size = New System.Drawing.Size(864, 380)
        Me.ArchiveItem.Text = StringDecoder.GetString(1379096404)
        Me.ArchiveItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ArchiveItem.TextToControlDistance = 0
        Me.ArchiveItem.TextVisible = False
        '
        'AddAccountItem
        '
        Me.AddAccountItem.Control = Me.SecondaryButton
        Me.AddAccountItem.CustomizationFormText = StringDecoder.GetString(1379096907)
        Me.AddAccountItem.Location = New System.Drawing.Point(115, 0)
        Me.AddAccountItem.Name = StringDecoder.GetString(1379096907)
        Me.AddAccountItem.Size = New System.Drawing.Size(135, 42)
        Me.AddAccountItem.Text = StringDecoder.GetString(1379096907)
        Me.AddAccountItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddAccountItem.TextToControlDistance = 0
        Me.AddAccountItem.TextVisible = False
        '
        'ContactItem
        '
        Me.ContactItem.Control = Me.PrintButton
        Me.ContactItem.CustomizationFormText = StringDecoder.GetString(1379097580)
        Me.ContactItem.Location = New System.Drawing.Point(509, 0)
        Me.ContactItem.Name = StringDecoder.GetString(1379097580)
        Me.ContactItem.Size = New System.Drawing.Size(187, 42)
        Me.ContactItem.Text = StringDecoder.GetString(1379097580)
        Me.ContactItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ContactItem.TextToControlDistance = 0
        Me.ContactItem.TextVisible = False
        '
        'SpacerItem
        '
        Me.SpacerItem.AllowHotTrack = False
        Me.SpacerItem.CustomizationFormText = StringDecoder.GetString(1379075750)
        Me.SpacerItem.Location = New System.Drawing.Point(250, 0)
        Me.SpacerItem.Name = StringDecoder.GetString(1379075750)
        Me.SpacerItem.Size = New System.Drawing.Size(259, 42)
        Me.SpacerItem.Text = StringDecoder.GetString(1379075750)
        Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'NameItem
        '
        Me.NameItem.Control = Me.AddAccountButton
        Me.NameItem.CustomizationFormText = StringDecoder.GetString(1379096783)
        Me.NameItem.Location = New System.Drawing.Point(0, 0)
        Me.NameItem.Name = StringDecoder.GetString(1379096783)
        Me.NameItem.Size = New System.Drawing.Size(115, 42)
        Me.NameItem.Text = StringDecoder.GetString(1379096783)
        Me.NameItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NameItem.TextToControlDistance = 0
        Me.NameItem.TextVisible = False
        '
        'PhoneItem2
        '
        Me.PhoneItem2.Control = Me.ExportButton
        Me.PhoneItem2.CustomizationFormText = StringDecoder.GetString(1379097362)
        Me.PhoneItem2.Location = New System.Drawing.Point(696, 0)
        Me.PhoneItem2.Name = StringDecoder.GetString(1379097362)
        Me.PhoneItem2.Size = New System.Drawing.Size(168, 42)
        Me.PhoneItem2.Text = StringDecoder.GetString(1379097362)
        Me.PhoneItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.PhoneItem2.TextToControlDistance = 0
        Me.PhoneItem2.TextVisible = False
        '
        'DetailsGroup2
        '
        Me.DetailsGroup2.CustomizationFormText = StringDecoder.GetString(1379075772)
        Me.DetailsGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ReferenceItem})
        Me.DetailsGroup2.Location = New System.Drawing.Point(0, 0)
        Me.DetailsGroup2.Name = StringDecoder.GetString(1379075726)
        Me.DetailsGroup2.Size = New System.Drawing.Size(864, 422)
        Me.DetailsGroup2.Text = StringDecoder.GetString(1379075772)
        '
        'ReferenceItem
        '
        Me.ReferenceItem.Control = Me.MainGrid
        Me.ReferenceItem.CustomizationFormText = StringDecoder.GetString(1379097133)
        Me.ReferenceItem.Location = New System.Drawing.Point(0, 0)
        Me.ReferenceItem.Name = StringDecoder.GetString(1379097133)
        Me.ReferenceItem.Size = New System.Drawing.Size(864, 422)
        Me.ReferenceItem.Text = StringDecoder.GetString(1379097133)
        Me.ReferenceItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ReferenceItem.TextToControlDistance = 0
        Me.ReferenceItem.TextVisible = False
        '
        'AccountsGroup
        '
        Me.AccountsGroup.CustomizationFormText = StringDecoder.GetString(1379110671)
        Me.AccountsGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.NotesItem, Me.EmailItem2, Me.CodeItem, Me.AccountsSpacer})
        Me.AccountsGroup.Location = New System.Drawing.Point(0, 0)
        Me.AccountsGroup.Name = StringDecoder.GetString(1379110671)
        Me.AccountsGroup.Size = New System.Drawing.Size(864, 422)
        Me.AccountsGroup.Text = StringDecoder.GetString(1379110697)
        '
        'NotesItem
        '
        Me.NotesItem.Control = Me.AccountsGrid
        Me.NotesItem.CustomizationFormText = StringDecoder.GetString(1379097896)
        Me.NotesItem.Location = New System.Drawing.Point(0, 42)
        Me.NotesItem.Name = StringDecoder.GetString(1379097896)
        Me.NotesItem.Size = New System.Drawing.Size(864, 380)
        Me.NotesItem.Text = StringDecoder.GetString(1379097896)
        Me.NotesItem.TextSize = New System.Drawing.Size(0, 0)
        Me.NotesItem.TextToControlDistance = 0
        Me.NotesItem.TextVisible = False
        '
        'EmailItem2
        '
        Me.EmailItem2.Control = Me.AccountsButton
        Me.EmailItem2.CustomizationFormText = StringDecoder.GetString(1379097800)
        Me.EmailItem2.Location = New System.Drawing.Point(0, 0)
        Me.EmailItem2.Name = StringDecoder.GetString(1379097800)
        Me.EmailItem2.Size = New System.Drawing.Size(124, 42)
        Me.EmailItem2.Text = StringDecoder.GetString(1379097800)
        Me.EmailItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.EmailItem2.TextToControlDistance = 0
        Me.EmailItem2.TextVisible = False
        '
        'CodeItem
        '
        Me.CodeItem.Control = Me.ConfirmButton
        Me.CodeItem.CustomizationFormText = StringDecoder.GetString(1379098504)
        Me.CodeItem.Location = New System.Drawing.Point(124, 0)
        Me.CodeItem.Name = StringDecoder.GetString(1379098504)
        Me.CodeItem.Size = New System.Drawing.Size(130, 42)
        Me.CodeItem.Text = StringDecoder.GetString(1379098504)
        Me.CodeItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CodeItem.TextToControlDistance = 0
        Me.CodeItem.TextVisible = False
        '
        'AccountsSpacer
        '
        Me.AccountsSpacer.AllowHotTrack = False
        Me.AccountsSpacer.CustomizationFormText = StringDecoder.GetString(1379075813)
        Me.AccountsSpacer.Location = New System.Drawing.Point(254, 0)
        Me.AccountsSpacer.Name = StringDecoder.GetString(1379075813)
        Me.AccountsSpacer.Size = New System.Drawing.Size(610, 42)
        Me.AccountsSpacer.Text = StringDecoder.GetString(1379075813)
        Me.AccountsSpacer.TextSize = New System.Drawing.Size(0, 0)
        '
        'SearchItem
        '
        Me.SearchItem.Control = Me.SearchEdit
        Me.SearchItem.CustomizationFormText = StringDecoder.GetString(1379075835)
        Me.SearchItem.Location = New System.Drawing.Point(0, 454)
        Me.SearchItem.Name = StringDecoder.GetString(1379110598)
        Me.SearchItem.Size = New System.Drawing.Size(190, 24)
        Me.SearchItem.Text = StringDecoder.GetString(1379075835)
        Me.SearchItem.TextSize = New System.Drawing.Size(73, 13)
        '
        'BalanceItem
        '
        Me.BalanceItem.Control = Me.BalanceLabel
        Me.BalanceItem.CustomizationFormText = StringDecoder.GetString(1379075790)
        Me.BalanceItem.Location = New System.Drawing.Point(190, 454)
        Me.BalanceItem.MinSize = New System.Drawing.Size(70, 17)
        Me.BalanceItem.Name = StringDecoder.GetString(1379075790)
        Me.BalanceItem.Size = New System.Drawing.Size(684, 24)
        Me.BalanceItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.BalanceItem.Text = StringDecoder.GetString(1379075790)
        Me.BalanceItem.TextSize = New System.Drawing.Size(0, 0)
        Me.BalanceItem.TextToControlDistance = 0
        Me.BalanceItem.TextVisible = False
        '
        'ArchiveCollection
        '
        Me.ArchiveCollection.ObjectType = GetType(synoTro.dradeTor.clienteConto)
        Me.ArchiveCollection.Session = Me.Session1
        '
        'SexItem
        '
        Me.SexItem.CustomizationFormText = StringDecoder.GetString(1379098029)
        Me.SexItem.Location = New System.Drawing.Point(0, 0)
        Me.SexItem.Name = StringDecoder.GetString(1379098029)
        Me.SexItem.Size = New System.Drawing.Size(0, 0)
        Me.SexItem.Text = StringDecoder.GetString(1379098029)
        Me.SexItem.TextSize = New System.Drawing.Size(50, 20)
        Me.SexItem.TextToControlDistance = 5
        '
        'ClientAccountForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(894, 578)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = StringDecoder.GetString(1379075624)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SecondaryLinesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.AccountsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountsCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountsGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypesCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArchiveGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArchiveView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantitySpin.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PostalCodeEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StartDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EndDateEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CommentsMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.StatusCombo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainTabGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FooterGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemTwo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemThree, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonsItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemFour, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonsSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TitleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.QuantityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressLineItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiscountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotalItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NoteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItemOne, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddressItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CityItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CountryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceEditItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LinesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArchiveItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddAccountItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ContactItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NameItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PhoneItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ReferenceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountsGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NotesItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AccountsSpacer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BalanceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArchiveCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SexItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
