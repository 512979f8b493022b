<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAggiornaDaXLS
    Inherits CenteredForm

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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cboArrotondamento = New DevExpress.XtraEditors.ComboBoxEdit()
        Me.txtMoltiplicatore = New DevExpress.XtraEditors.TextEdit()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdImport = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colimportaIn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.RepositoryItemLookUpEdit1 = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpDestCols = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colvaloreFisso = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colautoGenerate = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SpreadsheetControl1 = New DevExpress.XtraSpreadsheet.SpreadsheetControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layXls = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCampiDaImportare = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layMoltiplicatore = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layArrotondamento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboArrotondamento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMoltiplicatore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpDestCols, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layXls, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCampiDaImportare, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMoltiplicatore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layArrotondamento, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cboArrotondamento)
        Me.LayoutControl1.Controls.Add(Me.txtMoltiplicatore)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.cmdImport)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.SpreadsheetControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(801, 327, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(996, 501)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cboArrotondamento
        '
        Me.cboArrotondamento.Location = New System.Drawing.Point(740, 425)
        Me.cboArrotondamento.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cboArrotondamento.Name = "cboArrotondamento"
        Me.cboArrotondamento.Properties.Appearance.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.cboArrotondamento.Properties.Appearance.Options.UseFont = True
        Me.cboArrotondamento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboArrotondamento.Properties.Items.AddRange(New Object() {"Libera", "X1", "X5", "X10"})
        Me.cboArrotondamento.Size = New System.Drawing.Size(244, 22)
        Me.cboArrotondamento.StyleController = Me.LayoutControl1
        Me.cboArrotondamento.TabIndex = 12
        '
        'txtMoltiplicatore
        '
        Me.txtMoltiplicatore.EditValue = "1"
        Me.txtMoltiplicatore.Location = New System.Drawing.Point(641, 425)
        Me.txtMoltiplicatore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.txtMoltiplicatore.Name = "txtMoltiplicatore"
        Me.txtMoltiplicatore.Size = New System.Drawing.Size(95, 20)
        Me.txtMoltiplicatore.StyleController = Me.LayoutControl1
        Me.txtMoltiplicatore.TabIndex = 11
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = LocalizedResources.ResourceImage020
        Me.cmdCancel.Location = New System.Drawing.Point(641, 451)
        Me.cmdCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(173, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Annulla"
        '
        'cmdImport
        '
        Me.cmdImport.Image = LocalizedResources.ResourceImage069
        Me.cmdImport.Location = New System.Drawing.Point(818, 451)
        Me.cmdImport.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(166, 38)
        Me.cmdImport.StyleController = Me.LayoutControl1
        Me.cmdImport.TabIndex = 6
        Me.cmdImport.Text = "Importa"
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        '
        '
        '
        Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Location = New System.Drawing.Point(641, 36)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.RepositoryItemLookUpEdit1})
        Me.GridControl1.Size = New System.Drawing.Size(343, 369)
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
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colimportaIn, Me.GridColumn2, Me.colvaloreFisso, Me.colautoGenerate})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colimportaIn
        '
        Me.colimportaIn.FieldName = "importaIn"
        Me.colimportaIn.Name = "GridColumn3"
        Me.colimportaIn.Visible = True
        Me.colimportaIn.VisibleIndex = 0
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.RepositoryItemLookUpEdit1
        Me.GridColumn2.FieldName = "da"
        Me.GridColumn2.Name = "GridColumn2"
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 1
        '
        'RepositoryItemLookUpEdit1
        '
        Me.RepositoryItemLookUpEdit1.AutoHeight = False
        Me.RepositoryItemLookUpEdit1.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.RepositoryItemLookUpEdit1.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.RepositoryItemLookUpEdit1.DataSource = Me.xpDestCols
        Me.RepositoryItemLookUpEdit1.DisplayMember = "descrizione"
        Me.RepositoryItemLookUpEdit1.Name = "RepositoryItemLookUpEdit1"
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
        '
        'colautoGenerate
        '
        Me.colautoGenerate.FieldName = "autoGenerate"
        Me.colautoGenerate.Name = "colautoGenerate"
        '
        'SpreadsheetControl1
        '
        Me.SpreadsheetControl1.Location = New System.Drawing.Point(12, 12)
        Me.SpreadsheetControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SpreadsheetControl1.Name = "SpreadsheetControl1"
        Me.SpreadsheetControl1.Size = New System.Drawing.Size(620, 477)
        Me.SpreadsheetControl1.TabIndex = 4
        Me.SpreadsheetControl1.Text = "SpreadsheetControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layXls, Me.layCampiDaImportare, Me.SplitterItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.layMoltiplicatore, Me.layArrotondamento})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(996, 501)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layXls
        '
        Me.layXls.Control = Me.SpreadsheetControl1
        Me.layXls.CustomizationFormText = "layXls"
        Me.layXls.Location = New System.Drawing.Point(0, 0)
        Me.layXls.Name = "layXls"
        Me.layXls.Size = New System.Drawing.Size(624, 481)
        Me.layXls.Text = "layXls"
        Me.layXls.TextSize = New System.Drawing.Size(0, 0)
        Me.layXls.TextToControlDistance = 0
        Me.layXls.TextVisible = False
        '
        'layCampiDaImportare
        '
        Me.layCampiDaImportare.AppearanceItemCaption.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.layCampiDaImportare.AppearanceItemCaption.Options.UseFont = True
        Me.layCampiDaImportare.Control = Me.GridControl1
        Me.layCampiDaImportare.CustomizationFormText = "layCampiDaImportare"
        Me.layCampiDaImportare.Location = New System.Drawing.Point(629, 0)
        Me.layCampiDaImportare.Name = "layCampiDaImportare"
        Me.layCampiDaImportare.Size = New System.Drawing.Size(347, 397)
        Me.layCampiDaImportare.Text = "layCampiDaImportare"
        Me.layCampiDaImportare.TextLocation = DevExpress.Utils.Locations.Top
        Me.layCampiDaImportare.TextSize = New System.Drawing.Size(152, 21)
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(624, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 481)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdImport
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(806, 439)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(170, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdCancel
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(629, 439)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(177, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'layMoltiplicatore
        '
        Me.layMoltiplicatore.Control = Me.txtMoltiplicatore
        Me.layMoltiplicatore.CustomizationFormText = "layMoltiplicatore"
        Me.layMoltiplicatore.Location = New System.Drawing.Point(629, 397)
        Me.layMoltiplicatore.MinSize = New System.Drawing.Size(50, 40)
        Me.layMoltiplicatore.Name = "layMoltiplicatore"
        Me.layMoltiplicatore.Size = New System.Drawing.Size(99, 42)
        Me.layMoltiplicatore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layMoltiplicatore.Text = "layMoltiplicatore"
        Me.layMoltiplicatore.TextLocation = DevExpress.Utils.Locations.Top
        Me.layMoltiplicatore.TextSize = New System.Drawing.Size(152, 13)
        '
        'layArrotondamento
        '
        Me.layArrotondamento.Control = Me.cboArrotondamento
        Me.layArrotondamento.CustomizationFormText = "layArrotondamento"
        Me.layArrotondamento.Location = New System.Drawing.Point(728, 397)
        Me.layArrotondamento.MinSize = New System.Drawing.Size(204, 42)
        Me.layArrotondamento.Name = "layArrotondamento"
        Me.layArrotondamento.Size = New System.Drawing.Size(248, 42)
        Me.layArrotondamento.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layArrotondamento.Text = "layArrotondamento"
        Me.layArrotondamento.TextLocation = DevExpress.Utils.Locations.Top
        Me.layArrotondamento.TextSize = New System.Drawing.Size(152, 13)
        '
        'dlgSaveFile
        '
        Me.dlgSaveFile.DefaultExt = "xls"
        Me.dlgSaveFile.Filter = "Documenti di Microsoft Office Excel|*.xls;*.xlsx|Tutti i file|*.*"
        '
        'Appearance
        '
        Me.Appearance.Options.UseFont = True
        '
        'frmAggiornaDaXLS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(996, 501)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmAggiornaDaXLS"
        Me.Text = "Aggiornamento Prezzi da XLS"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboArrotondamento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMoltiplicatore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RepositoryItemLookUpEdit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpDestCols, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layXls, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCampiDaImportare, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMoltiplicatore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layArrotondamento, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents SpreadsheetControl1 As DevExpress.XtraSpreadsheet.SpreadsheetControl
    Friend WithEvents layXls As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layCampiDaImportare As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents xpDestCols As DevExpress.Xpo.XPCollection
    Friend WithEvents colimportaIn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents RepositoryItemLookUpEdit1 As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colvaloreFisso As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colautoGenerate As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdImport As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents txtMoltiplicatore As DevExpress.XtraEditors.TextEdit
    Friend WithEvents layMoltiplicatore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cboArrotondamento As DevExpress.XtraEditors.ComboBoxEdit
    Friend WithEvents layArrotondamento As DevExpress.XtraLayout.LayoutControlItem
End Class
