<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PromotionsForm
    Inherits DataGridPanel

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
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ArticleCodeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ArticleNameColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailDiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailPriceColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailPointsColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.Promotions = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CreationDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LastModifiedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.StartDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DateEdit = New DevExpress.XtraEditors.Repository.RepositoryItemDateEdit()
        Me.EndDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PromotionTypeEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.BuyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpaghi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DiscountColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CardOnlyColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerTypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CustomerTypeEdit = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.CustomerTypes = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LoyaltyPointsColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TypeComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemComboBox()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Promotions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PromotionTypeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerTypeEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CustomerTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DetailView
        '
        Me.DetailView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ArticleCodeColumn, Me.ArticleNameColumn, Me.DetailDiscountColumn, Me.DetailPriceColumn, Me.DetailPointsColumn})
        Me.DetailView.GridControl = Me.GridControl
        Me.DetailView.Name = "GridView2"
        Me.DetailView.OptionsBehavior.ReadOnly = True
        Me.DetailView.OptionsView.ShowGroupPanel = False
        '
        'ArticleCodeColumn
        '
        Me.ArticleCodeColumn.Caption = "Codice articolo"
        Me.ArticleCodeColumn.FieldName = "idArticolo.idArticolo"
        Me.ArticleCodeColumn.Name = "GridColumn1"
        Me.ArticleCodeColumn.Visible = True
        Me.ArticleCodeColumn.VisibleIndex = 0
        Me.ArticleCodeColumn.Width = 206
        '
        'ArticleNameColumn
        '
        Me.ArticleNameColumn.Caption = "descrizione"
        Me.ArticleNameColumn.FieldName = "idArticolo.descrizione"
        Me.ArticleNameColumn.Name = "GridColumn3"
        Me.ArticleNameColumn.Visible = True
        Me.ArticleNameColumn.VisibleIndex = 1
        Me.ArticleNameColumn.Width = 206
        '
        'DetailDiscountColumn
        '
        Me.DetailDiscountColumn.Caption = "Sconto"
        Me.DetailDiscountColumn.FieldName = "sconto"
        Me.DetailDiscountColumn.Name = "colDSconto"
        Me.DetailDiscountColumn.Visible = True
        Me.DetailDiscountColumn.VisibleIndex = 2
        Me.DetailDiscountColumn.Width = 299
        '
        'DetailPriceColumn
        '
        Me.DetailPriceColumn.Caption = "Prezzo Ivato"
        Me.DetailPriceColumn.DisplayFormat.FormatString = "c2"
        Me.DetailPriceColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.DetailPriceColumn.FieldName = "prezzoIvato"
        Me.DetailPriceColumn.Name = "colDPrezzoIvato"
        Me.DetailPriceColumn.Visible = True
        Me.DetailPriceColumn.VisibleIndex = 3
        Me.DetailPriceColumn.Width = 116
        '
        'DetailPointsColumn
        '
        Me.DetailPointsColumn.Caption = "Punti"
        Me.DetailPointsColumn.FieldName = "puntiFidelity"
        Me.DetailPointsColumn.Name = "colPunti"
        Me.DetailPointsColumn.Visible = True
        Me.DetailPointsColumn.VisibleIndex = 4
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.Promotions
        GridLevelNode1.LevelTemplate = Me.DetailView
        GridLevelNode1.RelationName = "articoli"
        Me.GridControl.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.MainView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.CustomerTypeEdit, Me.TypeComboBox, Me.PromotionTypeEdit, Me.DateEdit})
        Me.GridControl.ShowOnlyPredefinedDetails = True
        Me.GridControl.Size = New System.Drawing.Size(845, 341)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView, Me.DetailView})
        '
        'Promotions
        '
        Me.Promotions.ObjectType = GetType(synoTro.dradeTor.promozione)
        Me.Promotions.Session = Me.Session1
        '
        'MainView
        '
        Me.MainView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CreationDateColumn, Me.LastModifiedColumn, Me.IdColumn, Me.DescriptionColumn, Me.StartDateColumn, Me.EndDateColumn, Me.TypeColumn, Me.BuyColumn, Me.colpaghi, Me.DiscountColumn, Me.CardOnlyColumn, Me.CustomerTypeColumn, Me.LoyaltyPointsColumn})
        Me.MainView.GridControl = Me.GridControl
        Me.MainView.Name = "GridView1"
        Me.MainView.OptionsDetail.ShowDetailTabs = False
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'CreationDateColumn
        '
        Me.CreationDateColumn.FieldName = "dataCreazione"
        Me.CreationDateColumn.Name = "coldataCreazione"
        '
        'LastModifiedColumn
        '
        Me.LastModifiedColumn.FieldName = "dataUltimaModifica"
        Me.LastModifiedColumn.Name = "coldataUltimaModifica"
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "gid"
        Me.IdColumn.Name = "colgid"
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "coldescrizione"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 0
        '
        'StartDateColumn
        '
        Me.StartDateColumn.ColumnEdit = Me.DateEdit
        Me.StartDateColumn.DisplayFormat.FormatString = "d"
        Me.StartDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.StartDateColumn.FieldName = "dataInizio"
        Me.StartDateColumn.Name = "coldataInizio"
        Me.StartDateColumn.Visible = True
        Me.StartDateColumn.VisibleIndex = 1
        '
        'DateEdit
        '
        Me.DateEdit.AutoHeight = False
        Me.DateEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.DateEdit.Name = "RepositoryItemDateEdit1"
        '
        'EndDateColumn
        '
        Me.EndDateColumn.ColumnEdit = Me.DateEdit
        Me.EndDateColumn.DisplayFormat.FormatString = "d"
        Me.EndDateColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.DateTime
        Me.EndDateColumn.FieldName = "dataFine"
        Me.EndDateColumn.Name = "coldataFine"
        Me.EndDateColumn.Visible = True
        Me.EndDateColumn.VisibleIndex = 2
        '
        'TypeColumn
        '
        Me.TypeColumn.ColumnEdit = Me.PromotionTypeEdit
        Me.TypeColumn.FieldName = "tipo"
        Me.TypeColumn.Name = "coltipo"
        Me.TypeColumn.Visible = True
        Me.TypeColumn.VisibleIndex = 3
        '
        'PromotionTypeEdit
        '
        Me.PromotionTypeEdit.AutoHeight = False
        Me.PromotionTypeEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.PromotionTypeEdit.DisplayMember = "descrizione"
        Me.PromotionTypeEdit.Name = "ritTipoPromozione"
        Me.PromotionTypeEdit.ValueMember = "Id"
        '
        'BuyColumn
        '
        Me.BuyColumn.FieldName = "prendi"
        Me.BuyColumn.Name = "colprendi"
        Me.BuyColumn.Visible = True
        Me.BuyColumn.VisibleIndex = 4
        '
        'colpaghi
        '
        Me.colpaghi.FieldName = "paghi"
        Me.colpaghi.Name = "colpaghi"
        Me.colpaghi.Visible = True
        Me.colpaghi.VisibleIndex = 5
        '
        'DiscountColumn
        '
        Me.DiscountColumn.FieldName = "sconto"
        Me.DiscountColumn.Name = "colsconto"
        Me.DiscountColumn.Visible = True
        Me.DiscountColumn.VisibleIndex = 6
        '
        'CardOnlyColumn
        '
        Me.CardOnlyColumn.FieldName = "soloConTessera"
        Me.CardOnlyColumn.Name = "colsoloConTessera"
        Me.CardOnlyColumn.Visible = True
        Me.CardOnlyColumn.VisibleIndex = 7
        '
        'CustomerTypeColumn
        '
        Me.CustomerTypeColumn.Caption = "Soglia di spesa"
        Me.CustomerTypeColumn.ColumnEdit = Me.CustomerTypeEdit
        Me.CustomerTypeColumn.FieldName = "idTipoCliente"
        Me.CustomerTypeColumn.Name = "GridColumn2"
        Me.CustomerTypeColumn.Visible = True
        Me.CustomerTypeColumn.VisibleIndex = 8
        '
        'CustomerTypeEdit
        '
        Me.CustomerTypeEdit.AutoHeight = False
        Me.CustomerTypeEdit.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.CustomerTypeEdit.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.CustomerTypeEdit.DataSource = Me.CustomerTypes
        Me.CustomerTypeEdit.DisplayMember = "descrizione"
        Me.CustomerTypeEdit.Name = "ritTipoCliente"
        Me.CustomerTypeEdit.NullText = ""
        Me.CustomerTypeEdit.ValueMember = "gid"
        '
        'CustomerTypes
        '
        Me.CustomerTypes.ObjectType = GetType(synoTro.dradeTor.tipoCliente)
        Me.CustomerTypes.Session = Me.Session1
        '
        'LoyaltyPointsColumn
        '
        Me.LoyaltyPointsColumn.FieldName = "puntiFidelity"
        Me.LoyaltyPointsColumn.Name = "colpuntiFidelity"
        Me.LoyaltyPointsColumn.Visible = True
        Me.LoyaltyPointsColumn.VisibleIndex = 9
        '
        'TypeComboBox
        '
        Me.TypeComboBox.AutoHeight = False
        Me.TypeComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeComboBox.Items.AddRange(New Object() {"NO", "SI"})
        Me.TypeComboBox.Name = "RepositoryItemComboBox1"
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'LayoutItem
        '
        Me.LayoutItem.Control = Me.GridControl
        Me.LayoutItem.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.LayoutItem.Name = "LayoutControlItem1"
        Me.LayoutItem.Size = New System.Drawing.Size(849, 345)
        Me.LayoutItem.Text = "LayoutControlItem1"
        Me.LayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutItem.TextToControlDistance = 0
        Me.LayoutItem.TextVisible = False
        '
        'PromotionsForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "dg"
        Me.Controls.SetChildIndex(Me.UcGridCommands1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Promotions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DateEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PromotionTypeEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerTypeEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CustomerTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Promotions As DevExpress.Xpo.XPCollection
    Friend WithEvents CreationDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LastModifiedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents StartDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents EndDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CardOnlyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerTypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LoyaltyPointsColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CustomerTypes As DevExpress.Xpo.XPCollection
    Friend WithEvents CustomerTypeEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents TypeComboBox As DevExpress.XtraEditors.Repository.RepositoryItemComboBox
    Friend WithEvents BuyColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpaghi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PromotionTypeEdit As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents DateEdit As DevExpress.XtraEditors.Repository.RepositoryItemDateEdit
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ArticleCodeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleNameColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailDiscountColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailPriceColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailPointsColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
