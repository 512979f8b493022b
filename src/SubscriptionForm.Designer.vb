<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubscriptionForm
    Inherits SalonEditForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule7 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule8 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule9 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SubscriptionItems = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DetailLayout = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.RemoveArticleButton = New DevExpress.XtraEditors.SimpleButton()
        Me.AddArticlesButton = New DevExpress.XtraEditors.SimpleButton()
        Me.ArticlesGrid = New DevExpress.XtraGrid.GridControl()
        Me.ArticlesView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.QuantityColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.AutoCompleteCheck = New DevExpress.XtraEditors.CheckEdit()
        Me.TaxedListPriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ListPriceEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CashDepartmentLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.CashDepartments = New DevExpress.Xpo.XPCollection(Me.components)
        Me.VatCodeLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.VatCodes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.VsCatLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.xpcVsCat = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CategoryLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.Categories = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ProducerLookup = New DevExpress.XtraEditors.LookUpEdit()
        Me.Producers = New DevExpress.Xpo.XPCollection(Me.components)
        Me.CashDescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DescriptionEdit = New DevExpress.XtraEditors.TextEdit()
        Me.ArticleIdEdit = New DevExpress.XtraEditors.TextEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.ArticlesTab = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.AddButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ButtonsSpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.RemoveButtonItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DetailsTab = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ArticleIdItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CashDescriptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ProducerItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CategoryItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VsCatItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VatCodeItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CashDepartmentItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ListPriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TaxedListPriceItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.AutoCompleteItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CashDescriptionCaptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.VsCatCaptionItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ValidationProvider = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionItems, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DetailLayout.SuspendLayout()
        CType(Me.ArticlesGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticlesView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoCompleteCheck.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxedListPriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListPriceEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashDepartmentLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashDepartments, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VsCatLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcVsCat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerLookup.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleIdEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticlesTab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AddButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ButtonsSpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RemoveButtonItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailsTab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleIdItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashDescriptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VsCatItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashDepartmentItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListPriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TaxedListPriceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AutoCompleteItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CashDescriptionCaptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.VsCatCaptionItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.abbonamento)
        Me.XpCollection1.Session = Me.GetSession()
        '
        'SubscriptionItems
        '
        Me.SubscriptionItems.ObjectType = GetType(synoTro.dradeTor.abbonamentoArticoli)
        Me.SubscriptionItems.Session = Me.GetSession()
        '
        'DetailLayout
        '
        Me.DetailLayout.Controls.Add(Me.RemoveArticleButton)
        Me.DetailLayout.Controls.Add(Me.AddArticlesButton)
        Me.DetailLayout.Controls.Add(Me.ArticlesGrid)
        Me.DetailLayout.Controls.Add(Me.AutoCompleteCheck)
        Me.DetailLayout.Controls.Add(Me.TaxedListPriceEdit)
        Me.DetailLayout.Controls.Add(Me.ListPriceEdit)
        Me.DetailLayout.Controls.Add(Me.CashDepartmentLookup)
        Me.DetailLayout.Controls.Add(Me.VatCodeLookup)
        Me.DetailLayout.Controls.Add(Me.VsCatLookup)
        Me.DetailLayout.Controls.Add(Me.CategoryLookup)
        Me.DetailLayout.Controls.Add(Me.ProducerLookup)
        Me.DetailLayout.Controls.Add(Me.CashDescriptionEdit)
        Me.DetailLayout.Controls.Add(Me.DescriptionEdit)
        Me.DetailLayout.Controls.Add(Me.ArticleIdEdit)
        Me.DetailLayout.DataSource = Me.XpCollection1
        Me.DetailLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DetailLayout.Location = New System.Drawing.Point(0, 55)
        Me.DetailLayout.Name = StringDecoder.GetString(1379090618)
        Me.DetailLayout.Root = Me.RootGroup
        Me.DetailLayout.Size = New System.Drawing.Size(1032, 383)
        Me.DetailLayout.TabIndex = 5
        Me.DetailLayout.Text = StringDecoder.GetString(1379090618)
        '
        'RemoveArticleButton
        '
        Me.RemoveArticleButton.Image = CType(LocalizedResources.ResourceImage121, System.Drawing.Image)
        Me.RemoveArticleButton.Location = New System.Drawing.Point(189, 46)
        Me.RemoveArticleButton.Name = StringDecoder.GetString(1379090581)
        Me.RemoveArticleButton.Size = New System.Drawing.Size(178, 38)
        Me.RemoveArticleButton.StyleController = Me.DetailLayout
        Me.RemoveArticleButton.TabIndex = 30
        Me.RemoveArticleButton.Text = StringDecoder.GetString(1379090669)
        '
        'AddArticlesButton
        '
        Me.AddArticlesButton.Image = CType(LocalizedResources.ResourceImage093, System.Drawing.Image)
        Me.AddArticlesButton.Location = New System.Drawing.Point(24, 46)
        Me.AddArticlesButton.Name = StringDecoder.GetString(1379090626)
        Me.AddArticlesButton.Size = New System.Drawing.Size(161, 38)
        Me.AddArticlesButton.StyleController = Me.DetailLayout
        Me.AddArticlesButton.TabIndex = 29
        Me.AddArticlesButton.Text = StringDecoder.GetString(1379090652)
        '
        'ArticlesGrid
        '
        Me.ArticlesGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.ArticlesGrid.DataSource = Me.SubscriptionItems
        Me.ArticlesGrid.Location = New System.Drawing.Point(24, 88)
        Me.ArticlesGrid.MainView = Me.ArticlesView
        Me.ArticlesGrid.MenuManager = Me.GetBarManager()
        Me.ArticlesGrid.Name = StringDecoder.GetString(1379114515)
        Me.ArticlesGrid.Size = New System.Drawing.Size(984, 271)
        Me.ArticlesGrid.TabIndex = 28
        Me.ArticlesGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ArticlesView})
        '
        'ArticlesView
        '
        Me.ArticlesView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CodeColumn, Me.DescriptionColumn, Me.QuantityColumn})
        Me.ArticlesView.GridControl = Me.ArticlesGrid
        Me.ArticlesView.Name = StringDecoder.GetString(1379114596)
        Me.ArticlesView.OptionsDetail.EnableMasterViewMode = False
        Me.ArticlesView.OptionsView.ShowGroupPanel = False
        '
        'CodeColumn
        '
        Me.CodeColumn.Caption = StringDecoder.GetString(1379127651)
        Me.CodeColumn.FieldName = StringDecoder.GetString(1379090484)
        Me.CodeColumn.Name = StringDecoder.GetString(1379090446)
        Me.CodeColumn.Visible = True
        Me.CodeColumn.VisibleIndex = 0
        Me.CodeColumn.Width = 155
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.Caption = StringDecoder.GetString(1379117039)
        Me.DescriptionColumn.FieldName = StringDecoder.GetString(1379090528)
        Me.DescriptionColumn.Name = StringDecoder.GetString(1379090557)
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 661
        '
        'QuantityColumn
        '
        Me.QuantityColumn.Caption = StringDecoder.GetString(1379110347)
        Me.QuantityColumn.FieldName = StringDecoder.GetString(1379109689)
        Me.QuantityColumn.Name = StringDecoder.GetString(1379109635)
        Me.QuantityColumn.Visible = True
        Me.QuantityColumn.VisibleIndex = 2
        Me.QuantityColumn.Width = 150
        '
        'AutoCompleteCheck
        '
        Me.AutoCompleteCheck.Location = New System.Drawing.Point(344, 46)
        Me.AutoCompleteCheck.MenuManager = Me.GetBarManager()
        Me.AutoCompleteCheck.Name = StringDecoder.GetString(1379090511)
        Me.AutoCompleteCheck.Properties.Caption = StringDecoder.GetString(1379091365)
        Me.AutoCompleteCheck.Size = New System.Drawing.Size(664, 19)
        Me.AutoCompleteCheck.StyleController = Me.DetailLayout
        Me.AutoCompleteCheck.TabIndex = 27
        Me.AutoCompleteCheck.TabStop = False
        '
        'TaxedListPriceEdit
        '
        Me.TaxedListPriceEdit.Location = New System.Drawing.Point(616, 270)
        Me.TaxedListPriceEdit.MenuManager = Me.GetBarManager()
        Me.TaxedListPriceEdit.Name = StringDecoder.GetString(1379091330)
        Me.TaxedListPriceEdit.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.TaxedListPriceEdit.Properties.Appearance.Options.UseFont = True
        Me.TaxedListPriceEdit.Properties.DisplayFormat.FormatString = StringDecoder.GetString(1379109762)
        Me.TaxedListPriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TaxedListPriceEdit.Properties.EditFormat.FormatString = StringDecoder.GetString(1379109646)
        Me.TaxedListPriceEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TaxedListPriceEdit.Size = New System.Drawing.Size(392, 28)
        Me.TaxedListPriceEdit.StyleController = Me.DetailLayout
        Me.TaxedListPriceEdit.TabIndex = 16
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.TaxedListPriceEdit, ConditionValidationRule1)
        '
        'ListPriceEdit
        '
        Me.ListPriceEdit.Location = New System.Drawing.Point(122, 270)
        Me.ListPriceEdit.MenuManager = Me.GetBarManager()
        Me.ListPriceEdit.Name = StringDecoder.GetString(1379091442)
        Me.ListPriceEdit.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.ListPriceEdit.Properties.Appearance.Options.UseFont = True
        Me.ListPriceEdit.Properties.DisplayFormat.FormatString = StringDecoder.GetString(1379109762)
        Me.ListPriceEdit.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ListPriceEdit.Properties.EditFormat.FormatString = StringDecoder.GetString(1379109646)
        Me.ListPriceEdit.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ListPriceEdit.Size = New System.Drawing.Size(392, 28)
        Me.ListPriceEdit.StyleController = Me.DetailLayout
        Me.ListPriceEdit.TabIndex = 15
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.ListPriceEdit, ConditionValidationRule2)
        '
        'CashDepartmentLookup
        '
        Me.CashDepartmentLookup.Location = New System.Drawing.Point(616, 238)
        Me.CashDepartmentLookup.MenuManager = Me.GetBarManager()
        Me.CashDepartmentLookup.Name = StringDecoder.GetString(1379091397)
        Me.CashDepartmentLookup.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.CashDepartmentLookup.Properties.Appearance.Options.UseFont = True
        Me.CashDepartmentLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CashDepartmentLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379091419), StringDecoder.GetString(1379091246), 92, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CashDepartmentLookup.Properties.DataSource = Me.CashDepartments
        Me.CashDepartmentLookup.Properties.DisplayMember = StringDecoder.GetString(1379137468)
        Me.CashDepartmentLookup.Properties.NullText = StringDecoder.GetString(1379091207)
        Me.CashDepartmentLookup.Properties.ValueMember = StringDecoder.GetString(1379106980)
        Me.CashDepartmentLookup.Size = New System.Drawing.Size(392, 28)
        Me.CashDepartmentLookup.StyleController = Me.DetailLayout
        Me.CashDepartmentLookup.TabIndex = 12
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.CashDepartmentLookup, ConditionValidationRule3)
        '
        'CashDepartments
        '
        Me.CashDepartments.ObjectType = GetType(synoTro.dradeTor.repartoCassa)
        Me.CashDepartments.Session = Me.GetSession()
        '
        'VatCodeLookup
        '
        Me.VatCodeLookup.Location = New System.Drawing.Point(122, 238)
        Me.VatCodeLookup.MenuManager = Me.GetBarManager()
        Me.VatCodeLookup.Name = StringDecoder.GetString(1379091306)
        Me.VatCodeLookup.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.VatCodeLookup.Properties.Appearance.Options.UseFont = True
        Me.VatCodeLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VatCodeLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379108170), StringDecoder.GetString(1379091327), 73, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379109511), StringDecoder.GetString(1379109511), 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.VatCodeLookup.Properties.DataSource = Me.VatCodes
        Me.VatCodeLookup.Properties.DisplayMember = StringDecoder.GetString(1379137468)
        Me.VatCodeLookup.Properties.NullText = StringDecoder.GetString(1379091283)
        Me.VatCodeLookup.Properties.ValueMember = StringDecoder.GetString(1379106980)
        Me.VatCodeLookup.Size = New System.Drawing.Size(392, 28)
        Me.VatCodeLookup.StyleController = Me.DetailLayout
        Me.VatCodeLookup.TabIndex = 11
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.VatCodeLookup, ConditionValidationRule4)
        '
        'VatCodes
        '
        Me.VatCodes.ObjectType = GetType(synoTro.dradeTor.codiceIVA)
        Me.VatCodes.Session = Me.GetSession()
        '
        'VsCatLookup
        '
        Me.VsCatLookup.Location = New System.Drawing.Point(122, 206)
        Me.VsCatLookup.MenuManager = Me.GetBarManager()
        Me.VsCatLookup.Name = StringDecoder.GetString(1379091125)
        Me.VsCatLookup.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.VsCatLookup.Properties.Appearance.Options.UseFont = True
        Me.VsCatLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.VsCatLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379091074), StringDecoder.GetString(1379091092), 88, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.VsCatLookup.Properties.DataSource = Me.xpcVsCat
        Me.VsCatLookup.Properties.DisplayMember = StringDecoder.GetString(1379137468)
        Me.VsCatLookup.Properties.NullText = StringDecoder.GetString(1379091177)
        Me.VsCatLookup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.VsCatLookup.Properties.ValueMember = StringDecoder.GetString(1379106980)
        Me.VsCatLookup.Size = New System.Drawing.Size(886, 28)
        Me.VsCatLookup.StyleController = Me.DetailLayout
        Me.VsCatLookup.TabIndex = 26
        '
        'xpcVsCat
        '
        Me.xpcVsCat.ObjectType = GetType(synoTro.dradeTor.SalesCategory)
        Me.xpcVsCat.Session = Me.GetSession()
        '
        'CategoryLookup
        '
        Me.CategoryLookup.Location = New System.Drawing.Point(122, 174)
        Me.CategoryLookup.MenuManager = Me.GetBarManager()
        Me.CategoryLookup.Name = StringDecoder.GetString(1379091157)
        Me.CategoryLookup.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.CategoryLookup.Properties.Appearance.Options.UseFont = True
        Me.CategoryLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CategoryLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379107996), StringDecoder.GetString(1379136868), 83, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CategoryLookup.Properties.DataSource = Me.Categories
        Me.CategoryLookup.Properties.DisplayMember = StringDecoder.GetString(1379137468)
        Me.CategoryLookup.Properties.NullText = StringDecoder.GetString(1379090987)
        Me.CategoryLookup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.CategoryLookup.Properties.ValueMember = StringDecoder.GetString(1379106980)
        Me.CategoryLookup.Size = New System.Drawing.Size(886, 28)
        Me.CategoryLookup.StyleController = Me.DetailLayout
        Me.CategoryLookup.TabIndex = 14
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.CategoryLookup, ConditionValidationRule5)
        '
        'Categories
        '
        Me.Categories.ObjectType = GetType(synoTro.dradeTor.merceologica)
        Me.Categories.Session = Me.GetSession()
        '
        'ProducerLookup
        '
        Me.ProducerLookup.Location = New System.Drawing.Point(122, 142)
        Me.ProducerLookup.MenuManager = Me.GetBarManager()
        Me.ProducerLookup.Name = StringDecoder.GetString(1379090968)
        Me.ProducerLookup.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.ProducerLookup.Properties.Appearance.Options.UseFont = True
        Me.ProducerLookup.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ProducerLookup.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379136253), StringDecoder.GetString(1379091052), 73, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379091008), StringDecoder.GetString(1379091027), 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.ProducerLookup.Properties.DataSource = Me.Producers
        Me.ProducerLookup.Properties.DisplayMember = StringDecoder.GetString(1379137468)
        Me.ProducerLookup.Properties.NullText = StringDecoder.GetString(1379091877)
        Me.ProducerLookup.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.ProducerLookup.Properties.ValueMember = StringDecoder.GetString(1379106980)
        Me.ProducerLookup.Size = New System.Drawing.Size(886, 28)
        Me.ProducerLookup.StyleController = Me.DetailLayout
        Me.ProducerLookup.TabIndex = 8
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.ProducerLookup, ConditionValidationRule6)
        '
        'Producers
        '
        Me.Producers.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.Producers.Session = Me.GetSession()
        '
        'CashDescriptionEdit
        '
        Me.CashDescriptionEdit.Location = New System.Drawing.Point(122, 110)
        Me.CashDescriptionEdit.MenuManager = Me.GetBarManager()
        Me.CashDescriptionEdit.Name = StringDecoder.GetString(1379091847)
        Me.CashDescriptionEdit.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.CashDescriptionEdit.Properties.Appearance.Options.UseFont = True
        Me.CashDescriptionEdit.Size = New System.Drawing.Size(886, 28)
        Me.CashDescriptionEdit.StyleController = Me.DetailLayout
        Me.CashDescriptionEdit.TabIndex = 7
        ConditionValidationRule7.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule7.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.CashDescriptionEdit, ConditionValidationRule7)
        '
        'DescriptionEdit
        '
        Me.DescriptionEdit.Location = New System.Drawing.Point(122, 78)
        Me.DescriptionEdit.MenuManager = Me.GetBarManager()
        Me.DescriptionEdit.Name = StringDecoder.GetString(1379091940)
        Me.DescriptionEdit.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.DescriptionEdit.Properties.Appearance.Options.UseFont = True
        Me.DescriptionEdit.Size = New System.Drawing.Size(886, 28)
        Me.DescriptionEdit.StyleController = Me.DetailLayout
        Me.DescriptionEdit.TabIndex = 6
        ConditionValidationRule8.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule8.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.DescriptionEdit, ConditionValidationRule8)
        '
        'ArticleIdEdit
        '
        Me.ArticleIdEdit.Location = New System.Drawing.Point(122, 46)
        Me.ArticleIdEdit.MenuManager = Me.GetBarManager()
        Me.ArticleIdEdit.Name = StringDecoder.GetString(1379091966)
        Me.ArticleIdEdit.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.ArticleIdEdit.Properties.Appearance.Options.UseFont = True
        Me.ArticleIdEdit.Size = New System.Drawing.Size(218, 28)
        Me.ArticleIdEdit.StyleController = Me.DetailLayout
        Me.ArticleIdEdit.TabIndex = 6
        ConditionValidationRule9.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule9.ErrorText = StringDecoder.GetString(1379091352)
        Me.ValidationProvider.SetValidationRule(Me.ArticleIdEdit, ConditionValidationRule9)
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = StringDecoder.GetString(1379106949)
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.TabbedControlGroup1})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = StringDecoder.GetString(1379110214)
        Me.RootGroup.Size = New System.Drawing.Size(1032, 383)
        Me.RootGroup.Text = StringDecoder.GetString(1379110214)
        Me.RootGroup.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = StringDecoder.GetString(1379117194)
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = StringDecoder.GetString(1379117194)
        Me.TabbedControlGroup1.SelectedTabPage = Me.ArticlesTab
        Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(1012, 363)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.DetailsTab, Me.ArticlesTab})
        Me.TabbedControlGroup1.Text = StringDecoder.GetString(1379117194)
        '
        'ArticlesTab
        '
        Me.ArticlesTab.CustomizationFormText = StringDecoder.GetString(1379117271)
        Me.ArticlesTab.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.AddButtonItem, Me.ButtonsSpacerItem, Me.RemoveButtonItem})
        Me.ArticlesTab.Location = New System.Drawing.Point(0, 0)
        Me.ArticlesTab.Name = StringDecoder.GetString(1379117271)
        Me.ArticlesTab.Size = New System.Drawing.Size(988, 317)
        Me.ArticlesTab.Text = StringDecoder.GetString(1379091929)
        '
        'GridItem
        '
        Me.GridItem.Control = Me.ArticlesGrid
        Me.GridItem.CustomizationFormText = StringDecoder.GetString(1379117097)
        Me.GridItem.Location = New System.Drawing.Point(0, 42)
        Me.GridItem.Name = StringDecoder.GetString(1379117097)
        Me.GridItem.Size = New System.Drawing.Size(988, 275)
        Me.GridItem.Text = StringDecoder.GetString(1379117097)
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'AddButtonItem
        '
        Me.AddButtonItem.Control = Me.AddArticlesButton
        Me.AddButtonItem.CustomizationFormText = StringDecoder.GetString(1379097800)
        Me.AddButtonItem.Location = New System.Drawing.Point(0, 0)
        Me.AddButtonItem.Name = StringDecoder.GetString(1379097800)
        Me.AddButtonItem.Size = New System.Drawing.Size(165, 42)
        Me.AddButtonItem.Text = StringDecoder.GetString(1379097800)
        Me.AddButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AddButtonItem.TextToControlDistance = 0
        Me.AddButtonItem.TextVisible = False
        '
        'ButtonsSpacerItem
        '
        Me.ButtonsSpacerItem.AllowHotTrack = False
        Me.ButtonsSpacerItem.CustomizationFormText = StringDecoder.GetString(1379096448)
        Me.ButtonsSpacerItem.Location = New System.Drawing.Point(347, 0)
        Me.ButtonsSpacerItem.Name = StringDecoder.GetString(1379096448)
        Me.ButtonsSpacerItem.Size = New System.Drawing.Size(641, 42)
        Me.ButtonsSpacerItem.Text = StringDecoder.GetString(1379096448)
        Me.ButtonsSpacerItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'RemoveButtonItem
        '
        Me.RemoveButtonItem.Control = Me.RemoveArticleButton
        Me.RemoveButtonItem.CustomizationFormText = StringDecoder.GetString(1379098504)
        Me.RemoveButtonItem.Location = New System.Drawing.Point(165, 0)
        Me.RemoveButtonItem.Name = StringDecoder.GetString(1379098504)
        Me.RemoveButtonItem.Size = New System.Drawing.Size(182, 42)
        Me.RemoveButtonItem.Text = StringDecoder.GetString(1379098504)
        Me.RemoveButtonItem.TextSize = New System.Drawing.Size(0, 0)
        Me.RemoveButtonItem.TextToControlDistance = 0
        Me.RemoveButtonItem.TextVisible = False
        '
        'DetailsTab
        '
        Me.DetailsTab.AllowDrawBackground = False
        Me.DetailsTab.CustomizationFormText = StringDecoder.GetString(1379091753)
        Me.DetailsTab.GroupBordersVisible = False
        Me.DetailsTab.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ArticleIdItem, Me.DescriptionItem, Me.CashDescriptionItem, Me.ProducerItem, Me.CategoryItem, Me.VsCatItem, Me.VatCodeItem, Me.CashDepartmentItem, Me.ListPriceItem, Me.TaxedListPriceItem, Me.EmptySpaceItem, Me.AutoCompleteItem})
        Me.DetailsTab.Location = New System.Drawing.Point(0, 0)
        Me.DetailsTab.Name = StringDecoder.GetString(1379091773)
        Me.DetailsTab.Size = New System.Drawing.Size(988, 317)
        Me.DetailsTab.Text = StringDecoder.GetString(1379091753)
        '
        'ArticleIdItem
        '
        Me.ArticleIdItem.Control = Me.ArticleIdEdit
        Me.ArticleIdItem.CustomizationFormText = StringDecoder.GetString(1379127651)
        Me.ArticleIdItem.Location = New System.Drawing.Point(0, 0)
        Me.ArticleIdItem.Name = StringDecoder.GetString(1379106975)
        Me.ArticleIdItem.Size = New System.Drawing.Size(320, 32)
        Me.ArticleIdItem.Text = StringDecoder.GetString(1379127651)
        Me.ArticleIdItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'DescriptionItem
        '
        Me.DescriptionItem.Control = Me.DescriptionEdit
        Me.DescriptionItem.CustomizationFormText = StringDecoder.GetString(1379117039)
        Me.DescriptionItem.Location = New System.Drawing.Point(0, 32)
        Me.DescriptionItem.Name = StringDecoder.GetString(1379091735)
        Me.DescriptionItem.Size = New System.Drawing.Size(988, 32)
        Me.DescriptionItem.Text = StringDecoder.GetString(1379117039)
        Me.DescriptionItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'CashDescriptionItem
        '
        Me.CashDescriptionItem.Control = Me.CashDescriptionEdit
        Me.CashDescriptionItem.CustomizationFormText = StringDecoder.GetString(1379091818)
        Me.CashDescriptionItem.Location = New System.Drawing.Point(0, 64)
        Me.CashDescriptionItem.Name = StringDecoder.GetString(1379097012)
        Me.CashDescriptionItem.Size = New System.Drawing.Size(988, 32)
        Me.CashDescriptionItem.Text = StringDecoder.GetString(1379091818)
        Me.CashDescriptionItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'ProducerItem
        '
        Me.ProducerItem.Control = Me.ProducerLookup
        Me.ProducerItem.CustomizationFormText = StringDecoder.GetString(1379091836)
        Me.ProducerItem.Location = New System.Drawing.Point(0, 96)
        Me.ProducerItem.Name = StringDecoder.GetString(1379096404)
        Me.ProducerItem.Size = New System.Drawing.Size(988, 32)
        Me.ProducerItem.Text = StringDecoder.GetString(1379091836)
        Me.ProducerItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'CategoryItem
        '
        Me.CategoryItem.Control = Me.CategoryLookup
        Me.CategoryItem.CustomizationFormText = StringDecoder.GetString(1379136787)
        Me.CategoryItem.Location = New System.Drawing.Point(0, 128)
        Me.CategoryItem.Name = StringDecoder.GetString(1379110076)
        Me.CategoryItem.Size = New System.Drawing.Size(988, 32)
        Me.CategoryItem.Text = StringDecoder.GetString(1379136787)
        Me.CategoryItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'VsCatItem
        '
        Me.VsCatItem.Control = Me.VsCatLookup
        Me.VsCatItem.CustomizationFormText = StringDecoder.GetString(1379091791)
        Me.VsCatItem.Location = New System.Drawing.Point(0, 160)
        Me.VsCatItem.Name = StringDecoder.GetString(1379096907)
        Me.VsCatItem.Size = New System.Drawing.Size(988, 32)
        Me.VsCatItem.Text = StringDecoder.GetString(1379091791)
        Me.VsCatItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'VatCodeItem
        '
        Me.VatCodeItem.Control = Me.VatCodeLookup
        Me.VatCodeItem.CustomizationFormText = StringDecoder.GetString(1379091624)
        Me.VatCodeItem.Location = New System.Drawing.Point(0, 192)
        Me.VatCodeItem.Name = StringDecoder.GetString(1379096783)
        Me.VatCodeItem.Size = New System.Drawing.Size(494, 32)
        Me.VatCodeItem.Text = StringDecoder.GetString(1379091624)
        Me.VatCodeItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'CashDepartmentItem
        '
        Me.CashDepartmentItem.Control = Me.CashDepartmentLookup
        Me.CashDepartmentItem.CustomizationFormText = StringDecoder.GetString(1379137941)
        Me.CashDepartmentItem.Location = New System.Drawing.Point(494, 192)
        Me.CashDepartmentItem.Name = StringDecoder.GetString(1379097580)
        Me.CashDepartmentItem.Size = New System.Drawing.Size(494, 32)
        Me.CashDepartmentItem.Text = StringDecoder.GetString(1379137941)
        Me.CashDepartmentItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'ListPriceItem
        '
        Me.ListPriceItem.Control = Me.ListPriceEdit
        Me.ListPriceItem.CustomizationFormText = StringDecoder.GetString(1379091643)
        Me.ListPriceItem.Location = New System.Drawing.Point(0, 224)
        Me.ListPriceItem.Name = StringDecoder.GetString(1379097133)
        Me.ListPriceItem.Size = New System.Drawing.Size(494, 32)
        Me.ListPriceItem.Text = StringDecoder.GetString(1379091643)
        Me.ListPriceItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'TaxedListPriceItem
        '
        Me.TaxedListPriceItem.Control = Me.TaxedListPriceEdit
        Me.TaxedListPriceItem.CustomizationFormText = StringDecoder.GetString(1379137330)
        Me.TaxedListPriceItem.Location = New System.Drawing.Point(494, 224)
        Me.TaxedListPriceItem.Name = StringDecoder.GetString(1379098029)
        Me.TaxedListPriceItem.Size = New System.Drawing.Size(494, 32)
        Me.TaxedListPriceItem.Text = StringDecoder.GetString(1379137330)
        Me.TaxedListPriceItem.TextSize = New System.Drawing.Size(95, 13)
        '
        'EmptySpaceItem
        '
        Me.EmptySpaceItem.AllowHotTrack = False
        Me.EmptySpaceItem.CustomizationFormText = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem.Location = New System.Drawing.Point(0, 256)
        Me.EmptySpaceItem.Name = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem.Size = New System.Drawing.Size(988, 61)
        Me.EmptySpaceItem.Text = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'AutoCompleteItem
        '
        Me.AutoCompleteItem.Control = Me.AutoCompleteCheck
        Me.AutoCompleteItem.CustomizationFormText = StringDecoder.GetString(1379097896)
        Me.AutoCompleteItem.Location = New System.Drawing.Point(320, 0)
        Me.AutoCompleteItem.Name = StringDecoder.GetString(1379097896)
        Me.AutoCompleteItem.Size = New System.Drawing.Size(668, 32)
        Me.AutoCompleteItem.Text = StringDecoder.GetString(1379097896)
        Me.AutoCompleteItem.TextSize = New System.Drawing.Size(0, 0)
        Me.AutoCompleteItem.TextToControlDistance = 0
        Me.AutoCompleteItem.TextVisible = False
        '
        'CashDescriptionCaptionItem
        '
        Me.CashDescriptionCaptionItem.AppearanceItemCaption.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.CashDescriptionCaptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.CashDescriptionCaptionItem.CustomizationFormText = StringDecoder.GetString(1379091599)
        Me.CashDescriptionCaptionItem.Location = New System.Drawing.Point(0, 64)
        Me.CashDescriptionCaptionItem.Name = StringDecoder.GetString(1379091687)
        Me.CashDescriptionCaptionItem.Size = New System.Drawing.Size(952, 32)
        Me.CashDescriptionCaptionItem.Text = StringDecoder.GetString(1379091599)
        Me.CashDescriptionCaptionItem.TextSize = New System.Drawing.Size(158, 21)
        Me.CashDescriptionCaptionItem.TextToControlDistance = 5
        '
        'VsCatCaptionItem
        '
        Me.VsCatCaptionItem.AppearanceItemCaption.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 12.0!)
        Me.VsCatCaptionItem.AppearanceItemCaption.Options.UseFont = True
        Me.VsCatCaptionItem.CustomizationFormText = StringDecoder.GetString(1379091653)
        Me.VsCatCaptionItem.Location = New System.Drawing.Point(0, 160)
        Me.VsCatCaptionItem.Name = StringDecoder.GetString(1379097362)
        Me.VsCatCaptionItem.Size = New System.Drawing.Size(952, 32)
        Me.VsCatCaptionItem.Text = StringDecoder.GetString(1379091791)
        Me.VsCatCaptionItem.TextSize = New System.Drawing.Size(158, 21)
        Me.VsCatCaptionItem.TextToControlDistance = 5
        '
        'SubscriptionForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1032, 463)
        Me.Controls.Add(Me.DetailLayout)
        Me.Name = StringDecoder.GetString(1379091678)
        Me.Text = StringDecoder.GetString(1379091678)
        Me.Controls.SetChildIndex(Me.DetailLayout, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionItems, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DetailLayout.ResumeLayout(False)
        CType(Me.ArticlesGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticlesView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoCompleteCheck.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxedListPriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListPriceEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashDepartmentLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashDepartments, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VsCatLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcVsCat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categories, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerLookup.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Producers, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashDescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleIdEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticlesTab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AddButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ButtonsSpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RemoveButtonItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailsTab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleIdItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashDescriptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducerItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CategoryItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VsCatItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VatCodeItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashDepartmentItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListPriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TaxedListPriceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AutoCompleteItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CashDescriptionCaptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.VsCatCaptionItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ValidationProvider, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents SubscriptionItems As DevExpress.Xpo.XPCollection
    Friend WithEvents DetailLayout As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents DetailsTab As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ArticlesTab As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ArticleIdEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ArticleIdItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CashDescriptionCaptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CashDescriptionEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CashDescriptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Producers As DevExpress.Xpo.XPCollection
    Friend WithEvents VatCodes As DevExpress.Xpo.XPCollection
    Friend WithEvents CashDepartments As DevExpress.Xpo.XPCollection
    Friend WithEvents Categories As DevExpress.Xpo.XPCollection
    Friend WithEvents ProducerLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents ProducerItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CategoryLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CategoryItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VsCatCaptionItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VsCatLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents VsCatItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents VatCodeLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents VatCodeItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CashDepartmentLookup As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents CashDepartmentItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ListPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents ListPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TaxedListPriceEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TaxedListPriceItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcVsCat As DevExpress.Xpo.XPCollection
    Friend WithEvents EmptySpaceItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents AutoCompleteCheck As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents AutoCompleteItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ValidationProvider As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents RemoveArticleButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents AddArticlesButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ArticlesGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ArticlesView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents AddButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ButtonsSpacerItem As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents RemoveButtonItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents QuantityColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
