<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MemMapImportForm
    Inherits CenteredForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso Me.components IsNot Nothing Then
            Me.components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lcSidePanel = New DevExpress.XtraLayout.LayoutControl()
        Me.cboArrotondamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtMoltiplicatore = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImporta = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colimportaIn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colDa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpDestCols = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colvaloreFisso = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colautoGenerate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.Root = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layTitleLabel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layFieldsGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySide = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.dlgSave = New System.Windows.Forms.SaveFileDialog()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.lcSidePanel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.lcSidePanel.SuspendLayout()
        CType(Me.cboArrotondamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoltiplicatore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpDestCols, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTitleLabel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFieldsGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySide, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Location = New System.Drawing.Point(12, 12)
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        Me.SpreadsheetControl1.Size = New System.Drawing.Size(708, 460)
        Me.SpreadsheetControl1.TabIndex = 0
        Me.SpreadsheetControl1.Text = "SpreadsheetControl1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lcSidePanel)
        Me.LayoutControl1.Controls.Add(Me.SpreadsheetControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-1091, 398, 355, 438)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(1091, 484)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lcSidePanel
        '
        Me.lcSidePanel.Controls.Add(Me.cboArrotondamento)
        Me.lcSidePanel.Controls.Add(Me.txtMoltiplicatore)
        Me.lcSidePanel.Controls.Add(Me.cmdCancel)
        Me.lcSidePanel.Controls.Add(Me.cmdImporta)
        Me.lcSidePanel.Controls.Add(Me.GridControl1)
        Me.lcSidePanel.Controls.Add(Me.LabelControl1)
        Me.lcSidePanel.Location = New System.Drawing.Point(729, 12)
        Me.lcSidePanel.Name = "lcSidePanel"
        Me.lcSidePanel.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(422, 518, 250, 350)
        Me.lcSidePanel.Root = Me.Root
        Me.lcSidePanel.Size = New System.Drawing.Size(350, 460)
        Me.lcSidePanel.TabIndex = 4
        Me.lcSidePanel.Text = "LayoutControl2"
        '
        'cboArrotondamento
        '
        Me.cboArrotondamento.Location = New System.Drawing.Point(95, 386)
        Me.cboArrotondamento.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboArrotondamento.Name = "cboArrotondamento"
        Me.cboArrotondamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboArrotondamento.Properties.Items.AddRange(New Object() {"", "tronca decimali", "arrotonda decimali", "tronca Centesimi"})
        Me.cboArrotondamento.Size = New System.Drawing.Size(243, 20)
        Me.cboArrotondamento.StyleController = Me.lcSidePanel
        Me.cboArrotondamento.TabIndex = 13
        '
        'txtMoltiplicatore
        '
        Me.txtMoltiplicatore.EditValue = "1"
        Me.txtMoltiplicatore.Location = New System.Drawing.Point(12, 386)
        Me.txtMoltiplicatore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMoltiplicatore.Name = "txtMoltiplicatore"
        Me.txtMoltiplicatore.Size = New System.Drawing.Size(79, 20)
        Me.txtMoltiplicatore.StyleController = Me.lcSidePanel
        Me.txtMoltiplicatore.TabIndex = 12
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = LocalizedResources.ResourceImage020
        Me.cmdCancel.Location = New System.Drawing.Point(12, 410)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(161, 38)
        Me.cmdCancel.StyleController = Me.lcSidePanel
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Annulla"
        '
        'cmdImporta
        '
        Me.cmdImporta.Image = LocalizedResources.ResourceImage069
        Me.cmdImporta.Location = New System.Drawing.Point(177, 410)
        Me.cmdImporta.Name = "cmdImporta"
        Me.cmdImporta.Size = New System.Drawing.Size(161, 38)
        Me.cmdImporta.StyleController = Me.lcSidePanel
        Me.cmdImporta.TabIndex = 6
        Me.cmdImporta.Text = "Importa"
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Location = New System.Drawing.Point(12, 41)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(326, 325)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.memMaps.map)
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOid, Me.colimportaIn, Me.colDa, Me.colvaloreFisso, Me.colautoGenerate})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colOid
        '
        Me.colOid.FieldName = "Oid"
        Me.colOid.Name = "colOid"
        '
        'colimportaIn
        '
        Me.colimportaIn.FieldName = "importaIn"
        Me.colimportaIn.Name = "colimportaIn"
        Me.colimportaIn.OptionsColumn.AllowEdit = False
        Me.colimportaIn.Visible = True
        Me.colimportaIn.VisibleIndex = 0
        Me.colimportaIn.Width = 70
        '
        'colDa
        '
        Me.colDa.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.colDa.FieldName = StringDecoder.GetString(1379103926)
        Me.colDa.Name = "colDa"
        Me.colDa.Visible = True
        Me.colDa.VisibleIndex = 1
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("indice", "indice", 37, DevExpress.Utils.FormatType.Numeric, "", False, DevExpress.Utils.HorzAlignment.Far)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.xpDestCols
        Me.RepositoryItemLookUpEdit1.DisplayMember = "descrizione"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
        Me.RepositoryItemLookUpEdit1.NullText = "Carica da File"
        Me.RepositoryItemLookUpEdit1.ValueMember = "Oid"
        '
        'xpDestCols
        '
        Me.xpDestCols.ObjectType = GetType(synoTro.memMaps.campiDaImportare)
        Me.xpDestCols.Session = Me.Session1
        '
        'colvaloreFisso
        '
        Me.colvaloreFisso.FieldName = "valoreFisso"
        Me.colvaloreFisso.Name = "colvaloreFisso"
        Me.colvaloreFisso.Visible = True
        Me.colvaloreFisso.VisibleIndex = 2
        Me.colvaloreFisso.Width = 50
        '
        'colautoGenerate
        '
        Me.colautoGenerate.Caption = "autoGenerato"
        Me.colautoGenerate.FieldName = "autoGenerate"
        Me.colautoGenerate.Name = "colautoGenerate"
        Me.colautoGenerate.Visible = True
        Me.colautoGenerate.VisibleIndex = 3
        Me.colautoGenerate.Width = 85
        '
        'LabelControl1
        '
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Bold)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(326, 25)
        Me.LabelControl1.StyleController = Me.lcSidePanel
        Me.LabelControl1.TabIndex = 4
        Me.LabelControl1.Text = "Seleziona le colonne da importare"
        '
        'Root
        '
        Me.Root.CustomizationFormText = "Root"
        Me.Root.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.Root.GroupBordersVisible = False
        Me.Root.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layTitleLabel, Me.layFieldsGrid, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem1})
        Me.Root.Location = New System.Drawing.Point(0, 0)
        Me.Root.Name = "Root"
        Me.Root.Size = New System.Drawing.Size(350, 460)
        Me.Root.Text = "Root"
        Me.Root.TextVisible = False
        '
        'layTitleLabel
        '
        Me.layTitleLabel.Control = Me.LabelControl1
        Me.layTitleLabel.CustomizationFormText = "layTitleLabel"
        Me.layTitleLabel.Location = New System.Drawing.Point(0, 0)
        Me.layTitleLabel.Name = "layTitleLabel"
        Me.layTitleLabel.Size = New System.Drawing.Size(330, 29)
        Me.layTitleLabel.Text = "layTitleLabel"
        Me.layTitleLabel.TextSize = New System.Drawing.Size(0, 0)
        Me.layTitleLabel.TextToControlDistance = 0
        Me.layTitleLabel.TextVisible = False
        '
        'layFieldsGrid
        '
        Me.layFieldsGrid.Control = Me.GridControl1
        Me.layFieldsGrid.CustomizationFormText = "layFieldsGrid"
        Me.layFieldsGrid.Location = New System.Drawing.Point(0, 29)
        Me.layFieldsGrid.Name = "layFieldsGrid"
        Me.layFieldsGrid.Size = New System.Drawing.Size(330, 329)
        Me.layFieldsGrid.Text = "layFieldsGrid"
        Me.layFieldsGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layFieldsGrid.TextToControlDistance = 0
        Me.layFieldsGrid.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdCancel
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 398)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(165, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtMoltiplicatore
        Me.LayoutControlItem3.CustomizationFormText = "Moltiplicatore"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 358)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(83, 40)
        Me.LayoutControlItem3.Text = "Moltiplicatore"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cboArrotondamento
        Me.LayoutControlItem4.CustomizationFormText = "Arrotondamento"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(83, 358)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(247, 40)
        Me.LayoutControlItem4.Text = "Arrotondamento"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(79, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdImporta
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(165, 398)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(165, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layGrid, Me.laySide, Me.SplitterItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(1091, 484)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layGrid
        '
        Me.layGrid.Control = Me.SpreadsheetControl1
        Me.layGrid.CustomizationFormText = "layGrid"
        Me.layGrid.Location = New System.Drawing.Point(0, 0)
        Me.layGrid.Name = "layGrid"
        Me.layGrid.Size = New System.Drawing.Size(712, 464)
        Me.layGrid.Text = "layGrid"
        Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid.TextToControlDistance = 0
        Me.layGrid.TextVisible = False
        '
        'laySide
        '
        Me.laySide.Control = Me.lcSidePanel
        Me.laySide.CustomizationFormText = "laySide"
        Me.laySide.Location = New System.Drawing.Point(717, 0)
        Me.laySide.Name = "laySide"
        Me.laySide.Size = New System.Drawing.Size(354, 464)
        Me.laySide.Text = "laySide"
        Me.laySide.TextSize = New System.Drawing.Size(0, 0)
        Me.laySide.TextToControlDistance = 0
        Me.laySide.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(712, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 464)
        '
        'MemMapImportForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1091, 484)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "MemMapImportForm"
        Me.Text = "Importa Dati"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lcSidePanel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.lcSidePanel.ResumeLayout(False)
        CType(Me.cboArrotondamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoltiplicatore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpDestCols, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Root, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTitleLabel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFieldsGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySide, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcSidePanel As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layTitleLabel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layFieldsGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents laySide As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents xpDestCols As DevExpress.Xpo.XPCollection
    Friend WithEvents colOid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colimportaIn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colDa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colvaloreFisso As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImporta As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colautoGenerate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents dlgSave As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtMoltiplicatore As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboArrotondamento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
End Class
