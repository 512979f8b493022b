<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class OrderDeliveryControl
	Inherits DevExpress.XtraEditors.XtraUserControl

	'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Richiesto da Progettazione Windows Form
	Private components As System.ComponentModel.IContainer

	'NOTA: la procedura che segue e' richiesta da Progettazione Windows Form
	'puo' essere modificata in Progettazione Windows Form.  
	'Non modificarla nell'editor del codice.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
		Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
		Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
		Me.Session1 = New DevExpress.Xpo.Session(Me.components)
		Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
		Me.cmdOrdinatoConsegnato = New DevExpress.XtraEditors.SimpleButton()
		Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
		Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
		Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.colnRiga = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.GridColumn3 = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colqtaOrdinata = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colqtaConsegnata = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.colcaricato = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.collabels = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.cmdChiudiOrdine = New DevExpress.XtraEditors.SimpleButton()
		Me.lueOrdini = New DevExpress.XtraEditors.GridLookUpEdit()
		Me.XpView1 = New DevExpress.Xpo.XPView(Me.components)
		Me.GridLookUpEdit1View = New DevExpress.XtraGrid.Views.Grid.GridView()
		Me.coldesOrdine = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.coldesFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
		Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
		Me.laySelezionaOrdine = New DevExpress.XtraLayout.LayoutControlItem()
		Me.layChiudi = New DevExpress.XtraLayout.LayoutControlItem()
		Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
		Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
		CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.LayoutControl1.SuspendLayout()
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.lueOrdini.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.XpView1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.laySelezionaOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layChiudi, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'Session1
		'
		Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
		Me.Session1.TrackPropertiesModifications = False
		'
		'LayoutControl1
		'
		Me.LayoutControl1.Controls.Add(Me.cmdOrdinatoConsegnato)
		Me.LayoutControl1.Controls.Add(Me.GridControl1)
		Me.LayoutControl1.Controls.Add(Me.cmdChiudiOrdine)
		Me.LayoutControl1.Controls.Add(Me.lueOrdini)
		Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
		Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.LayoutControl1.Name = "LayoutControl1"
		Me.LayoutControl1.Root = Me.LayoutControlGroup1
		Me.LayoutControl1.Size = New System.Drawing.Size(891, 449)
		Me.LayoutControl1.TabIndex = 0
		Me.LayoutControl1.Text = "LayoutControl1"
		'
		'cmdOrdinatoConsegnato
		'
		Me.cmdOrdinatoConsegnato.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
		Me.cmdOrdinatoConsegnato.Appearance.Options.UseFont = True
		Me.cmdOrdinatoConsegnato.Image = LocalizedResources.ResourceImage058
		Me.cmdOrdinatoConsegnato.Location = New System.Drawing.Point(372, 12)
		Me.cmdOrdinatoConsegnato.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.cmdOrdinatoConsegnato.MaximumSize = New System.Drawing.Size(0, 44)
		Me.cmdOrdinatoConsegnato.MinimumSize = New System.Drawing.Size(0, 44)
		Me.cmdOrdinatoConsegnato.Name = "cmdOrdinatoConsegnato"
		Me.cmdOrdinatoConsegnato.Size = New System.Drawing.Size(221, 44)
		Me.cmdOrdinatoConsegnato.StyleController = Me.LayoutControl1
		ToolTipTitleItem1.Text = "INFO"
		ToolTipItem1.LeftIndent = 6
		ToolTipItem1.Text = "Questo comando permette di selezionare in una sola operazione tutti gli articoli " & _
	"ordinati inseriti nel presente ordine."
		SuperToolTip1.Items.Add(ToolTipTitleItem1)
		SuperToolTip1.Items.Add(ToolTipItem1)
		Me.cmdOrdinatoConsegnato.SuperTip = SuperToolTip1
		Me.cmdOrdinatoConsegnato.TabIndex = 8
		Me.cmdOrdinatoConsegnato.Text = "Ordinato = Consegnato"
		'
		'GridControl1
		'
		Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
		Me.GridControl1.DataSource = Me.XpCollection1
		Me.GridControl1.EmbeddedNavigator.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.GridControl1.Location = New System.Drawing.Point(12, 60)
		Me.GridControl1.MainView = Me.GridView1
		Me.GridControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.GridControl1.Name = "GridControl1"
		Me.GridControl1.Size = New System.Drawing.Size(867, 377)
		Me.GridControl1.TabIndex = 7
		Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
		'
		'XpCollection1
		'
		Me.XpCollection1.LoadingEnabled = False
		Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.ordineRig)
		Me.XpCollection1.Session = Me.Session1
		'
		'GridView1
		'
		Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colnRiga, Me.GridColumn3, Me.GridColumn1, Me.colqtaOrdinata, Me.colqtaConsegnata, Me.colcaricato, Me.collabels})
		Me.GridView1.GridControl = Me.GridControl1
		Me.GridView1.Name = "GridView1"
		Me.GridView1.OptionsDetail.EnableMasterViewMode = False
		Me.GridView1.OptionsView.ShowGroupPanel = False
		'
		'colnRiga
		'
		Me.colnRiga.FieldName = "articolo.idArticolo"
		Me.colnRiga.FieldNameSortGroup = "articolo.idArticolo"
		Me.colnRiga.Name = "colnRiga"
		Me.colnRiga.OptionsColumn.ReadOnly = True
		'
		'GridColumn3
		'
		Me.GridColumn3.FieldName = "articolo.descrizione"
		Me.GridColumn3.Name = "GridColumn3"
		Me.GridColumn3.OptionsColumn.ReadOnly = True
		Me.GridColumn3.Visible = True
		Me.GridColumn3.VisibleIndex = 0
		'
		'GridColumn1
		'
		Me.GridColumn1.FieldName = "articolo.udm"
		Me.GridColumn1.Name = "GridColumn1"
		Me.GridColumn1.OptionsColumn.ReadOnly = True
		Me.GridColumn1.Visible = True
		Me.GridColumn1.VisibleIndex = 1
		'
		'colqtaOrdinata
		'
		Me.colqtaOrdinata.FieldName = "qtaOrdinata"
		Me.colqtaOrdinata.Name = "colqtaOrdinata"
		Me.colqtaOrdinata.OptionsColumn.ReadOnly = True
		Me.colqtaOrdinata.Visible = True
		Me.colqtaOrdinata.VisibleIndex = 2
		'
		'colqtaConsegnata
		'
		Me.colqtaConsegnata.FieldName = "qtaConsegnata"
		Me.colqtaConsegnata.Name = "colqtaConsegnata"
		Me.colqtaConsegnata.Visible = True
		Me.colqtaConsegnata.VisibleIndex = 3
		'
		'colcaricato
		'
		Me.colcaricato.FieldName = "caricato"
		Me.colcaricato.Name = "colcaricato"
		'
		'collabels
		'
		Me.collabels.FieldName = "labels"
		Me.collabels.Name = "collabels"
		'
		'cmdChiudiOrdine
		'
		Me.cmdChiudiOrdine.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
		Me.cmdChiudiOrdine.Appearance.Options.UseFont = True
		Me.cmdChiudiOrdine.Image = LocalizedResources.ResourceImage008
		Me.cmdChiudiOrdine.Location = New System.Drawing.Point(597, 12)
		Me.cmdChiudiOrdine.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.cmdChiudiOrdine.MaximumSize = New System.Drawing.Size(0, 44)
		Me.cmdChiudiOrdine.MinimumSize = New System.Drawing.Size(0, 44)
		Me.cmdChiudiOrdine.Name = "cmdChiudiOrdine"
		Me.cmdChiudiOrdine.Size = New System.Drawing.Size(282, 44)
		Me.cmdChiudiOrdine.StyleController = Me.LayoutControl1
		ToolTipTitleItem2.Text = "INFO"
		ToolTipItem2.LeftIndent = 6
		ToolTipItem2.Text = "Chiude l'ordine di acquisto; ciò implica che non sarà possibile caricare un'eventu" & _
	"ale consegna successiva."
		SuperToolTip5.Items.Add(ToolTipTitleItem2)
		SuperToolTip5.Items.Add(ToolTipItem2)
		Me.cmdChiudiOrdine.SuperTip = SuperToolTip5
		Me.cmdChiudiOrdine.TabIndex = 5
		Me.cmdChiudiOrdine.Text = "Chiudi ordine"
		'
		'lueOrdini
		'
		Me.lueOrdini.Location = New System.Drawing.Point(114, 12)
		Me.lueOrdini.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.lueOrdini.Name = "lueOrdini"
		Me.lueOrdini.Properties.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
		Me.lueOrdini.Properties.Appearance.Options.UseFont = True
		Me.lueOrdini.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
		Me.lueOrdini.Properties.DataSource = Me.XpView1
		Me.lueOrdini.Properties.DisplayMember = "descrizione"
		Me.lueOrdini.Properties.NullText = ""
		Me.lueOrdini.Properties.ValueMember = "gid"
		Me.lueOrdini.Properties.View = Me.GridLookUpEdit1View
		Me.lueOrdini.Size = New System.Drawing.Size(254, 24)
		Me.lueOrdini.StyleController = Me.LayoutControl1
		Me.lueOrdini.TabIndex = 4
		'
		'XpView1
		'
		Me.XpView1.CriteriaString = "Not [chiuso]"
		Me.XpView1.ObjectType = GetType(synoTro.dradeTor.ordineTes)
		Me.XpView1.Properties.AddRange(New DevExpress.Xpo.ViewProperty() {New DevExpress.Xpo.ViewProperty("numero", DevExpress.Xpo.SortDirection.None, "numOrdine", False, True), New DevExpress.Xpo.ViewProperty("gid", DevExpress.Xpo.SortDirection.None, "gid", False, True), New DevExpress.Xpo.ViewProperty("datcRecord", DevExpress.Xpo.SortDirection.None, "dataCreazione", False, True), New DevExpress.Xpo.ViewProperty("fornitore", DevExpress.Xpo.SortDirection.None, "fornitore.descrizione", False, True), New DevExpress.Xpo.ViewProperty("gidFornitore", DevExpress.Xpo.SortDirection.None, "fornitore.gid", False, True), New DevExpress.Xpo.ViewProperty("descrizione", DevExpress.Xpo.SortDirection.None, "descrizione", False, True)})
		Me.XpView1.Session = Me.Session1
		'
		'GridLookUpEdit1View
		'
		Me.GridLookUpEdit1View.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldesOrdine, Me.coldesFornitore})
		Me.GridLookUpEdit1View.FocusRectStyle = DevExpress.XtraGrid.Views.Grid.DrawFocusRectStyle.RowFocus
		Me.GridLookUpEdit1View.Name = "GridLookUpEdit1View"
		Me.GridLookUpEdit1View.OptionsSelection.EnableAppearanceFocusedCell = False
		Me.GridLookUpEdit1View.OptionsView.ShowGroupPanel = False
		'
		'coldesOrdine
		'
		Me.coldesOrdine.FieldName = "descrizione"
		Me.coldesOrdine.Name = "coldesOrdine"
		Me.coldesOrdine.Visible = True
		Me.coldesOrdine.VisibleIndex = 0
		Me.coldesOrdine.Width = 844
		'
		'coldesFornitore
		'
		Me.coldesFornitore.FieldName = "fornitore"
		Me.coldesFornitore.Name = "coldesFornitore"
		Me.coldesFornitore.Visible = True
		Me.coldesFornitore.VisibleIndex = 1
		Me.coldesFornitore.Width = 332
		'
		'LayoutControlGroup1
		'
		Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
		Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
		Me.LayoutControlGroup1.GroupBordersVisible = False
		Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.laySelezionaOrdine, Me.layChiudi, Me.layGrid, Me.LayoutControlItem1})
		Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
		Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
		Me.LayoutControlGroup1.Size = New System.Drawing.Size(891, 449)
		Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
		Me.LayoutControlGroup1.TextVisible = False
		'
		'laySelezionaOrdine
		'
		Me.laySelezionaOrdine.AppearanceItemCaption.Font = New System.Drawing.Font("Calibri", 10.0!)
		Me.laySelezionaOrdine.AppearanceItemCaption.Options.UseFont = True
		Me.laySelezionaOrdine.Control = Me.lueOrdini
		Me.laySelezionaOrdine.CustomizationFormText = "laySelezionaOrdine"
		Me.laySelezionaOrdine.Location = New System.Drawing.Point(0, 0)
		Me.laySelezionaOrdine.Name = "laySelezionaOrdine"
		Me.laySelezionaOrdine.Size = New System.Drawing.Size(360, 48)
		Me.laySelezionaOrdine.Text = "Seleziona ordine:"
		Me.laySelezionaOrdine.TextSize = New System.Drawing.Size(99, 17)
		'
		'layChiudi
		'
		Me.layChiudi.Control = Me.cmdChiudiOrdine
		Me.layChiudi.CustomizationFormText = "layChiudi"
		Me.layChiudi.Location = New System.Drawing.Point(585, 0)
		Me.layChiudi.Name = "layChiudi"
		Me.layChiudi.Size = New System.Drawing.Size(286, 48)
		Me.layChiudi.Text = "layChiudi"
		Me.layChiudi.TextSize = New System.Drawing.Size(0, 0)
		Me.layChiudi.TextToControlDistance = 0
		Me.layChiudi.TextVisible = False
		'
		'layGrid
		'
		Me.layGrid.Control = Me.GridControl1
		Me.layGrid.CustomizationFormText = "layGrid"
		Me.layGrid.Location = New System.Drawing.Point(0, 48)
		Me.layGrid.Name = "layGrid"
		Me.layGrid.Size = New System.Drawing.Size(871, 381)
		Me.layGrid.Text = "layGrid"
		Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
		Me.layGrid.TextToControlDistance = 0
		Me.layGrid.TextVisible = False
		'
		'LayoutControlItem1
		'
		Me.LayoutControlItem1.Control = Me.cmdOrdinatoConsegnato
		Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
		Me.LayoutControlItem1.Location = New System.Drawing.Point(360, 0)
		Me.LayoutControlItem1.Name = "LayoutControlItem1"
		Me.LayoutControlItem1.Size = New System.Drawing.Size(225, 48)
		Me.LayoutControlItem1.Text = "LayoutControlItem1"
		Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
		Me.LayoutControlItem1.TextToControlDistance = 0
		Me.LayoutControlItem1.TextVisible = False
		'
		'OrderDeliveryControl
		'
		Me.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
		Me.Appearance.Options.UseFont = True
		Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.Controls.Add(Me.LayoutControl1)
		Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
		Me.Name = "verOrdiniFrench"
		Me.Size = New System.Drawing.Size(891, 449)
		CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.LayoutControl1.ResumeLayout(False)
		CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.lueOrdini.Properties, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.XpView1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GridLookUpEdit1View, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.laySelezionaOrdine, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layChiudi, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents Session1 As DevExpress.Xpo.Session
	Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
	Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
	Friend WithEvents laySelezionaOrdine As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
	Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
	Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents cmdChiudiOrdine As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents layChiudi As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
	Friend WithEvents lueOrdini As DevExpress.XtraEditors.GridLookUpEdit
	Friend WithEvents XpView1 As DevExpress.Xpo.XPView
	Friend WithEvents GridLookUpEdit1View As DevExpress.XtraGrid.Views.Grid.GridView
	Friend WithEvents coldesOrdine As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents coldesFornitore As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colnRiga As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GridColumn3 As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colqtaOrdinata As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colqtaConsegnata As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents colcaricato As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents collabels As DevExpress.XtraGrid.Columns.GridColumn
	Friend WithEvents cmdOrdinatoConsegnato As DevExpress.XtraEditors.SimpleButton
	Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem

End Class
