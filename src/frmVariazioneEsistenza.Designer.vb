<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVariazioneEsistenza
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVariazioneEsistenza))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtGiacenza = New DevExpress.XtraEditors.TextEdit()
        Me.txtScarico = New DevExpress.XtraEditors.TextEdit()
        Me.txtCarico = New DevExpress.XtraEditors.TextEdit()
        Me.cmdApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNuovaEsistenza = New DevExpress.XtraEditors.TextEdit()
        Me.txtEsistenza = New DevExpress.XtraEditors.TextEdit()
        Me.lueArticolo = New DevExpress.XtraEditors.LookUpEdit()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layBarCode = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layEsistenza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layNuovaEsistenza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layCarico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layScarico = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGiacenza = New DevExpress.XtraLayout.LayoutControlItem()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.BarStaticItem1 = New DevExpress.XtraBars.BarStaticItem()
        Me.lblCarico = New DevExpress.XtraBars.BarStaticItem()
        Me.lblScarico = New DevExpress.XtraBars.BarStaticItem()
        Me.lblGiacenza = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtGiacenza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtScarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtCarico.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNuovaEsistenza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEsistenza.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueArticolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBarCode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEsistenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNuovaEsistenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCarico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layScarico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGiacenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtGiacenza)
        Me.LayoutControl1.Controls.Add(Me.txtScarico)
        Me.LayoutControl1.Controls.Add(Me.txtCarico)
        Me.LayoutControl1.Controls.Add(Me.cmdApply)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.txtNuovaEsistenza)
        Me.LayoutControl1.Controls.Add(Me.txtEsistenza)
        Me.LayoutControl1.Controls.Add(Me.lueArticolo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroupsRecursive
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(533, 227)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtGiacenza
        '
        Me.txtGiacenza.Location = New System.Drawing.Point(417, 102)
        Me.txtGiacenza.Name = "txtGiacenza"
        Me.txtGiacenza.Properties.ReadOnly = True
        Me.txtGiacenza.Size = New System.Drawing.Size(92, 20)
        Me.txtGiacenza.StyleController = Me.LayoutControl1
        Me.txtGiacenza.TabIndex = 11
        '
        'txtScarico
        '
        Me.txtScarico.Location = New System.Drawing.Point(230, 102)
        Me.txtScarico.Name = "txtScarico"
        Me.txtScarico.Properties.ReadOnly = True
        Me.txtScarico.Size = New System.Drawing.Size(80, 20)
        Me.txtScarico.StyleController = Me.LayoutControl1
        Me.txtScarico.TabIndex = 10
        '
        'txtCarico
        '
        Me.txtCarico.Location = New System.Drawing.Point(77, 102)
        Me.txtCarico.Name = "txtCarico"
        Me.txtCarico.Properties.ReadOnly = True
        Me.txtCarico.Size = New System.Drawing.Size(96, 20)
        Me.txtCarico.StyleController = Me.LayoutControl1
        Me.txtCarico.TabIndex = 9
        '
        'cmdApply
        '
        Me.cmdApply.Image = CType(resources.GetObject("cmdApply.Image"), System.Drawing.Image)
        Me.cmdApply.Location = New System.Drawing.Point(256, 177)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(265, 38)
        Me.cmdApply.StyleController = Me.LayoutControl1
        Me.cmdApply.TabIndex = 8
        Me.cmdApply.Text = "ok"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.Location = New System.Drawing.Point(12, 177)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(240, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.TabStop = False
        Me.cmdCancel.Text = "Esci"
        '
        'txtNuovaEsistenza
        '
        Me.txtNuovaEsistenza.Location = New System.Drawing.Point(115, 138)
        Me.txtNuovaEsistenza.Name = "txtNuovaEsistenza"
        Me.txtNuovaEsistenza.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtNuovaEsistenza.Properties.Appearance.Options.UseFont = True
        Me.txtNuovaEsistenza.Size = New System.Drawing.Size(406, 24)
        Me.txtNuovaEsistenza.StyleController = Me.LayoutControl1
        Me.txtNuovaEsistenza.TabIndex = 6
        '
        'txtEsistenza
        '
        Me.txtEsistenza.Location = New System.Drawing.Point(115, 66)
        Me.txtEsistenza.Name = "txtEsistenza"
        Me.txtEsistenza.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.txtEsistenza.Properties.Appearance.Options.UseFont = True
        Me.txtEsistenza.Properties.ReadOnly = True
        Me.txtEsistenza.Size = New System.Drawing.Size(406, 24)
        Me.txtEsistenza.StyleController = Me.LayoutControl1
        Me.txtEsistenza.TabIndex = 5
        Me.txtEsistenza.TabStop = False
        '
        'lueArticolo
        '
        Me.lueArticolo.Location = New System.Drawing.Point(12, 28)
        Me.lueArticolo.Name = "lueArticolo"
        Me.lueArticolo.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.lueArticolo.Properties.Appearance.Options.UseFont = True
        Me.lueArticolo.Properties.AutoSearchColumnIndex = 1
        Me.lueArticolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueArticolo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "codice", 70, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 124, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("giacenza", "giacenza", 76, DevExpress.Utils.FormatType.Numeric, "n2", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.lueArticolo.Properties.DataSource = Me.XpCollection1
        Me.lueArticolo.Properties.DisplayMember = "descrizione"
        Me.lueArticolo.Properties.NullText = ""
        Me.lueArticolo.Properties.SearchMode = DevExpress.XtraEditors.Controls.SearchMode.OnlyInPopup
        Me.lueArticolo.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueArticolo.Properties.ValidateOnEnterKey = True
        Me.lueArticolo.Properties.ValueMember = "gid"
        Me.lueArticolo.Size = New System.Drawing.Size(509, 24)
        Me.lueArticolo.StyleController = Me.LayoutControl1
        Me.lueArticolo.TabIndex = 4
        '
        'XpCollection1
        '
        Me.XpCollection1.CriteriaString = "([giacenza] + [carico] - [scarico] > 0) And IsNull(soppressa)"
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.XpCollection1.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layBarCode, Me.EmptySpaceItem1, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.layEsistenza, Me.EmptySpaceItem2, Me.layNuovaEsistenza, Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(533, 227)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layBarCode
        '
        Me.layBarCode.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.layBarCode.AppearanceItemCaption.Options.UseFont = True
        Me.layBarCode.Control = Me.lueArticolo
        Me.layBarCode.CustomizationFormText = "BarCodeId"
        Me.layBarCode.Location = New System.Drawing.Point(0, 0)
        Me.layBarCode.Name = "layBarCode"
        Me.layBarCode.Size = New System.Drawing.Size(513, 44)
        Me.layBarCode.Text = "BarCodeId"
        Me.layBarCode.TextLocation = DevExpress.Utils.Locations.Top
        Me.layBarCode.TextSize = New System.Drawing.Size(223, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 154)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(513, 11)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdCancel
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 165)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(244, 42)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmdApply
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(244, 165)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(269, 42)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'layEsistenza
        '
        Me.layEsistenza.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.layEsistenza.AppearanceItemCaption.Options.UseFont = True
        Me.layEsistenza.Control = Me.txtEsistenza
        Me.layEsistenza.CustomizationFormText = "Nome"
        Me.layEsistenza.Location = New System.Drawing.Point(0, 54)
        Me.layEsistenza.MinSize = New System.Drawing.Size(281, 24)
        Me.layEsistenza.Name = "LayoutControlItem3"
        Me.layEsistenza.Size = New System.Drawing.Size(513, 24)
        Me.layEsistenza.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layEsistenza.Text = "Nome"
        Me.layEsistenza.TextSize = New System.Drawing.Size(100, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 44)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(513, 10)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'layNuovaEsistenza
        '
        Me.layNuovaEsistenza.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.layNuovaEsistenza.AppearanceItemCaption.Options.UseFont = True
        Me.layNuovaEsistenza.Control = Me.txtNuovaEsistenza
        Me.layNuovaEsistenza.CustomizationFormText = "Nuova Esistenza"
        Me.layNuovaEsistenza.Location = New System.Drawing.Point(0, 126)
        Me.layNuovaEsistenza.Name = "layNuovaEsistenza"
        Me.layNuovaEsistenza.Size = New System.Drawing.Size(513, 28)
        Me.layNuovaEsistenza.Text = "Nuova Esistenza"
        Me.layNuovaEsistenza.TextSize = New System.Drawing.Size(100, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layCarico, Me.layScarico, Me.layGiacenza})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 78)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(513, 48)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        Me.LayoutControlGroup2.TextVisible = False
        Me.LayoutControlGroup2.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.OnlyInCustomization
        '
        'layCarico
        '
        Me.layCarico.Control = Me.txtCarico
        Me.layCarico.CustomizationFormText = "Giacenza"
        Me.layCarico.Location = New System.Drawing.Point(0, 0)
        Me.layCarico.Name = "LayoutControlItem6"
        Me.layCarico.Size = New System.Drawing.Size(153, 24)
        Me.layCarico.Text = "Giacenza"
        Me.layCarico.TextSize = New System.Drawing.Size(50, 20)
        '
        'layScarico
        '
        Me.layScarico.Control = Me.txtScarico
        Me.layScarico.CustomizationFormText = "Carico"
        Me.layScarico.Location = New System.Drawing.Point(153, 0)
        Me.layScarico.Name = "layScarico"
        Me.layScarico.Size = New System.Drawing.Size(137, 24)
        Me.layScarico.Text = "Carico"
        Me.layScarico.TextSize = New System.Drawing.Size(50, 20)
        '
        'layGiacenza
        '
        Me.layGiacenza.Control = Me.txtGiacenza
        Me.layGiacenza.CustomizationFormText = "Scarico"
        Me.layGiacenza.Location = New System.Drawing.Point(290, 0)
        Me.layGiacenza.Name = "LayoutControlItem10"
        Me.layGiacenza.Size = New System.Drawing.Size(199, 24)
        Me.layGiacenza.Text = "Scarico"
        Me.layGiacenza.TextSize = New System.Drawing.Size(100, 20)
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblCarico, Me.lblScarico, Me.lblGiacenza, Me.BarStaticItem1})
        Me.BarManager1.MaxItemId = 4
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "Status bar"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.BarStaticItem1), New DevExpress.XtraBars.LinkPersistInfo(Me.lblCarico), New DevExpress.XtraBars.LinkPersistInfo(Me.lblScarico), New DevExpress.XtraBars.LinkPersistInfo(Me.lblGiacenza)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Status bar"
        '
        'BarStaticItem1
        '
        Me.BarStaticItem1.Caption = "Esistenza Attuale:"
        Me.BarStaticItem1.Id = 3
        Me.BarStaticItem1.Name = "BarStaticItem1"
        Me.BarStaticItem1.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblCarico
        '
        Me.lblCarico.Id = 0
        Me.lblCarico.Name = "lblCarico"
        Me.lblCarico.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblScarico
        '
        Me.lblScarico.Id = 1
        Me.lblScarico.Name = "lblScarico"
        Me.lblScarico.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblGiacenza
        '
        Me.lblGiacenza.Id = 2
        Me.lblGiacenza.Name = "lblGiacenza"
        Me.lblGiacenza.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(533, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 227)
        Me.barDockControlBottom.Size = New System.Drawing.Size(533, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 227)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(533, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 227)
        '
        'frmVariazioneEsistenza
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(533, 252)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmVariazioneEsistenza"
        Me.Text = "frmVariazioneEsistenza"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtGiacenza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtScarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtCarico.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNuovaEsistenza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEsistenza.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueArticolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBarCode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEsistenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNuovaEsistenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCarico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layScarico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGiacenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmdApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtNuovaEsistenza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtEsistenza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layBarCode As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layEsistenza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents layNuovaEsistenza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents txtGiacenza As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtScarico As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCarico As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layCarico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layScarico As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layGiacenza As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl
    Friend WithEvents lblCarico As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblScarico As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblGiacenza As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents BarStaticItem1 As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lueArticolo As DevExpress.XtraEditors.LookUpEdit
End Class
