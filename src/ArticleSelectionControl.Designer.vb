<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleSelectionControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        If (disposing) AndAlso (Me.newOp IsNot Nothing) Then
            Try
                Me.newOp.Dispose()
                Me.newOp = Nothing
            Catch ex As Exception
            End Try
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
        Dim Adornment1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizioneCassa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colMerceologica = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueMerceologica = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcMerceologiche = New DevExpress.Xpo.XPCollection(Me.components)
        Me.collistinoVendita = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collistinoVenditaIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcodiceFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueFornitore = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcFornitori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colesistenza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmovimentaMagazzino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colProduttore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueProduttore = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcProduttori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.cmdSeleziona = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.laySeleziona = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySearch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layStampa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.XpCollection2 = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueMerceologica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueFornitore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcFornitori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueProduttore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySeleziona, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStampa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.SearchControl1)
        Me.LayoutControl1.Controls.Add(Me.cmdSeleziona)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1131, 375, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(801, 390)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Image = LocalizedResources.ResourceImage096
        Me.SimpleButton1.Location = New System.Drawing.Point(192, 12)
        Me.SimpleButton1.Name = "SimpleButton1"
        Me.SimpleButton1.Size = New System.Drawing.Size(144, 38)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 7
        Me.SimpleButton1.Text = "Stampa"
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Location = New System.Drawing.Point(12, 54)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lueMerceologica, Me.lueFornitore, Me.lueProduttore})
        Me.GridControl1.Size = New System.Drawing.Size(777, 324)
        Me.GridControl1.TabIndex = 6
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.articolo)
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
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldescrizione, Me.colidArticolo, Me.coldescrizioneCassa, Me.colMerceologica, Me.collistinoVendita, Me.collistinoVenditaIvato, Me.colcodiceFornitore, Me.colFornitore, Me.colesistenza, Me.colmovimentaMagazzino, Me.colProduttore})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.ReadOnly = True
        Me.GridView1.OptionsSelection.MultiSelect = True
        Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.Visible = True
        Me.coldescrizione.VisibleIndex = 2
        Me.coldescrizione.Width = 62
        '
        'colidArticolo
        '
        Me.colidArticolo.FieldName = "idArticolo"
        Me.colidArticolo.Name = "colidArticolo"
        Me.colidArticolo.Visible = True
        Me.colidArticolo.VisibleIndex = 1
        Me.colidArticolo.Width = 62
        '
        'coldescrizioneCassa
        '
        Me.coldescrizioneCassa.FieldName = "descrizioneCassa"
        Me.coldescrizioneCassa.Name = "coldescrizioneCassa"
        Me.coldescrizioneCassa.Width = 127
        '
        'colMerceologica
        '
        Me.colMerceologica.Caption = "Merceologia"
        Me.colMerceologica.ColumnEdit = Me.lueMerceologica
        Me.colMerceologica.FieldName = "merceologica.descrizione"
        Me.colMerceologica.Name = "colMerceologica"
        Me.colMerceologica.Visible = True
        Me.colMerceologica.VisibleIndex = 3
        Me.colMerceologica.Width = 87
        '
        'lueMerceologica
        '
        Me.lueMerceologica.AutoHeight = False
        Me.lueMerceologica.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueMerceologica.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tcxGridTableDataColumn7", "tcxGridTableDataColumn7", 24, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tcxGridTableDataColumn3", "Merceologica", 83, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueMerceologica.DataSource = Me.xpcMerceologiche
        Me.lueMerceologica.DisplayMember = "descrizione"
        Me.lueMerceologica.Name = "lueMerceologica"
        Me.lueMerceologica.ValueMember = "tcxGridTableDataColumn7"
        '
        'xpcMerceologiche
        '
        Me.xpcMerceologiche.ObjectType = GetType(synoTro.dradeTor.merceologica)
        Me.xpcMerceologiche.Session = Me.Session1
        '
        'collistinoVendita
        '
        Me.collistinoVendita.DisplayFormat.FormatString = "n2"
        Me.collistinoVendita.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.collistinoVendita.FieldName = "listinoNetto"
        Me.collistinoVendita.Name = "collistinoVendita"
        Me.collistinoVendita.Width = 48
        '
        'collistinoVenditaIvato
        '
        Me.collistinoVenditaIvato.DisplayFormat.FormatString = "n2"
        Me.collistinoVenditaIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.collistinoVenditaIvato.FieldName = "listinoIvato"
        Me.collistinoVenditaIvato.Name = "collistinoVenditaIvato"
        Me.collistinoVenditaIvato.Visible = True
        Me.collistinoVenditaIvato.VisibleIndex = 5
        Me.collistinoVenditaIvato.Width = 48
        '
        'colcodiceFornitore
        '
        Me.colcodiceFornitore.FieldName = "codiceFornitore"
        Me.colcodiceFornitore.Name = "colcodiceFornitore"
        Me.colcodiceFornitore.Width = 48
        '
        'colFornitore
        '
        Me.colFornitore.ColumnEdit = Me.lueFornitore
        Me.colFornitore.FieldName = "fornitore.descrizione"
        Me.colFornitore.Name = "colFornitore"
        Me.colFornitore.Width = 48
        '
        'lueFornitore
        '
        Me.lueFornitore.AutoHeight = False
        Me.lueFornitore.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueFornitore.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tcxGridTableDataColumn7", "tcxGridTableDataColumn7", 24, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tcxGridTableDataColumn1", "Fornitore1", 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueFornitore.DataSource = Me.xpcFornitori
        Me.lueFornitore.DisplayMember = "descrizione"
        Me.lueFornitore.Name = "lueFornitore"
        Me.lueFornitore.ValueMember = "tcxGridTableDataColumn7"
        '
        'xpcFornitori
        '
        Me.xpcFornitori.ObjectType = GetType(synoTro.dradeTor.fornitore)
        Me.xpcFornitori.Session = Me.Session1
        '
        'colesistenza
        '
        Me.colesistenza.FieldName = "esistenza"
        Me.colesistenza.Name = "colesistenza"
        Me.colesistenza.OptionsColumn.ReadOnly = True
        Me.colesistenza.Visible = True
        Me.colesistenza.VisibleIndex = 6
        Me.colesistenza.Width = 48
        '
        'colmovimentaMagazzino
        '
        Me.colmovimentaMagazzino.FieldName = "movimentaMagazzino"
        Me.colmovimentaMagazzino.Name = "colmovimentaMagazzino"
        Me.colmovimentaMagazzino.Width = 58
        '
        'colProduttore
        '
        Me.colProduttore.Caption = "Produttore"
        Me.colProduttore.ColumnEdit = Me.lueProduttore
        Me.colProduttore.FieldName = "produttore.descrizione"
        Me.colProduttore.Name = "colProduttore"
        Me.colProduttore.Visible = True
        Me.colProduttore.VisibleIndex = 4
        '
        'lueProduttore
        '
        Me.lueProduttore.AutoHeight = False
        Me.lueProduttore.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueProduttore.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("tcxGridTableDataColumn7", "tcxGridTableDataColumn7", 24, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("produttore", "Produttore", 73, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueProduttore.DataSource = Me.xpcProduttori
        Me.lueProduttore.DisplayMember = "descrizione"
        Me.lueProduttore.Name = "lueProduttore"
        Me.lueProduttore.ValueMember = "tcxGridTableDataColumn7"
        '
        'xpcProduttori
        '
        Me.xpcProduttori.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.xpcProduttori.Session = Me.Session1
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.GridControl1
        Me.SearchControl1.Location = New System.Drawing.Point(538, 12)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.SearchControl1.Properties.Appearance.Options.UseFont = True
        Adornment1.Image = LocalizedResources.ResourceImage023
        Adornment1.Options.UseImage = True
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton("", -1, True, True, DevExpress.XtraEditors.ImageLocation.MiddleLeft, LocalizedResources.ResourceImage023, True, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), Adornment1, "", Nothing, Nothing, True), New DevExpress.XtraEditors.Repository.SearchButton(-1, DevExpress.XtraEditors.ImageLocation.MiddleLeft, LocalizedResources.ResourceImage111, True, True)})
        Me.SearchControl1.Properties.Client = Me.GridControl1
        Me.SearchControl1.Properties.FindDelay = 1500
        Me.SearchControl1.Properties.NullValuePrompt = "cerca.."
        Me.SearchControl1.Size = New System.Drawing.Size(251, 27)
        Me.SearchControl1.StyleController = Me.LayoutControl1
        Me.SearchControl1.TabIndex = 5
        '
        'cmdSeleziona
        '
        Me.cmdSeleziona.Image = LocalizedResources.ResourceImage064
        Me.cmdSeleziona.Location = New System.Drawing.Point(12, 12)
        Me.cmdSeleziona.Name = "cmdSeleziona"
        Me.cmdSeleziona.Size = New System.Drawing.Size(162, 38)
        Me.cmdSeleziona.StyleController = Me.LayoutControl1
        Me.cmdSeleziona.TabIndex = 4
        Me.cmdSeleziona.Text = "Seleziona Articolo"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.laySeleziona, Me.laySearch, Me.layGrid, Me.EmptySpaceItem1, Me.layStampa, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(801, 390)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'laySeleziona
        '
        Me.laySeleziona.Control = Me.cmdSeleziona
        Me.laySeleziona.CustomizationFormText = "laySeleziona"
        Me.laySeleziona.Location = New System.Drawing.Point(0, 0)
        Me.laySeleziona.Name = "laySeleziona"
        Me.laySeleziona.Size = New System.Drawing.Size(166, 42)
        Me.laySeleziona.Text = "laySeleziona"
        Me.laySeleziona.TextSize = New System.Drawing.Size(0, 0)
        Me.laySeleziona.TextToControlDistance = 0
        Me.laySeleziona.TextVisible = False
        '
        'laySearch
        '
        Me.laySearch.Control = Me.SearchControl1
        Me.laySearch.CustomizationFormText = "LayoutControlItem4"
        Me.laySearch.Location = New System.Drawing.Point(526, 0)
        Me.laySearch.Name = "LayoutControlItem4"
        Me.laySearch.Size = New System.Drawing.Size(255, 42)
        Me.laySearch.Text = "LayoutControlItem4"
        Me.laySearch.TextSize = New System.Drawing.Size(0, 0)
        Me.laySearch.TextToControlDistance = 0
        Me.laySearch.TextVisible = False
        '
        'layGrid
        '
        Me.layGrid.Control = Me.GridControl1
        Me.layGrid.CustomizationFormText = "layGrid"
        Me.layGrid.Location = New System.Drawing.Point(0, 42)
        Me.layGrid.Name = "layGrid"
        Me.layGrid.Size = New System.Drawing.Size(781, 328)
        Me.layGrid.Text = "layGrid"
        Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid.TextToControlDistance = 0
        Me.layGrid.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(166, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(14, 42)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layStampa
        '
        Me.layStampa.Control = Me.SimpleButton1
        Me.layStampa.CustomizationFormText = "layStampa"
        Me.layStampa.Location = New System.Drawing.Point(180, 0)
        Me.layStampa.Name = "layStampa"
        Me.layStampa.Size = New System.Drawing.Size(148, 42)
        Me.layStampa.Text = "layStampa"
        Me.layStampa.TextSize = New System.Drawing.Size(0, 0)
        Me.layStampa.TextToControlDistance = 0
        Me.layStampa.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(328, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(198, 42)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'AcquistoUltimo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "AcquistoUltimo"
        Me.Size = New System.Drawing.Size(801, 390)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueMerceologica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueFornitore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcFornitori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueProduttore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySeleziona, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStampa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdSeleziona As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents laySeleziona As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents laySearch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layStampa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizioneCassa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMerceologica As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lueMerceologica As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents collistinoVendita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoVenditaIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcodiceFornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colesistenza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmovimentaMagazzino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xpcMerceologiche As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcProduttori As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcFornitori As DevExpress.Xpo.XPCollection
    Friend WithEvents lueFornitore As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colProduttore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lueProduttore As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollection2 As DevExpress.Xpo.XPCollection

End Class
