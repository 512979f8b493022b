<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FidelityPrizeForm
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
    'Può essere modificato in Progettazione Windows Form.  
    'Non modificarlo nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.PrizeCollection = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.CreatedDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ModifiedDateColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.IdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.DescriptionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.PointsColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ContributionColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondaryColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FirstColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TypeColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.TypeComboBox = New DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox()
        Me.ThirdColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.FifthColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ArticleCollection = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PrizeCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TypeComboBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.LayoutGroup
        Me.LayoutControl.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl.TabIndex = 1
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.DataSource = Me.PrizeCollection
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.TypeComboBox})
        Me.GridControl.Size = New System.Drawing.Size(845, 341)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'PrizeCollection
        '
        Me.PrizeCollection.ObjectType = GetType(synoTro.dradeTor.fidelityPremio)
        Me.PrizeCollection.Session = Me.Session1
        '
        'GridView
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.CreatedDateColumn, Me.ModifiedDateColumn, Me.IdColumn, Me.DescriptionColumn, Me.PointsColumn, Me.ContributionColumn, Me.SecondaryColumn, Me.FirstColumn, Me.TypeColumn, Me.ThirdColumn, Me.FifthColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'CreatedDateColumn
        '
        Me.CreatedDateColumn.FieldName = "dataCreazione"
        Me.CreatedDateColumn.Name = "coldataCreazione"
        '
        'ModifiedDateColumn
        '
        Me.ModifiedDateColumn.FieldName = "dataUltimaModifica"
        Me.ModifiedDateColumn.Name = "coldataUltimaModifica"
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
        'PointsColumn
        '
        Me.PointsColumn.FieldName = "punti"
        Me.PointsColumn.Name = "colpunti"
        Me.PointsColumn.Visible = True
        Me.PointsColumn.VisibleIndex = 2
        '
        'ContributionColumn
        '
        Me.ContributionColumn.Caption = "Contributo"
        Me.ContributionColumn.DisplayFormat.FormatString = "€ ###,##0.00"
        Me.ContributionColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ContributionColumn.FieldName = "contributo"
        Me.ContributionColumn.Name = "colcontributo"
        Me.ContributionColumn.Visible = True
        Me.ContributionColumn.VisibleIndex = 3
        '
        'SecondaryColumn
        '
        Me.SecondaryColumn.Caption = "Descrizione Articolo"
        Me.SecondaryColumn.FieldName = "articolo.descrizione"
        Me.SecondaryColumn.Name = "GridColumn2"
        Me.SecondaryColumn.OptionsColumn.ReadOnly = True
        Me.SecondaryColumn.Visible = True
        Me.SecondaryColumn.VisibleIndex = 4
        '
        'FirstColumn
        '
        Me.FirstColumn.Caption = "Nome del premio"
        Me.FirstColumn.DisplayFormat.FormatString = "€ ###,##0.00"
        Me.FirstColumn.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.FirstColumn.FieldName = "Descrizione"
        Me.FirstColumn.Name = "GridColumn1"
        Me.FirstColumn.OptionsColumn.ReadOnly = True
        Me.FirstColumn.Visible = True
        Me.FirstColumn.VisibleIndex = 5
        '
        'TypeColumn
        '
        Me.TypeColumn.ColumnEdit = Me.TypeComboBox
        Me.TypeColumn.FieldName = "tipo"
        Me.TypeColumn.Name = "coltipo"
        Me.TypeColumn.Visible = True
        Me.TypeColumn.VisibleIndex = 1
        '
        'TypeComboBox
        '
        Me.TypeComboBox.AutoHeight = False
        Me.TypeComboBox.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.TypeComboBox.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Articoli", CType(0, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pacchetti", CType(1, Short), -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Servizi", CType(2, Short), -1)})
        Me.TypeComboBox.Name = "cboTipo"
        '
        'ThirdColumn
        '
        Me.ThirdColumn.Caption = ""
        Me.ThirdColumn.FieldName = ""
        Me.ThirdColumn.Name = "GridColumn3"
        '
        'FifthColumn
        '
        Me.FifthColumn.Caption = ""
        Me.FifthColumn.FieldName = ""
        Me.FifthColumn.Name = "GridColumn5"
        '
        'LayoutGroup
        '
        Me.LayoutGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutGroup.GroupBordersVisible = False
        Me.LayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutItem})
        Me.LayoutGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGroup.Name = "LayoutControlGroup1"
        Me.LayoutGroup.Size = New System.Drawing.Size(869, 365)
        Me.LayoutGroup.Text = "LayoutControlGroup1"
        Me.LayoutGroup.TextVisible = False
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
        'ArticleCollection
        '
        Me.ArticleCollection.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.ArticleCollection.Session = Me.Session1
        '
        'FidelityPrizeForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "AR_fidelityPremi_Control"
        Me.Controls.SetChildIndex(Me.UcGridCommands1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PrizeCollection, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TypeComboBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ArticleCollection, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PrizeCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents CreatedDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ModifiedDateColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents IdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents DescriptionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents PointsColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ContributionColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondaryColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents TypeColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents FifthColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ArticleCollection As DevExpress.Xpo.XPCollection
    Friend WithEvents TypeComboBox As DevExpress.XtraEditors.Repository.RepositoryItemImageComboBox
    Friend WithEvents FirstColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
