<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProducerListForm
    Inherits DataGridPanel

    'UserControl esegue l'override dei metodi Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione componenti.
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ProducersCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents Grid As DevExpress.XtraGrid.GridControl
    Friend WithEvents ProducersView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents ColCreationDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColLastModifiedDate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColProducerId As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColDescription As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ColCodeAlpha As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ColId As DevExpress.XtraGrid.Columns.GridColumn

    'NOTA: la procedura che segue è richiesta da Progettazione componenti.
    'Può essere modificata in Progettazione componenti.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.Grid = New DevExpress.XtraGrid.GridControl()
        Me.ProducersCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.ProducersView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.ColCreationDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColLastModifiedDate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColProducerId = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColDescription = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ColCodeAlpha = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridLayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ColId = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducersCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ProducersView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.Grid)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(936, 219, 250, 350)
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'Grid
        '
        Me.Grid.Cursor = System.Windows.Forms.Cursors.Default
        Me.Grid.DataSource = Me.ProducersCollection
        Me.Grid.Location = New System.Drawing.Point(12, 12)
        Me.Grid.MainView = Me.ProducersView
        Me.Grid.Name = "GridControl1"
        Me.Grid.Size = New System.Drawing.Size(845, 341)
        Me.Grid.TabIndex = 4
        Me.Grid.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.ProducersView})
        '
        'ProducersCollection
        '
        Me.ProducersCollection.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.ProducersCollection.Session = Me.Session1
        '
        'ProducersView
        '
        Me.ProducersView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.ColCreationDate, Me.ColLastModifiedDate, Me.ColProducerId, Me.ColDescription, Me.ColCodeAlpha, Me.ColId})
        Me.ProducersView.GridControl = Me.Grid
        Me.ProducersView.Name = "GridView1"
        Me.ProducersView.OptionsView.ShowGroupPanel = False
        '
        'ColCreationDate
        '
        Me.ColCreationDate.FieldName = "dataCreazione"
        Me.ColCreationDate.Name = "coldataCreazione"
        '
        'ColLastModifiedDate
        '
        Me.ColLastModifiedDate.FieldName = "dataUltimaModifica"
        Me.ColLastModifiedDate.Name = "coldataUltimaModifica"
        '
        'ColProducerId
        '
        Me.ColProducerId.FieldName = "idProduttore"
        Me.ColProducerId.Name = "colidProduttore"
        Me.ColProducerId.Visible = True
        Me.ColProducerId.VisibleIndex = 0
        Me.ColProducerId.Width = 101
        '
        'ColDescription
        '
        Me.ColDescription.FieldName = "descrizione"
        Me.ColDescription.Name = "coldescrizione"
        Me.ColDescription.Visible = True
        Me.ColDescription.VisibleIndex = 1
        Me.ColDescription.Width = 596
        '
        'ColCodeAlpha
        '
        Me.ColCodeAlpha.FieldName = "codiceAlfa"
        Me.ColCodeAlpha.Name = "colcodiceAlfa"
        Me.ColCodeAlpha.Visible = True
        Me.ColCodeAlpha.VisibleIndex = 2
        Me.ColCodeAlpha.Width = 130
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridLayoutItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(869, 365)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridLayoutItem
        '
        Me.GridLayoutItem.Control = Me.Grid
        Me.GridLayoutItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.GridLayoutItem.Name = "LayoutControlItem1"
        Me.GridLayoutItem.Size = New System.Drawing.Size(849, 345)
        Me.GridLayoutItem.Text = "LayoutControlItem1"
        Me.GridLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridLayoutItem.TextToControlDistance = 0
        Me.GridLayoutItem.TextVisible = False
        '
        'ColId
        '
        Me.ColId.FieldName = "gid"
        Me.ColId.Name = "colgid"
        '
        'Appearance
        '
        Me.Appearance.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Appearance.Options.UseFont = True
        '
        'ProducerListForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "ProducerListForm"
        Me.Controls.SetChildIndex(Me.UcGridCommands1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducersCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ProducersView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
