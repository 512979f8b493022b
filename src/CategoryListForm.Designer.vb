<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryListForm
    Inherits DataGridPanel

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
        Me.MainLayout = New DevExpress.XtraLayout.LayoutControl()
        Me.MainGrid = New DevExpress.XtraGrid.GridControl()
        Me.Records = New DevExpress.Xpo.XPCollection(Me.components)
        Me.MainGridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CreationDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LastModifiedColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.CColorColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColorPicker = New DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CategoryIdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MainLayout.SuspendLayout()
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ColorPicker, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainLayout
        '
        Me.MainLayout.Controls.Add(Me.MainGrid)
        Me.MainLayout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.MainLayout.Location = New System.Drawing.Point(0, 59)
        Me.MainLayout.Name = "LayoutControl1"
        Me.MainLayout.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(936, 219, 250, 350)
        Me.MainLayout.Root = Me.RootGroup
        Me.MainLayout.Size = New System.Drawing.Size(869, 365)
        Me.MainLayout.TabIndex = 1
        Me.MainLayout.Text = "LayoutControl1"
        '
        'MainGrid
        '
        Me.MainGrid.Cursor = System.Windows.Forms.Cursors.Default
        Me.MainGrid.DataSource = Me.Records
        Me.MainGrid.Location = New System.Drawing.Point(12, 12)
        Me.MainGrid.MainView = Me.MainGridView
        Me.MainGrid.Name = "GridControl1"
        Me.MainGrid.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ColorPicker})
        Me.MainGrid.Size = New System.Drawing.Size(845, 341)
        Me.MainGrid.TabIndex = 4
        Me.MainGrid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.MainGridView})
        '
        'Records
        '
        Me.Records.ObjectType = GetType(synoTro.dradeTor.SalesCategory)
        Me.Records.Session = Me.Session1
        '
        'MainGridView
        '
        Me.MainGridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.IdColumn, Me.CreationDateColumn, Me.LastModifiedColumn, Me.DescriptionColumn, Me.ColorColumn, Me.CColorColumn, Me.CategoryIdColumn})
        Me.MainGridView.GridControl = Me.MainGrid
        Me.MainGridView.Name = "GridView1"
        Me.MainGridView.OptionsView.ShowGroupPanel = False
        '
        'IdColumn
        '
        Me.IdColumn.FieldName = "gid"
        Me.IdColumn.Name = "colgid"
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
        'DescriptionColumn
        '
        Me.DescriptionColumn.FieldName = "descrizione"
        Me.DescriptionColumn.Name = "coldescrizione"
        Me.DescriptionColumn.Visible = True
        Me.DescriptionColumn.VisibleIndex = 1
        Me.DescriptionColumn.Width = 357
        '
        'ColorColumn
        '
        Me.ColorColumn.FieldName = "colore"
        Me.ColorColumn.Name = "colcolore"
        '
        'CColorColumn
        '
        Me.CColorColumn.Caption = "colore evidenza"
        Me.CColorColumn.ColumnEdit = Me.ColorPicker
        Me.CColorColumn.FieldName = "CColor"
        Me.CColorColumn.Name = "colCColor"
        Me.CColorColumn.Visible = True
        Me.CColorColumn.VisibleIndex = 2
        Me.CColorColumn.Width = 360
        '
        'ColorPicker
        '
        Me.ColorPicker.AutoHeight = False
        Me.ColorPicker.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.ColorPicker.Name = "RepositoryItemColorPickEdit1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "Root"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "Root"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "Root"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.MainGrid
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(849, 345)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CategoryIdColumn
        '
        Me.CategoryIdColumn.FieldName = "idCategoria"
        Me.CategoryIdColumn.Name = "colidCategoria"
        Me.CategoryIdColumn.Visible = True
        Me.CategoryIdColumn.VisibleIndex = 0
        Me.CategoryIdColumn.Width = 110
        '
        'CategoryListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.MainLayout)
        Me.Name = "jl"
        Me.Controls.SetChildIndex(Me.UcGridCommands1, 0)
        Me.Controls.SetChildIndex(Me.MainLayout, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainLayout, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MainLayout.ResumeLayout(False)
        CType(Me.MainGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Records, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ColorPicker, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents MainLayout As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents MainGrid As DevExpress.XtraGrid.GridControl
    Friend WithEvents MainGridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Records As DevExpress.Xpo.XPCollection
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CreationDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LastModifiedColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents CColorColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColorPicker As DevExpress.XtraEditors.Repository.RepositoryItemColorPickEdit
    Friend WithEvents CategoryIdColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
