<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SubscriptionListForm
    Inherits DataGridPanel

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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim GridLevelNode1 As DevExpress.XtraGrid.GridLevelNode = New DevExpress.XtraGrid.GridLevelNode()
        Me.DetailView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.DetailColumnFirst = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumnSecond = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DetailColumnThird = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.SubscriptionSource = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CreationDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ModifiedDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.RefreshTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SubscriptionSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GetCommandsControl
        '
        Me.UcGridCommands1.Size = New System.Drawing.Size(871, 59)
        '
        'DetailView
        '
        Me.DetailView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.DetailColumnFirst, Me.DetailColumnSecond, Me.DetailColumnThird})
        Me.DetailView.GridControl = Me.MainGrid
        Me.DetailView.Name = "GridView2"
        Me.DetailView.OptionsBehavior.ReadOnly = True
        Me.DetailView.OptionsView.ShowGroupPanel = False
        '
        'DetailColumnFirst
        '
        Me.DetailColumnFirst.Caption = "Codice"
        Me.DetailColumnFirst.FieldName = "idArticolo"
        Me.DetailColumnFirst.Name = "GridColumn1"
        Me.DetailColumnFirst.Visible = True
        Me.DetailColumnFirst.VisibleIndex = 0
        Me.DetailColumnFirst.Width = 145
        '
        'DetailColumnSecond
        '
        Me.DetailColumnSecond.Caption = "Descrizione"
        Me.DetailColumnSecond.FieldName = "descrizione"
        Me.DetailColumnSecond.Name = "GridColumn2"
        Me.DetailColumnSecond.Visible = True
        Me.DetailColumnSecond.VisibleIndex = 1
        Me.DetailColumnSecond.Width = 466
        '
        'DetailColumnThird
        '
        Me.DetailColumnThird.Caption = "Sostituito da"
        Me.DetailColumnThird.FieldName = "sostituitoDa"
        Me.DetailColumnThird.Name = "GridColumn3"
        Me.DetailColumnThird.Visible = True
        Me.DetailColumnThird.VisibleIndex = 2
        Me.DetailColumnThird.Width = 218
        '
        'MainGrid
        '
        Me.MainGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainGrid.DataSource = Me.SubscriptionSource
        GridLevelNode1.LevelTemplate = Me.DetailView
        GridLevelNode1.RelationName = "articoli"
        Me.MainGrid.LevelTree.Nodes.AddRange(New DevExpress.XtraGrid.GridLevelNode() {GridLevelNode1})
        Me.MainGrid.Location = New System.Drawing.Point(12, 12)
        Me.MainGrid.MainView = Me.MainView
        Me.MainGrid.Name = "GridControl1"
        Me.MainGrid.ShowOnlyPredefinedDetails = True
        Me.MainGrid.Size = New System.Drawing.Size(847, 386)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainView, Me.DetailView})
        '
        'SubscriptionSource
        '
        Me.SubscriptionSource.ObjectType = GetType(synoTro.dradeTor.abbonamento)
        Me.SubscriptionSource.Session = Me.Session1
        '
        'MainView
        '
        Me.MainView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.CreationDateColumn, Me.ModifiedDateColumn, Me.DescriptionColumn})
        Me.MainView.GridControl = Me.MainGrid
        Me.MainView.Name = "GridView1"
        Me.MainView.OptionsDetail.ShowDetailTabs = False
        Me.MainView.OptionsView.ShowGroupPanel = False
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "gid"
        Me.IdColumn.Name = "colgid"
        Me.IdColumn.Visible = True
        Me.IdColumn.VisibleIndex = 0
        '
        'CreationDateColumn
        '
        Me.CreationDateColumn.FieldName = StringDecoder.GetString(1379102522)
        Me.CreationDateColumn.Name = "coldataCreazione"
        Me.CreationDateColumn.Visible = True
        Me.CreationDateColumn.VisibleIndex = 1
        '
        'ModifiedDateColumn
        '
        Me.ModifiedDateColumn.FieldName = StringDecoder.GetString(1379102580)
        Me.ModifiedDateColumn.Name = "coldataUltimaModifica"
        Me.ModifiedDateColumn.Visible = True
        Me.ModifiedDateColumn.VisibleIndex = 2
        '
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = StringDecoder.GetString(1379137468)
        Me.DescriptionColumn.Name = "coldescrizione"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 3
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.MainGrid)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 59)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(871, 410)
        Me.MainLayout.TabIndex = 1
        Me.MainLayout.Text = "LayoutControl1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(871, 410)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.MainGrid
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(851, 390)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'RefreshTimer
        '
        '
        'SubscriptionListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "SubscriptionListForm"
        Me.Size = New System.Drawing.Size(871, 469)
        Me.Controls.SetChildIndex(Me.UcGridCommands1, 0)
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DetailView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SubscriptionSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents SubscriptionSource As DevExpress.Xpo.XPCollection
    Friend WithEvents MainView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CreationDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ModifiedDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents RefreshTimer As System.Windows.Forms.Timer
    Friend WithEvents DetailView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents DetailColumnFirst As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumnSecond As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DetailColumnThird As DevExpress.XtraGrid.Columns.GridColumn
End Class
