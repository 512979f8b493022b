<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExtraOrderLoadForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExtraOrderLoadForm))
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.SessionTmp = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtBarCode = New DevExpress.XtraEditors.TextEdit()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        Me.cmdStampaEtichette = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdPulisci = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCarica = New DevExpress.XtraEditors.SimpleButton()
        Me.txtQta = New DevExpress.XtraEditors.SpinEdit()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colqta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.gleIdArticolo = New DevExpress.XtraEditors.LookUpEdit()
        Me.xpcArticoli = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layIdArticolo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layQta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layOK = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SessionTmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtBarCode.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gleIdArticolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIdArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layQta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'SessionTmp
        '
        Me.SessionTmp.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.SessionTmp.TrackPropertiesModifications = False
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.tmp.caricoExtraOrdine)
        Me.XpCollection1.Session = Me.SessionTmp
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtBarCode)
        Me.LayoutControl1.Controls.Add(Me.cmdStampaEtichette)
        Me.LayoutControl1.Controls.Add(Me.cmdPulisci)
        Me.LayoutControl1.Controls.Add(Me.cmdCarica)
        Me.LayoutControl1.Controls.Add(Me.txtQta)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.gleIdArticolo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-359, 230, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtBarCode
        '
        Me.txtBarCode.EnterMoveNextControl = True
        Me.txtBarCode.Location = New System.Drawing.Point(12, 28)
        Me.txtBarCode.MenuManager = Me.BarManager1
        Me.txtBarCode.Name = "txtBarCode"
        Me.txtBarCode.Size = New System.Drawing.Size(179, 20)
        Me.txtBarCode.StyleController = Me.LayoutControl1
        Me.txtBarCode.TabIndex = 9
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.BarStaticItem1})
        Me.BarManager1.MaxItemId = 1
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "BarStaticItem1"
        Me.BarStaticItem1.Id = 0
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(808, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 387)
        Me.barDockControlBottom.Size = New System.Drawing.Size(808, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 387)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(808, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 387)
        '
        'cmdStampaEtichette
        '
        Me.cmdStampaEtichette.Image = LocalizedResources.ResourceImage013
        Me.cmdStampaEtichette.Location = New System.Drawing.Point(24, 125)
        Me.cmdStampaEtichette.Name = "cmdStampaEtichette"
        Me.cmdStampaEtichette.Size = New System.Drawing.Size(159, 38)
        Me.cmdStampaEtichette.StyleController = Me.LayoutControl1
        Me.cmdStampaEtichette.TabIndex = 8
        Me.cmdStampaEtichette.Text = "Etichette"
        '
        'cmdPulisci
        '
        Me.cmdPulisci.Image = LocalizedResources.ResourceImage121
        Me.cmdPulisci.Location = New System.Drawing.Point(187, 125)
        Me.cmdPulisci.Name = "cmdPulisci"
        Me.cmdPulisci.Size = New System.Drawing.Size(125, 38)
        Me.cmdPulisci.StyleController = Me.LayoutControl1
        Me.cmdPulisci.TabIndex = 7
        Me.cmdPulisci.Text = "Svuota lista"
        '
        'cmdCarica
        '
        Me.cmdCarica.Image = CType(resources.GetObject("cmdCarica.Image"), System.Drawing.Image)
        Me.cmdCarica.Location = New System.Drawing.Point(195, 52)
        Me.cmdCarica.Name = "cmdCarica"
        Me.cmdCarica.Size = New System.Drawing.Size(601, 38)
        Me.cmdCarica.StyleController = Me.LayoutControl1
        Me.cmdCarica.TabIndex = 6
        Me.cmdCarica.Text = "CARICA"
        '
        'txtQta
        '
        Me.txtQta.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtQta.EnterMoveNextControl = True
        Me.txtQta.Location = New System.Drawing.Point(111, 52)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtQta.Size = New System.Drawing.Size(80, 20)
        Me.txtQta.StyleController = Me.LayoutControl1
        Me.txtQta.TabIndex = 1
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Location = New System.Drawing.Point(24, 167)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(760, 196)
        Me.GridControl1.TabIndex = 5
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colqta, Me.colidArticolo, Me.coldescrizione})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colqta
        '
        Me.colqta.FieldName = "qta"
        Me.colqta.Name = "colqta"
        Me.colqta.Visible = True
        Me.colqta.VisibleIndex = 2
        Me.colqta.Width = 95
        '
        'colidArticolo
        '
        Me.colidArticolo.FieldName = "idArticolo"
        Me.colidArticolo.Name = "colidArticolo"
        Me.colidArticolo.Visible = True
        Me.colidArticolo.VisibleIndex = 0
        Me.colidArticolo.Width = 119
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.Visible = True
        Me.coldescrizione.VisibleIndex = 1
        Me.coldescrizione.Width = 528
        '
        'gleIdArticolo
        '
        Me.gleIdArticolo.EditValue = String.Empty
        Me.gleIdArticolo.Location = New System.Drawing.Point(195, 28)
        Me.gleIdArticolo.Name = "gleIdArticolo"
        Me.gleIdArticolo.Properties.AutoSearchColumnIndex = 1
        Me.gleIdArticolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.gleIdArticolo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "gid", 57, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 120, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("listinoIvato", "prezzo", 60, DevExpress.Utils.FormatType.Numeric, "c2", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.gleIdArticolo.Properties.DataSource = Me.xpcArticoli
        Me.gleIdArticolo.Properties.DisplayMember = "descrizione"
        Me.gleIdArticolo.Properties.NullText = "Inserire l'id articolo"
        Me.gleIdArticolo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.gleIdArticolo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.gleIdArticolo.Properties.ValueMember = "gid"
        Me.gleIdArticolo.Size = New System.Drawing.Size(601, 20)
        Me.gleIdArticolo.StyleController = Me.LayoutControl1
        Me.gleIdArticolo.TabIndex = 4
        '
        'xpcArticoli
        '
        Me.xpcArticoli.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.xpcArticoli.Session = Me.Session1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layIdArticolo, Me.layQta, Me.layOK, Me.LayoutControlGroup2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(808, 387)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layIdArticolo
        '
        Me.layIdArticolo.Control = Me.gleIdArticolo
        Me.layIdArticolo.CustomizationFormText = "gid"
        Me.layIdArticolo.Location = New System.Drawing.Point(183, 0)
        Me.layIdArticolo.Name = "layIdArticolo"
        Me.layIdArticolo.Size = New System.Drawing.Size(605, 40)
        Me.layIdArticolo.Text = "id articolo:"
        Me.layIdArticolo.TextLocation = DevExpress.Utils.Locations.Top
        Me.layIdArticolo.TextSize = New System.Drawing.Size(96, 13)
        '
        'layQta
        '
        Me.layQta.Control = Me.txtQta
        Me.layQta.CustomizationFormText = "Quantit"
        Me.layQta.Location = New System.Drawing.Point(0, 40)
        Me.layQta.Name = "layQta"
        Me.layQta.Size = New System.Drawing.Size(183, 42)
        Me.layQta.Text = "Quantit"
        Me.layQta.TextSize = New System.Drawing.Size(96, 13)
        '
        'layOK
        '
        Me.layOK.Control = Me.cmdCarica
        Me.layOK.CustomizationFormText = "layOK"
        Me.layOK.Location = New System.Drawing.Point(183, 40)
        Me.layOK.Name = "layOK"
        Me.layOK.Size = New System.Drawing.Size(605, 42)
        Me.layOK.Text = "layOK"
        Me.layOK.TextSize = New System.Drawing.Size(0, 0)
        Me.layOK.TextToControlDistance = 0
        Me.layOK.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layGrid, Me.LayoutControlItem2, Me.EmptySpaceItem1, Me.LayoutControlItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 82)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(788, 285)
        Me.LayoutControlGroup2.Text = "Elenco"
        '
        'layGrid
        '
        Me.layGrid.Control = Me.GridControl1
        Me.layGrid.CustomizationFormText = "layGrid"
        Me.layGrid.Location = New System.Drawing.Point(0, 42)
        Me.layGrid.Name = "layGrid"
        Me.layGrid.Size = New System.Drawing.Size(764, 200)
        Me.layGrid.Text = "layGrid"
        Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid.TextToControlDistance = 0
        Me.layGrid.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdStampaEtichette
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(163, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(292, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(472, 42)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdPulisci
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(163, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(129, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtBarCode
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(183, 40)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(96, 13)
        '
        'ExtraOrderLoadForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Name = "ExtraOrderLoadForm"
        Me.Size = New System.Drawing.Size(808, 412)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SessionTmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtBarCode.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gleIdArticolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIdArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layQta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents SessionTmp As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmdCarica As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtQta As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colqta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layIdArticolo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layQta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layOK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcArticoli As DevExpress.Xpo.XPCollection
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents gleIdArticolo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents cmdStampaEtichette As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdPulisci As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtBarCode As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
End Class
