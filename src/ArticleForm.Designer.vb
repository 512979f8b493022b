Partial Class ArticleForm
    Inherits SalonEditForm

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata mediante Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule4 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule5 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Dim ConditionValidationRule6 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.CheckEdit1 = New DevExpress.XtraEditors.CheckEdit
        Me.LookUpEdit6 = New DevExpress.XtraEditors.LookUpEdit
        Me.XpCollection7 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.SpinEdit2 = New DevExpress.XtraEditors.SpinEdit
        Me.TextEdit9 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit8 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit2 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit3 = New DevExpress.XtraEditors.TextEdit
        Me.LookUpEdit1 = New DevExpress.XtraEditors.LookUpEdit
        Me.XpCollection2 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.LookUpEdit2 = New DevExpress.XtraEditors.LookUpEdit
        Me.XpCollection6 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.TextEdit4 = New DevExpress.XtraEditors.TextEdit
        Me.LookUpEdit3 = New DevExpress.XtraEditors.LookUpEdit
        Me.XpCollection3 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.LookUpEdit4 = New DevExpress.XtraEditors.LookUpEdit
        Me.XpCollection4 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.LookUpEdit5 = New DevExpress.XtraEditors.LookUpEdit
        Me.XpCollection5 = New DevExpress.Xpo.XPCollection(Me._components)
        Me.TextEdit5 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit6 = New DevExpress.XtraEditors.TextEdit
        Me.ToggleSwitch1 = New DevExpress.XtraEditors.ToggleSwitch
        Me.ToggleSwitch2 = New DevExpress.XtraEditors.ToggleSwitch
        Me.SpinEdit1 = New DevExpress.XtraEditors.SpinEdit
        Me.TextEdit7 = New DevExpress.XtraEditors.TextEdit
        Me.TextEdit10 = New DevExpress.XtraEditors.TextEdit
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem18 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem16 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem15 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem19 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem20 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem21 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.DXValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me._components)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LookUpEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DXValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.XpCollection1.Session = Me.Session1
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.CheckEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit6)
        Me.DataLayoutControl1.Controls.Add(Me.SpinEdit2)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit9)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit8)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit2)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit3)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit2)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit4)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit3)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit4)
        Me.DataLayoutControl1.Controls.Add(Me.LookUpEdit5)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit5)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit6)
        Me.DataLayoutControl1.Controls.Add(Me.ToggleSwitch1)
        Me.DataLayoutControl1.Controls.Add(Me.ToggleSwitch2)
        Me.DataLayoutControl1.Controls.Add(Me.SpinEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit7)
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit10)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.HiddenItems.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3})
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "VsData"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-757, 519, 250, 350)
        Me.DataLayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(972, 483)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "VsData"
        '
        'CheckEdit1
        '
        Me.CheckEdit1.Location = New System.Drawing.Point(338, 12)
        Me.CheckEdit1.MenuManager = Me.BarManager1
        Me.CheckEdit1.Name = "chkNonTrasferisubile"
        Me.CheckEdit1.Properties.Caption = "Codice automatico"
        Me.CheckEdit1.Size = New System.Drawing.Size(309, 19)
        Me.CheckEdit1.StyleController = Me.DataLayoutControl1
        Me.CheckEdit1.TabIndex = 26
        Me.CheckEdit1.TabStop = False
        '
        'LookUpEdit6
        '
        Me.LookUpEdit6.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "vsCat", True))
        Me.LookUpEdit6.Location = New System.Drawing.Point(173, 172)
        Me.LookUpEdit6.MenuManager = Me.BarManager1
        Me.LookUpEdit6.Name = "luGruppoMerce"
        Me.LookUpEdit6.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LookUpEdit6.Properties.Appearance.Options.UseFont = True
        Me.LookUpEdit6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit6.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idCategoria", "Codice", 88, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 100, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEdit6.Properties.DataSource = Me.XpCollection7
        Me.LookUpEdit6.Properties.DisplayMember = "descrizione"
        Me.LookUpEdit6.Properties.NullText = "Inserisci una Categoria"
        Me.LookUpEdit6.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEdit6.Properties.ValueMember = "gid"
        Me.LookUpEdit6.Size = New System.Drawing.Size(787, 28)
        Me.LookUpEdit6.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit6.TabIndex = 25
        '
        'XpCollection7
        '
        Me.XpCollection7.ObjectType = GetType(synoTro.dradeTor.SalesCategory)
        Me.XpCollection7.Session = Me.Session1
        '
        'SpinEdit2
        '
        Me.SpinEdit2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "minuti", True))
        Me.SpinEdit2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit2.Location = New System.Drawing.Point(173, 368)
        Me.SpinEdit2.MenuManager = Me.BarManager1
        Me.SpinEdit2.Name = "txtFattore"
        Me.SpinEdit2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.SpinEdit2.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SpinEdit2.Size = New System.Drawing.Size(69, 28)
        Me.SpinEdit2.StyleController = Me.DataLayoutControl1
        Me.SpinEdit2.TabIndex = 24
        '
        'TextEdit9
        '
        Me.TextEdit9.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "prezzoAcquistoIvato", True))
        Me.TextEdit9.Location = New System.Drawing.Point(652, 300)
        Me.TextEdit9.MenuManager = Me.BarManager1
        Me.TextEdit9.Name = "txtSalutoNonApplicabile"
        Me.TextEdit9.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit9.Properties.Appearance.Options.UseFont = True
        Me.TextEdit9.Properties.DisplayFormat.FormatString = "c2"
        Me.TextEdit9.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit9.Properties.EditFormat.FormatString = "n2"
        Me.TextEdit9.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit9.Size = New System.Drawing.Size(308, 28)
        Me.TextEdit9.StyleController = Me.DataLayoutControl1
        Me.TextEdit9.TabIndex = 23
        '
        'TextEdit8
        '
        Me.TextEdit8.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "prezzoAcquisto", True))
        Me.TextEdit8.Location = New System.Drawing.Point(173, 300)
        Me.TextEdit8.MenuManager = Me.BarManager1
        Me.TextEdit8.Name = "txtScontoNonApplicabile"
        Me.TextEdit8.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit8.Properties.Appearance.Options.UseFont = True
        Me.TextEdit8.Properties.DisplayFormat.FormatString = "c2"
        Me.TextEdit8.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit8.Properties.EditFormat.FormatString = "n2"
        Me.TextEdit8.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit8.Size = New System.Drawing.Size(314, 28)
        Me.TextEdit8.StyleController = Me.DataLayoutControl1
        Me.TextEdit8.TabIndex = 22
        '
        'TextEdit1
        '
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", True))
        Me.TextEdit1.Location = New System.Drawing.Point(173, 44)
        Me.TextEdit1.MenuManager = Me.BarManager1
        Me.TextEdit1.Name = "txtDescrizione"
        Me.TextEdit1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit1.Properties.Appearance.Options.UseFont = True
        Me.TextEdit1.Size = New System.Drawing.Size(787, 28)
        Me.TextEdit1.StyleController = Me.DataLayoutControl1
        Me.TextEdit1.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = StringDecoder.GetString(1379099513)
        Me.DXValidationProvider1.SetValidationRule(Me.TextEdit1, ConditionValidationRule1)
        '
        'TextEdit2
        '
        Me.TextEdit2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "idArticolo", True))
        Me.TextEdit2.Location = New System.Drawing.Point(173, 12)
        Me.TextEdit2.MenuManager = Me.BarManager1
        Me.TextEdit2.Name = "txtProduttore"
        Me.TextEdit2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit2.Properties.Appearance.Options.UseFont = True
        Me.TextEdit2.Size = New System.Drawing.Size(161, 28)
        Me.TextEdit2.StyleController = Me.DataLayoutControl1
        Me.TextEdit2.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = StringDecoder.GetString(1379099479)
        Me.DXValidationProvider1.SetValidationRule(Me.TextEdit2, ConditionValidationRule2)
        '
        'TextEdit3
        '
        Me.TextEdit3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizioneCassa", True))
        Me.TextEdit3.Location = New System.Drawing.Point(173, 76)
        Me.TextEdit3.MenuManager = Me.BarManager1
        Me.TextEdit3.Name = "luRepartoCassa"
        Me.TextEdit3.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit3.Properties.Appearance.Options.UseFont = True
        Me.TextEdit3.Size = New System.Drawing.Size(787, 28)
        Me.TextEdit3.StyleController = Me.DataLayoutControl1
        Me.TextEdit3.TabIndex = 6
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = StringDecoder.GetString(1379099321)
        Me.DXValidationProvider1.SetValidationRule(Me.TextEdit3, ConditionValidationRule3)
        '
        'LookUpEdit1
        '
        Me.LookUpEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "produttore", True))
        Me.LookUpEdit1.Location = New System.Drawing.Point(173, 108)
        Me.LookUpEdit1.MenuManager = Me.BarManager1
        Me.LookUpEdit1.Name = "luProduttore"
        Me.LookUpEdit1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LookUpEdit1.Properties.Appearance.Options.UseFont = True
        Me.LookUpEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit1.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codiceAlfa", "Codice", 73, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idProduttore", "Numero", 62, DevExpress.Utils.FormatType.None, String.Empty, False, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEdit1.Properties.DataSource = Me.XpCollection2
        Me.LookUpEdit1.Properties.DisplayMember = "descrizione"
        Me.LookUpEdit1.Properties.NullText = "Inserisci un Produttore"
        Me.LookUpEdit1.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEdit1.Properties.ValueMember = "gid"
        Me.LookUpEdit1.Size = New System.Drawing.Size(787, 28)
        Me.LookUpEdit1.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit1.TabIndex = 7
        '
        'XpCollection2
        '
        Me.XpCollection2.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.XpCollection2.Session = Me.Session1
        '
        'LookUpEdit2
        '
        Me.LookUpEdit2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "fornitore", True))
        Me.LookUpEdit2.Location = New System.Drawing.Point(173, 204)
        Me.LookUpEdit2.MenuManager = Me.BarManager1
        Me.LookUpEdit2.Name = "txtMerceologica"
        Me.LookUpEdit2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LookUpEdit2.Properties.Appearance.Options.UseFont = True
        Me.LookUpEdit2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit2.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137222), StringDecoder.GetString(1379099177), 65, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEdit2.Properties.DataSource = Me.XpCollection6
        Me.LookUpEdit2.Properties.DisplayMember = "descrizione"
        Me.LookUpEdit2.Properties.NullText = StringDecoder.GetString(1379099194)
        Me.LookUpEdit2.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEdit2.Properties.ValueMember = "gid"
        Me.LookUpEdit2.Size = New System.Drawing.Size(386, 28)
        Me.LookUpEdit2.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit2.TabIndex = 8
        '
        'XpCollection6
        '
        Me.XpCollection6.ObjectType = GetType(synoTro.dradeTor.fornitore)
        Me.XpCollection6.Session = Me.Session1
        '
        'TextEdit4
        '
        Me.TextEdit4.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "codiceFornitore", True))
        Me.TextEdit4.Location = New System.Drawing.Point(724, 204)
        Me.TextEdit4.MenuManager = Me.BarManager1
        Me.TextEdit4.Name = "txtcodicePersonale"
        Me.TextEdit4.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit4.Properties.Appearance.Options.UseFont = True
        Me.TextEdit4.Size = New System.Drawing.Size(236, 28)
        Me.TextEdit4.StyleController = Me.DataLayoutControl1
        Me.TextEdit4.TabIndex = 9
        '
        'LookUpEdit3
        '
        Me.LookUpEdit3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "codiceIVA", True))
        Me.LookUpEdit3.Location = New System.Drawing.Point(173, 236)
        Me.LookUpEdit3.MenuManager = Me.BarManager1
        Me.LookUpEdit3.Name = "luMerceologica"
        Me.LookUpEdit3.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LookUpEdit3.Properties.Appearance.Options.UseFont = True
        Me.LookUpEdit3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit3.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idCodiceIVA", "Codice", 73, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("percentuale", "Aliquota", 67, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far)})
        Me.LookUpEdit3.Properties.DataSource = Me.XpCollection3
        Me.LookUpEdit3.Properties.DisplayMember = "descrizione"
        Me.LookUpEdit3.Properties.NullText = "Inserisci un Codice Iva"
        Me.LookUpEdit3.Properties.ValueMember = "gid"
        Me.LookUpEdit3.Size = New System.Drawing.Size(233, 28)
        Me.LookUpEdit3.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit3.TabIndex = 10
        ConditionValidationRule4.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule4.ErrorText = StringDecoder.GetString(1379099215)
        Me.DXValidationProvider1.SetValidationRule(Me.LookUpEdit3, ConditionValidationRule4)
        '
        'XpCollection3
        '
        Me.XpCollection3.ObjectType = GetType(synoTro.dradeTor.codiceIVA)
        Me.XpCollection3.Session = Me.Session1
        '
        'LookUpEdit4
        '
        Me.LookUpEdit4.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "repartoCassa", True))
        Me.LookUpEdit4.Location = New System.Drawing.Point(571, 236)
        Me.LookUpEdit4.MenuManager = Me.BarManager1
        Me.LookUpEdit4.Name = "luFornitore"
        Me.LookUpEdit4.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LookUpEdit4.Properties.Appearance.Options.UseFont = True
        Me.LookUpEdit4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit4.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idRepartoCassa", "Codice", 92, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEdit4.Properties.DataSource = Me.XpCollection4
        Me.LookUpEdit4.Properties.DisplayMember = "descrizione"
        Me.LookUpEdit4.Properties.NullText = "Inserisci un Reparto"
        Me.LookUpEdit4.Properties.ValueMember = "gid"
        Me.LookUpEdit4.Size = New System.Drawing.Size(389, 28)
        Me.LookUpEdit4.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit4.TabIndex = 11
        ConditionValidationRule5.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule5.ErrorText = StringDecoder.GetString(1379100036)
        Me.DXValidationProvider1.SetValidationRule(Me.LookUpEdit4, ConditionValidationRule5)
        '
        'XpCollection4
        '
        Me.XpCollection4.ObjectType = GetType(synoTro.dradeTor.repartoCassa)
        Me.XpCollection4.Session = Me.Session1
        '
        'LookUpEdit5
        '
        Me.LookUpEdit5.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, StringDecoder.GetString(1379100137), True))
        Me.LookUpEdit5.Location = New System.Drawing.Point(173, 140)
        Me.LookUpEdit5.MenuManager = Me.BarManager1
        Me.LookUpEdit5.Name = StringDecoder.GetString(1379091157)
        Me.LookUpEdit5.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LookUpEdit5.Properties.Appearance.Options.UseFont = True
        Me.LookUpEdit5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.LookUpEdit5.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379107996), StringDecoder.GetString(1379136868), 83, DevExpress.Utils.FormatType.Numeric, String.Empty, True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 63, DevExpress.Utils.FormatType.None, String.Empty, True, DevExpress.Utils.HorzAlignment.Near)})
        Me.LookUpEdit5.Properties.DataSource = Me.XpCollection5
        Me.LookUpEdit5.Properties.DisplayMember = "descrizione"
        Me.LookUpEdit5.Properties.NullText = StringDecoder.GetString(1379090987)
        Me.LookUpEdit5.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.LookUpEdit5.Properties.ValueMember = "gid"
        Me.LookUpEdit5.Size = New System.Drawing.Size(787, 28)
        Me.LookUpEdit5.StyleController = Me.DataLayoutControl1
        Me.LookUpEdit5.TabIndex = 13
        '
        'XpCollection5
        '
        Me.XpCollection5.ObjectType = GetType(synoTro.dradeTor.merceologica)
        Me.XpCollection5.Session = Me.Session1
        '
        'TextEdit5
        '
        Me.TextEdit5.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "listinoNetto", True))
        Me.TextEdit5.Location = New System.Drawing.Point(173, 268)
        Me.TextEdit5.MenuManager = Me.BarManager1
        Me.TextEdit5.Name = "TxtArticolo"
        Me.TextEdit5.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit5.Properties.Appearance.Options.UseFont = True
        Me.TextEdit5.Properties.DisplayFormat.FormatString = "c2"
        Me.TextEdit5.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit5.Properties.EditFormat.FormatString = "n2"
        Me.TextEdit5.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit5.Size = New System.Drawing.Size(314, 28)
        Me.TextEdit5.StyleController = Me.DataLayoutControl1
        Me.TextEdit5.TabIndex = 14
        ConditionValidationRule6.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule6.ErrorText = StringDecoder.GetString(1379100115)
        Me.DXValidationProvider1.SetValidationRule(Me.TextEdit5, ConditionValidationRule6)
        '
        'TextEdit6
        '
        Me.TextEdit6.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "listinoIvato", True))
        Me.TextEdit6.Location = New System.Drawing.Point(652, 268)
        Me.TextEdit6.MenuManager = Me.BarManager1
        Me.TextEdit6.Name = "txtposizione"
        Me.TextEdit6.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit6.Properties.Appearance.Options.UseFont = True
        Me.TextEdit6.Properties.DisplayFormat.FormatString = "c2"
        Me.TextEdit6.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit6.Properties.EditFormat.FormatString = "n2"
        Me.TextEdit6.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.TextEdit6.Size = New System.Drawing.Size(308, 28)
        Me.TextEdit6.StyleController = Me.DataLayoutControl1
        Me.TextEdit6.TabIndex = 15
        '
        'ToggleSwitch1
        '
        Me.ToggleSwitch1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "movimentaMagazzino", True))
        Me.ToggleSwitch1.Location = New System.Drawing.Point(173, 332)
        Me.ToggleSwitch1.MenuManager = Me.BarManager1
        Me.ToggleSwitch1.Name = "txtCodicearticolo"
        Me.ToggleSwitch1.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ToggleSwitch1.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch1.Properties.OffText = "No"
        Me.ToggleSwitch1.Properties.OnText = "Sì"
        Me.ToggleSwitch1.Size = New System.Drawing.Size(314, 32)
        Me.ToggleSwitch1.StyleController = Me.DataLayoutControl1
        Me.ToggleSwitch1.TabIndex = 17
        '
        'ToggleSwitch2
        '
        Me.ToggleSwitch2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "fuoriAssortimento", True))
        Me.ToggleSwitch2.Location = New System.Drawing.Point(652, 332)
        Me.ToggleSwitch2.MenuManager = Me.BarManager1
        Me.ToggleSwitch2.Name = "txtCodicePostale"
        Me.ToggleSwitch2.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[True]
        Me.ToggleSwitch2.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.ToggleSwitch2.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch2.Properties.OffText = "No"
        Me.ToggleSwitch2.Properties.OnText = "Sì"
        Me.ToggleSwitch2.Size = New System.Drawing.Size(308, 32)
        Me.ToggleSwitch2.StyleController = Me.DataLayoutControl1
        Me.ToggleSwitch2.TabIndex = 18
        '
        'SpinEdit1
        '
        Me.SpinEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "minimoRiordino", True))
        Me.SpinEdit1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.SpinEdit1.Location = New System.Drawing.Point(884, 368)
        Me.SpinEdit1.MenuManager = Me.BarManager1
        Me.SpinEdit1.Name = "NdfQty"
        Me.SpinEdit1.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.SpinEdit1.Properties.Appearance.Options.UseFont = True
        Me.SpinEdit1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.SpinEdit1.Size = New System.Drawing.Size(76, 28)
        Me.SpinEdit1.StyleController = Me.DataLayoutControl1
        Me.SpinEdit1.TabIndex = 19
        '
        'TextEdit7
        '
        Me.TextEdit7.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "scortaMinima", True))
        Me.TextEdit7.Location = New System.Drawing.Point(652, 368)
        Me.TextEdit7.MenuManager = Me.BarManager1
        Me.TextEdit7.Name = "TxtNdf"
        Me.TextEdit7.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit7.Properties.Appearance.Options.UseFont = True
        Me.TextEdit7.Size = New System.Drawing.Size(67, 28)
        Me.TextEdit7.StyleController = Me.DataLayoutControl1
        Me.TextEdit7.TabIndex = 20
        '
        'TextEdit10
        '
        Me.TextEdit10.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "esistenza", True))
        Me.TextEdit10.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.TextEdit10.Location = New System.Drawing.Point(407, 368)
        Me.TextEdit10.MenuManager = Me.BarManager1
        Me.TextEdit10.Name = "txtcoPag"
        Me.TextEdit10.Properties.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.TextEdit10.Properties.Appearance.Options.UseFont = True
        Me.TextEdit10.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.TextEdit10.ReadOnly = True
        Me.TextEdit10.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.TextEdit10.Size = New System.Drawing.Size(80, 28)
        Me.TextEdit10.StyleController = Me.DataLayoutControl1
        Me.TextEdit10.TabIndex = 21
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Space"
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 252)
        Me.LayoutControlGroup3.Name = "Space"
        Me.LayoutControlGroup3.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(964, 11)
        Me.LayoutControlGroup3.Text = "Space"
        Me.LayoutControlGroup3.TextVisible = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "ZinkLayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "ZinkLayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(972, 483)
        Me.LayoutControlGroup1.Text = "ZinkLayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "DataLayoutControlGroup1"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem13, Me.LayoutControlItem14, Me.EmptySpaceItem1, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem10, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem17, Me.LayoutControlItem18, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem16, Me.LayoutControlItem15, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem19, Me.LayoutControlItem20, Me.LayoutControlItem21})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "DataLayoutControlGroup1"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(952, 388)
        Me.LayoutControlGroup2.Text = "DataLayoutControlGroup1"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem1.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem1.Control = Me.TextEdit1
        Me.LayoutControlItem1.CustomizationFormText = "Descrizione"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 32)
        Me.LayoutControlItem1.Name = "txtDescri"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(952, 32)
        Me.LayoutControlItem1.Text = "Descrizione"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.TextEdit3
        Me.LayoutControlItem2.CustomizationFormText = "Reparto Cassa"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 64)
        Me.LayoutControlItem2.Name = "Famiglia"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(952, 32)
        Me.LayoutControlItem2.Text = "Descrizione cassa"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem3.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem3.Control = Me.LookUpEdit1
        Me.LayoutControlItem3.CustomizationFormText = "Fornitore"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem3.Name = "luGruppoMerce"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(952, 32)
        Me.LayoutControlItem3.Text = "Produttore"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem13.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem13.Control = Me.TextEdit2
        Me.LayoutControlItem13.CustomizationFormText = "Produttore"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "LayoutControlItem8"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(326, 32)
        Me.LayoutControlItem13.Text = "Codice"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem14.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem14.Control = Me.LookUpEdit3
        Me.LayoutControlItem14.CustomizationFormText = "gr.Merceologico"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 224)
        Me.LayoutControlItem14.Name = "txtMerceologica"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(398, 32)
        Me.LayoutControlItem14.Text = "Codice IVA"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(158, 21)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.EmptySpaceItem1.AppearanceItemCaption.Options.UseFont = True
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem7"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(639, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem7"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(313, 32)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem7"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem6.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem6.Control = Me.LookUpEdit4
        Me.LayoutControlItem6.CustomizationFormText = "Codice Iva"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(398, 224)
        Me.LayoutControlItem6.Name = "lufornitore"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(554, 32)
        Me.LayoutControlItem6.Text = "Reparto cassa"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem7.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem7.Control = Me.LookUpEdit5
        Me.LayoutControlItem7.CustomizationFormText = "Fornitore"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 128)
        Me.LayoutControlItem7.Name = "lumerceologica"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(952, 32)
        Me.LayoutControlItem7.Text = "Merceologica"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem10.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem10.Control = Me.ToggleSwitch1
        Me.LayoutControlItem10.CustomizationFormText = "Sconto Applicabile"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 320)
        Me.LayoutControlItem10.Name = "LayoutControlItem11"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(479, 36)
        Me.LayoutControlItem10.Text = "Movimenta magazzino"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem8.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem8.Control = Me.TextEdit5
        Me.LayoutControlItem8.CustomizationFormText = "Saluto Non Applicabile"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 256)
        Me.LayoutControlItem8.Name = "LayoutControlItem12"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(479, 32)
        Me.LayoutControlItem8.Text = "Listino netto"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem9.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem9.Control = Me.TextEdit6
        Me.LayoutControlItem9.CustomizationFormText = "txtScontoApplicata"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(479, 256)
        Me.LayoutControlItem9.Name = "LayoutControlItem15"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(473, 32)
        Me.LayoutControlItem9.Text = "Listino ivato"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem17.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem17.Control = Me.TextEdit8
        Me.LayoutControlItem17.CustomizationFormText = "Pubblicato"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 288)
        Me.LayoutControlItem17.Name = "c3"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(479, 32)
        Me.LayoutControlItem17.Text = "Prezzo acquisto"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem18
        '
        Me.LayoutControlItem18.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem18.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem18.Control = Me.TextEdit9
        Me.LayoutControlItem18.CustomizationFormText = "Web"
        Me.LayoutControlItem18.Location = New System.Drawing.Point(479, 288)
        Me.LayoutControlItem18.Name = "txtPosizione"
        Me.LayoutControlItem18.Size = New System.Drawing.Size(473, 32)
        Me.LayoutControlItem18.Text = "Prezzo acquisto ivato"
        Me.LayoutControlItem18.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem4.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem4.Control = Me.LookUpEdit2
        Me.LayoutControlItem4.CustomizationFormText = "Fornitori"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 192)
        Me.LayoutControlItem4.MinSize = New System.Drawing.Size(215, 32)
        Me.LayoutControlItem4.Name = "luProduttore"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(551, 32)
        Me.LayoutControlItem4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem4.Text = "Fornitore"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem5.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem5.Control = Me.TextEdit4
        Me.LayoutControlItem5.CustomizationFormText = "Codice Personale"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(551, 192)
        Me.LayoutControlItem5.Name = "txtCodiceArticolo"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(401, 32)
        Me.LayoutControlItem5.Text = "Codice fornitore"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem16
        '
        Me.LayoutControlItem16.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem16.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem16.BestFitWeight = 25
        Me.LayoutControlItem16.Control = Me.TextEdit10
        Me.LayoutControlItem16.CustomizationFormText = "free2"
        Me.LayoutControlItem16.Location = New System.Drawing.Point(234, 356)
        Me.LayoutControlItem16.Name = "txtScontoApplicata"
        Me.LayoutControlItem16.Size = New System.Drawing.Size(245, 32)
        Me.LayoutControlItem16.Text = "Giacenza"
        Me.LayoutControlItem16.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem15
        '
        Me.LayoutControlItem15.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem15.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem15.BestFitWeight = 25
        Me.LayoutControlItem15.Control = Me.TextEdit7
        Me.LayoutControlItem15.CustomizationFormText = "DescrBarCode"
        Me.LayoutControlItem15.Location = New System.Drawing.Point(479, 356)
        Me.LayoutControlItem15.Name = "txtCodiceCassa"
        Me.LayoutControlItem15.Size = New System.Drawing.Size(232, 32)
        Me.LayoutControlItem15.Text = "Scorta minima"
        Me.LayoutControlItem15.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem11.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem11.Control = Me.ToggleSwitch2
        Me.LayoutControlItem11.CustomizationFormText = "txtBarcodeLocale"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(479, 320)
        Me.LayoutControlItem11.MaxSize = New System.Drawing.Size(0, 32)
        Me.LayoutControlItem11.MinSize = New System.Drawing.Size(1, 32)
        Me.LayoutControlItem11.Name = "txtCodicePostale"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(473, 36)
        Me.LayoutControlItem11.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem11.Text = "Fuori assortimento"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem12.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem12.BestFitWeight = 25
        Me.LayoutControlItem12.Control = Me.SpinEdit1
        Me.LayoutControlItem12.CustomizationFormText = "n°fatture"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(711, 356)
        Me.LayoutControlItem12.Name = "NdfQty"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(241, 32)
        Me.LayoutControlItem12.Text = "Minimo riordino"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem19
        '
        Me.LayoutControlItem19.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem19.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem19.BestFitWeight = 25
        Me.LayoutControlItem19.Control = Me.SpinEdit2
        Me.LayoutControlItem19.CustomizationFormText = "Condizioni Pagamento"
        Me.LayoutControlItem19.Location = New System.Drawing.Point(0, 356)
        Me.LayoutControlItem19.Name = "cpp"
        Me.LayoutControlItem19.Size = New System.Drawing.Size(234, 32)
        Me.LayoutControlItem19.Text = "Minuti"
        Me.LayoutControlItem19.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem20
        '
        Me.LayoutControlItem20.AppearanceItemCaption.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!)
        Me.LayoutControlItem20.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem20.Control = Me.LookUpEdit6
        Me.LayoutControlItem20.CustomizationFormText = "Gruppo Merce"
        Me.LayoutControlItem20.Location = New System.Drawing.Point(0, 160)
        Me.LayoutControlItem20.Name = "LayoutControlItem6"
        Me.LayoutControlItem20.Size = New System.Drawing.Size(952, 32)
        Me.LayoutControlItem20.Text = "Categoria vendita"
        Me.LayoutControlItem20.TextSize = New System.Drawing.Size(158, 21)
        '
        'LayoutControlItem21
        '
        Me.LayoutControlItem21.Control = Me.CheckEdit1
        Me.LayoutControlItem21.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem21.Location = New System.Drawing.Point(326, 0)
        Me.LayoutControlItem21.Name = "LayoutControlItem1"
        Me.LayoutControlItem21.Size = New System.Drawing.Size(313, 32)
        Me.LayoutControlItem21.Text = "LayoutControlItem1"
        Me.LayoutControlItem21.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem21.TextToControlDistance = 0
        Me.LayoutControlItem21.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "ZinkEmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 388)
        Me.EmptySpaceItem2.Name = "ZinkEmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(952, 75)
        Me.EmptySpaceItem2.Text = "ZinkEmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'ArticleForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(972, 563)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "frmArticoli"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.CheckEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LookUpEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpinEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextEdit10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DXValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
