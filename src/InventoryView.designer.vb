<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class InventoryView
    Inherits DevExpress.XtraEditors.XtraUserControl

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
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem4 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(InventoryView))
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem5 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdStampa = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConferma = New DevExpress.XtraEditors.SimpleButton()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdFilter = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidLotto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataScadenza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colesi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcorrezione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueProduttori = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcProduttori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySearch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCancel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layConferma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layFilter = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layStampa = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layConferma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFilter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStampa, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.inventario)
        Me.XpCollection1.Session = Me.Session1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdStampa)
        Me.LayoutControl1.Controls.Add(Me.cmdConferma)
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.cmdFilter)
        Me.LayoutControl1.Controls.Add(Me.SearchControl1)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-518, 269, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(753, 360)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdStampa
        '
        Me.cmdStampa.Image = LocalizedResources.ResourceImage095
        Me.cmdStampa.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdStampa.Location = New System.Drawing.Point(12, 12)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(87, 38)
        Me.cmdStampa.StyleController = Me.LayoutControl1
        ToolTipTitleItem4.Text = "Modifica corrente"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Modifica il Codice a Barre corrente."
        SuperToolTip4.Items.Add(ToolTipTitleItem4)
        SuperToolTip4.Items.Add(ToolTipItem2)
        Me.cmdStampa.SuperTip = SuperToolTip4
        Me.cmdStampa.TabIndex = 19
        '
        'cmdConferma
        '
        Me.cmdConferma.Image = LocalizedResources.ResourceImage008
        Me.cmdConferma.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdConferma.Location = New System.Drawing.Point(103, 12)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(80, 38)
        Me.cmdConferma.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Text = "Filtra nuovo"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Crea un nuovo filtro."
        SuperToolTip2.Items.Add(ToolTipTitleItem2)
        SuperToolTip2.Items.Add(ToolTipItem1)
        Me.cmdConferma.SuperTip = SuperToolTip2
        Me.cmdConferma.TabIndex = 18
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = LocalizedResources.ResourceImage020
        Me.SimpleButton1.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.SimpleButton1.Location = New System.Drawing.Point(258, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(42, 38)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Esci"
        ToolTipItem4.LeftIndent = 6
        ToolTipItem4.Text = "Esci"
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem4)
        Me.SimpleButton1.SuperTip = SuperToolTip1
        Me.SimpleButton1.TabIndex = 17
        '
        'cmdFilter
        '
        Me.cmdFilter.Image = CType(resources.GetObject("cmdFilter.Image"), System.Drawing.Image)
        Me.cmdFilter.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdFilter.Location = New System.Drawing.Point(187, 12)
        Me.cmdFilter.Name = "cmdFilter"
        Me.cmdFilter.Size = New System.Drawing.Size(67, 38)
        Me.cmdFilter.StyleController = Me.LayoutControl1
        ToolTipTitleItem5.Text = "Immissione Diretta"
        ToolTipItem3.LeftIndent = 6
        ToolTipItem3.Text = "Inserisci una nuova riga."
        SuperToolTip3.Items.Add(ToolTipTitleItem5)
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmdFilter.SuperTip = SuperToolTip3
        Me.cmdFilter.TabIndex = 6
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.GridControl1
        Me.SearchControl1.Location = New System.Drawing.Point(304, 12)
        Me.SearchControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchControl1.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, LocalizedResources.ResourceImage023, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, LocalizedResources.ResourceImage111, True, True)})
        Me.SearchControl1.Properties.Client = Me.GridControl1
        Me.SearchControl1.Properties.FindDelay = 1500
        Me.SearchControl1.Properties.NullValuePrompt = "Ricerca veloce"
        Me.SearchControl1.Size = New System.Drawing.Size(437, 27)
        Me.SearchControl1.StyleController = Me.LayoutControl1
        Me.SearchControl1.TabIndex = 16
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Location = New System.Drawing.Point(12, 54)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lueProduttori})
        Me.GridControl1.Size = New System.Drawing.Size(729, 294)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldescrizione, Me.colidArticolo, Me.colidLotto, Me.coldataScadenza, Me.colesi, Me.colcorrezione, Me.GridColumn1})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colidArticolo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.OptionsColumn.AllowEdit = False
        Me.coldescrizione.OptionsColumn.ReadOnly = True
        Me.coldescrizione.Visible = True
        Me.coldescrizione.VisibleIndex = 1
        Me.coldescrizione.Width = 305
        '
        'colidArticolo
        '
        Me.colidArticolo.FieldName = "idArticolo"
        Me.colidArticolo.Name = "colidArticolo"
        Me.colidArticolo.OptionsColumn.AllowEdit = False
        Me.colidArticolo.OptionsColumn.ReadOnly = True
        Me.colidArticolo.SortMode = DevExpress.XtraGrid.ColumnSortMode.Value
        Me.colidArticolo.Visible = True
        Me.colidArticolo.VisibleIndex = 0
        Me.colidArticolo.Width = 89
        '
        'colidLotto
        '
        Me.colidLotto.FieldName = "lottoProduttore"
        Me.colidLotto.Name = "colidLotto"
        Me.colidLotto.OptionsColumn.AllowEdit = False
        Me.colidLotto.OptionsColumn.ReadOnly = True
        Me.colidLotto.Visible = True
        Me.colidLotto.VisibleIndex = 2
        Me.colidLotto.Width = 61
        '
        'coldataScadenza
        '
        Me.coldataScadenza.FieldName = "dataScadenza"
        Me.coldataScadenza.Name = "coldataScadenza"
        Me.coldataScadenza.OptionsColumn.AllowEdit = False
        Me.coldataScadenza.OptionsColumn.ReadOnly = True
        Me.coldataScadenza.Visible = True
        Me.coldataScadenza.VisibleIndex = 3
        Me.coldataScadenza.Width = 77
        '
        'colesi
        '
        Me.colesi.Caption = "Esistenza"
        Me.colesi.FieldName = "esi"
        Me.colesi.Name = "colesi"
        Me.colesi.OptionsColumn.AllowEdit = False
        Me.colesi.OptionsColumn.ReadOnly = True
        Me.colesi.Visible = True
        Me.colesi.VisibleIndex = 4
        Me.colesi.Width = 84
        '
        'colcorrezione
        '
        Me.colcorrezione.FieldName = "correzione"
        Me.colcorrezione.Name = "colcorrezione"
        Me.colcorrezione.Visible = True
        Me.colcorrezione.VisibleIndex = 5
        Me.colcorrezione.Width = 95
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Produttore"
        Me.GridColumn1.ColumnEdit = Me.lueProduttori
        Me.GridColumn1.FieldName = ">>Code"
        Me.GridColumn1.Name = "GridColumn1"
        '
        'lueProduttori
        '
        Me.lueProduttori.AutoHeight = False
        Me.lueProduttori.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueProduttori.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Produttore", 73, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("Code", "Code", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueProduttori.DataSource = Me.xpcProduttori
        Me.lueProduttori.DisplayMember = "descrizione"
        Me.lueProduttori.Name = "lueProduttori"
        Me.lueProduttori.ValueMember = "Code"
        '
        'xpcProduttori
        '
        Me.xpcProduttori.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.xpcProduttori.Session = Me.Session1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layGrid, Me.laySearch, Me.layCancel, Me.layConferma, Me.layFilter, Me.layStampa})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(753, 360)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layGrid
        '
        Me.layGrid.Control = Me.GridControl1
        Me.layGrid.CustomizationFormText = "layGrid"
        Me.layGrid.Location = New System.Drawing.Point(0, 42)
        Me.layGrid.Name = "layGrid"
        Me.layGrid.Size = New System.Drawing.Size(733, 298)
        Me.layGrid.Text = "layGrid"
        Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid.TextToControlDistance = 0
        Me.layGrid.TextVisible = False
        '
        'laySearch
        '
        Me.laySearch.Control = Me.SearchControl1
        Me.laySearch.CustomizationFormText = "laySearch"
        Me.laySearch.Location = New System.Drawing.Point(292, 0)
        Me.laySearch.Name = "laySearch"
        Me.laySearch.Size = New System.Drawing.Size(441, 42)
        Me.laySearch.Text = "laySearch"
        Me.laySearch.TextSize = New System.Drawing.Size(0, 0)
        Me.laySearch.TextToControlDistance = 0
        Me.laySearch.TextVisible = False
        '
        'layCancel
        '
        Me.layCancel.Control = Me.SimpleButton1
        Me.layCancel.CustomizationFormText = "layCancel"
        Me.layCancel.Location = New System.Drawing.Point(246, 0)
        Me.layCancel.Name = "layCancel"
        Me.layCancel.Size = New System.Drawing.Size(46, 42)
        Me.layCancel.Text = "layCancel"
        Me.layCancel.TextSize = New System.Drawing.Size(0, 0)
        Me.layCancel.TextToControlDistance = 0
        Me.layCancel.TextVisible = False
        '
        'layConferma
        '
        Me.layConferma.Control = Me.cmdConferma
        Me.layConferma.CustomizationFormText = "layConferma"
        Me.layConferma.Location = New System.Drawing.Point(91, 0)
        Me.layConferma.Name = "layConferma"
        Me.layConferma.Size = New System.Drawing.Size(84, 42)
        Me.layConferma.Text = "layConferma"
        Me.layConferma.TextSize = New System.Drawing.Size(0, 0)
        Me.layConferma.TextToControlDistance = 0
        Me.layConferma.TextVisible = False
        '
        'layFilter
        '
        Me.layFilter.Control = Me.cmdFilter
        Me.layFilter.CustomizationFormText = "layFilter"
        Me.layFilter.Location = New System.Drawing.Point(175, 0)
        Me.layFilter.Name = "layFilter"
        Me.layFilter.Size = New System.Drawing.Size(71, 42)
        Me.layFilter.Text = "layFilter"
        Me.layFilter.TextSize = New System.Drawing.Size(0, 0)
        Me.layFilter.TextToControlDistance = 0
        Me.layFilter.TextVisible = False
        '
        'layStampa
        '
        Me.layStampa.Control = Me.cmdStampa
        Me.layStampa.CustomizationFormText = "layStampa"
        Me.layStampa.Location = New System.Drawing.Point(0, 0)
        Me.layStampa.Name = "layStampa"
        Me.layStampa.Size = New System.Drawing.Size(91, 42)
        Me.layStampa.Text = "layStampa"
        Me.layStampa.TextSize = New System.Drawing.Size(0, 0)
        Me.layStampa.TextToControlDistance = 0
        Me.layStampa.TextVisible = False
        '
        'Inventario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "Inventario"
        Me.Size = New System.Drawing.Size(753, 360)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueProduttori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layConferma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFilter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStampa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
    Public WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents laySearch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdFilter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layFilter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidLotto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataScadenza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colesi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcorrezione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layCancel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdConferma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layConferma As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdStampa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layStampa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lueProduttori As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents xpcProduttori As DevExpress.Xpo.XPCollection
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn

End Class
