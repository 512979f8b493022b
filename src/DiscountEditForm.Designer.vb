<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountEditForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.lueproduttore = New DevExpress.XtraEditors.LookUpEdit
        Me.xpcProduttori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.lueMerceologica = New DevExpress.XtraEditors.LookUpEdit
        Me.xpcMerceologiche = New DevExpress.Xpo.XPCollection(Me.components)
        Me.txtSconto1 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto2 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto3 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto4 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto5 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto6 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto7 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto8 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto9 = New DevExpress.XtraEditors.SpinEdit
        Me.txtSconto10 = New DevExpress.XtraEditors.SpinEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.ItemForsconto1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForsconto2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForsconto3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForsconto4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForsconto5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForsconto6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForsconto7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemForsconto8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.laySconto9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.laySconto10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.GetSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.lueproduttore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueMerceologica.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto7.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto8.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto9.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto10.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsconto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsconto2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsconto3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsconto4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsconto5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsconto6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsconto7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForsconto8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySconto9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySconto10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.sconto)
        Me.XpCollection1.Session = Me.GetSession
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.lueproduttore)
        Me.DataLayoutControl1.Controls.Add(Me.lueMerceologica)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto1)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto2)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto3)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto4)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto5)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto6)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto7)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto8)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto9)
        Me.DataLayoutControl1.Controls.Add(Me.txtSconto10)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(828, 249)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'lueproduttore
        '
        Me.lueproduttore.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "produttore", True))
        Me.lueproduttore.Location = New System.Drawing.Point(77, 12)
        Me.lueproduttore.MenuManager = Me.GetBarManager
        Me.lueproduttore.Name = "lueproduttore"
        Me.lueproduttore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueproduttore.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codiceAlfa", "Codice", 40, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueproduttore.Properties.DataSource = Me.xpcProduttori
        Me.lueproduttore.Properties.DisplayMember = "descrizione"
        Me.lueproduttore.Properties.NullText = "Seleziona Produttore"
        Me.lueproduttore.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueproduttore.Properties.ValueMember = "gid"
        Me.lueproduttore.Size = New System.Drawing.Size(739, 20)
        Me.lueproduttore.StyleController = Me.DataLayoutControl1
        Me.lueproduttore.TabIndex = 4
        '
        'xpcProduttori
        '
        Me.xpcProduttori.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.xpcProduttori.Session = Me.GetSession
        '
        'lueMerceologica
        '
        Me.lueMerceologica.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "merceologica", True))
        Me.lueMerceologica.Location = New System.Drawing.Point(77, 36)
        Me.lueMerceologica.MenuManager = Me.GetBarManager
        Me.lueMerceologica.Name = "lueMerceologica"
        Me.lueMerceologica.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueMerceologica.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idMerceologica", "Codice", 40, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione", 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueMerceologica.Properties.DataSource = Me.xpcMerceologiche
        Me.lueMerceologica.Properties.DisplayMember = "descrizione"
        Me.lueMerceologica.Properties.NullText = "Seleziona Merceologica"
        Me.lueMerceologica.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueMerceologica.Properties.ValueMember = "gid"
        Me.lueMerceologica.Size = New System.Drawing.Size(739, 20)
        Me.lueMerceologica.StyleController = Me.DataLayoutControl1
        Me.lueMerceologica.TabIndex = 5
        '
        'xpcMerceologiche
        '
        Me.xpcMerceologiche.ObjectType = GetType(synoTro.dradeTor.merceologica)
        Me.xpcMerceologiche.Session = Me.GetSession
        '
        'txtSconto1
        '
        Me.txtSconto1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto1", True))
        Me.txtSconto1.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto1.Location = New System.Drawing.Point(62, 60)
        Me.txtSconto1.MenuManager = Me.GetBarManager
        Me.txtSconto1.Name = "txtSconto1"
        Me.txtSconto1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto1.Size = New System.Drawing.Size(98, 20)
        Me.txtSconto1.StyleController = Me.DataLayoutControl1
        Me.txtSconto1.TabIndex = 6
        '
        'txtSconto2
        '
        Me.txtSconto2.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto2", True))
        Me.txtSconto2.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto2.Location = New System.Drawing.Point(214, 60)
        Me.txtSconto2.MenuManager = Me.GetBarManager
        Me.txtSconto2.Name = "txtSconto2"
        Me.txtSconto2.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto2.Size = New System.Drawing.Size(115, 20)
        Me.txtSconto2.StyleController = Me.DataLayoutControl1
        Me.txtSconto2.TabIndex = 7
        '
        'txtSconto3
        '
        Me.txtSconto3.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto3", True))
        Me.txtSconto3.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto3.Location = New System.Drawing.Point(383, 60)
        Me.txtSconto3.MenuManager = Me.GetBarManager
        Me.txtSconto3.Name = "txtSconto3"
        Me.txtSconto3.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto3.Size = New System.Drawing.Size(108, 20)
        Me.txtSconto3.StyleController = Me.DataLayoutControl1
        Me.txtSconto3.TabIndex = 8
        '
        'txtSconto4
        '
        Me.txtSconto4.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto4", True))
        Me.txtSconto4.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto4.Location = New System.Drawing.Point(545, 60)
        Me.txtSconto4.MenuManager = Me.GetBarManager
        Me.txtSconto4.Name = "txtSconto4"
        Me.txtSconto4.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto4.Size = New System.Drawing.Size(108, 20)
        Me.txtSconto4.StyleController = Me.DataLayoutControl1
        Me.txtSconto4.TabIndex = 9
        '
        'txtSconto5
        '
        Me.txtSconto5.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto5", True))
        Me.txtSconto5.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto5.Location = New System.Drawing.Point(707, 60)
        Me.txtSconto5.MenuManager = Me.GetBarManager
        Me.txtSconto5.Name = "txtSconto5"
        Me.txtSconto5.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto5.Size = New System.Drawing.Size(109, 20)
        Me.txtSconto5.StyleController = Me.DataLayoutControl1
        Me.txtSconto5.TabIndex = 10
        '
        'txtSconto6
        '
        Me.txtSconto6.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto6", True))
        Me.txtSconto6.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto6.Location = New System.Drawing.Point(62, 84)
        Me.txtSconto6.MenuManager = Me.GetBarManager
        Me.txtSconto6.Name = "txtSconto6"
        Me.txtSconto6.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto6.Size = New System.Drawing.Size(98, 20)
        Me.txtSconto6.StyleController = Me.DataLayoutControl1
        Me.txtSconto6.TabIndex = 11
        '
        'txtSconto7
        '
        Me.txtSconto7.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto7", True))
        Me.txtSconto7.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto7.Location = New System.Drawing.Point(214, 84)
        Me.txtSconto7.MenuManager = Me.GetBarManager
        Me.txtSconto7.Name = "txtSconto7"
        Me.txtSconto7.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto7.Size = New System.Drawing.Size(115, 20)
        Me.txtSconto7.StyleController = Me.DataLayoutControl1
        Me.txtSconto7.TabIndex = 12
        '
        'txtSconto8
        '
        Me.txtSconto8.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto8", True))
        Me.txtSconto8.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto8.Location = New System.Drawing.Point(383, 84)
        Me.txtSconto8.MenuManager = Me.GetBarManager
        Me.txtSconto8.Name = "txtSconto8"
        Me.txtSconto8.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto8.Size = New System.Drawing.Size(108, 20)
        Me.txtSconto8.StyleController = Me.DataLayoutControl1
        Me.txtSconto8.TabIndex = 13
        '
        'txtSconto9
        '
        Me.txtSconto9.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto9", True))
        Me.txtSconto9.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto9.Location = New System.Drawing.Point(545, 84)
        Me.txtSconto9.MenuManager = Me.GetBarManager
        Me.txtSconto9.Name = "txtSconto9"
        Me.txtSconto9.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto9.Size = New System.Drawing.Size(108, 20)
        Me.txtSconto9.StyleController = Me.DataLayoutControl1
        Me.txtSconto9.TabIndex = 14
        '
        'txtSconto10
        '
        Me.txtSconto10.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sconto10", True))
        Me.txtSconto10.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto10.Location = New System.Drawing.Point(707, 84)
        Me.txtSconto10.MenuManager = Me.GetBarManager
        Me.txtSconto10.Name = "txtSconto10"
        Me.txtSconto10.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto10.Size = New System.Drawing.Size(109, 20)
        Me.txtSconto10.StyleController = Me.DataLayoutControl1
        Me.txtSconto10.TabIndex = 15
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(828, 249)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "Generali"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlGroup3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "Generali"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(808, 229)
        Me.LayoutControlGroup2.Text = "Generali"
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lueproduttore
        Me.LayoutControlItem1.CustomizationFormText = "Produttore:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "produttoreItem"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(808, 24)
        Me.LayoutControlItem1.Text = "Produttore:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.lueMerceologica
        Me.LayoutControlItem2.CustomizationFormText = "Merceologica:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem2.Name = "merceologicaItem"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(808, 24)
        Me.LayoutControlItem2.Text = "Merceologica:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(62, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Sconti"
        Me.LayoutControlGroup3.GroupBordersVisible = False
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForsconto1, Me.ItemForsconto2, Me.ItemForsconto3, Me.ItemForsconto4, Me.ItemForsconto5, Me.ItemForsconto6, Me.ItemForsconto7, Me.ItemForsconto8, Me.laySconto9, Me.laySconto10, Me.EmptySpaceItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlGroup3.Name = "Sconti"
        Me.LayoutControlGroup3.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(808, 181)
        Me.LayoutControlGroup3.Text = "Sconti"
        '
        'ItemForsconto1
        '
        Me.ItemForsconto1.Control = Me.txtSconto1
        Me.ItemForsconto1.CustomizationFormText = "Sconto 1:"
        Me.ItemForsconto1.Location = New System.Drawing.Point(0, 0)
        Me.ItemForsconto1.Name = "ItemForsconto1"
        Me.ItemForsconto1.Size = New System.Drawing.Size(152, 24)
        Me.ItemForsconto1.Text = "Sconto 1:"
        Me.ItemForsconto1.TextSize = New System.Drawing.Size(47, 13)
        '
        'ItemForsconto2
        '
        Me.ItemForsconto2.Control = Me.txtSconto2
        Me.ItemForsconto2.CustomizationFormText = "Sconto 2:"
        Me.ItemForsconto2.Location = New System.Drawing.Point(152, 0)
        Me.ItemForsconto2.Name = "ItemForsconto2"
        Me.ItemForsconto2.Size = New System.Drawing.Size(169, 24)
        Me.ItemForsconto2.Text = "Sconto 2:"
        Me.ItemForsconto2.TextSize = New System.Drawing.Size(47, 13)
        '
        'ItemForsconto3
        '
        Me.ItemForsconto3.Control = Me.txtSconto3
        Me.ItemForsconto3.CustomizationFormText = "Sconto 3:"
        Me.ItemForsconto3.Location = New System.Drawing.Point(321, 0)
        Me.ItemForsconto3.Name = "ItemForsconto3"
        Me.ItemForsconto3.Size = New System.Drawing.Size(162, 24)
        Me.ItemForsconto3.Text = "Sconto 3:"
        Me.ItemForsconto3.TextSize = New System.Drawing.Size(47, 13)
        '
        'ItemForsconto4
        '
        Me.ItemForsconto4.Control = Me.txtSconto4
        Me.ItemForsconto4.CustomizationFormText = "Sconto 4:"
        Me.ItemForsconto4.Location = New System.Drawing.Point(483, 0)
        Me.ItemForsconto4.Name = "ItemForsconto4"
        Me.ItemForsconto4.Size = New System.Drawing.Size(162, 24)
        Me.ItemForsconto4.Text = "Sconto 4:"
        Me.ItemForsconto4.TextSize = New System.Drawing.Size(47, 13)
        '
        'ItemForsconto5
        '
        Me.ItemForsconto5.Control = Me.txtSconto5
        Me.ItemForsconto5.CustomizationFormText = "Sconto 5:"
        Me.ItemForsconto5.Location = New System.Drawing.Point(645, 0)
        Me.ItemForsconto5.Name = "ItemForsconto5"
        Me.ItemForsconto5.Size = New System.Drawing.Size(163, 24)
        Me.ItemForsconto5.Text = "Sconto 5:"
        Me.ItemForsconto5.TextSize = New System.Drawing.Size(47, 13)
        '
        'ItemForsconto6
        '
        Me.ItemForsconto6.Control = Me.txtSconto6
        Me.ItemForsconto6.CustomizationFormText = "Sconto 6:"
        Me.ItemForsconto6.Location = New System.Drawing.Point(0, 24)
        Me.ItemForsconto6.Name = "ItemForsconto6"
        Me.ItemForsconto6.Size = New System.Drawing.Size(152, 24)
        Me.ItemForsconto6.Text = "Sconto 6:"
        Me.ItemForsconto6.TextSize = New System.Drawing.Size(47, 13)
        '
        'ItemForsconto7
        '
        Me.ItemForsconto7.Control = Me.txtSconto7
        Me.ItemForsconto7.CustomizationFormText = "Sconto 7:"
        Me.ItemForsconto7.Location = New System.Drawing.Point(152, 24)
        Me.ItemForsconto7.Name = "ItemForsconto7"
        Me.ItemForsconto7.Size = New System.Drawing.Size(169, 24)
        Me.ItemForsconto7.Text = "Sconto 7:"
        Me.ItemForsconto7.TextSize = New System.Drawing.Size(47, 13)
        '
        'ItemForsconto8
        '
        Me.ItemForsconto8.Control = Me.txtSconto8
        Me.ItemForsconto8.CustomizationFormText = "Sconto 8:"
        Me.ItemForsconto8.Location = New System.Drawing.Point(321, 24)
        Me.ItemForsconto8.Name = "ItemForsconto8"
        Me.ItemForsconto8.Size = New System.Drawing.Size(162, 24)
        Me.ItemForsconto8.Text = "Sconto 8:"
        Me.ItemForsconto8.TextSize = New System.Drawing.Size(47, 13)
        '
        'laySconto9
        '
        Me.laySconto9.Control = Me.txtSconto9
        Me.laySconto9.CustomizationFormText = "Sconto 9:"
        Me.laySconto9.Location = New System.Drawing.Point(483, 24)
        Me.laySconto9.Name = "laySconto9"
        Me.laySconto9.Size = New System.Drawing.Size(162, 24)
        Me.laySconto9.Text = "Sconto 9:"
        Me.laySconto9.TextSize = New System.Drawing.Size(47, 13)
        '
        'laySconto10
        '
        Me.laySconto10.Control = Me.txtSconto10
        Me.laySconto10.CustomizationFormText = "Sconto 10:"
        Me.laySconto10.Location = New System.Drawing.Point(645, 24)
        Me.laySconto10.Name = "laySconto10"
        Me.laySconto10.Size = New System.Drawing.Size(163, 24)
        Me.laySconto10.Text = "Sconto 10:"
        Me.laySconto10.TextSize = New System.Drawing.Size(47, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 48)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(808, 133)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'DiscountEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(828, 329)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "produttoreform"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.lueproduttore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueMerceologica.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto7.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto8.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto9.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto10.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsconto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsconto2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsconto3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsconto4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsconto5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsconto6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsconto7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForsconto8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySconto9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySconto10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents lueproduttore As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueMerceologica As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtSconto1 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto2 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto3 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto4 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto5 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto6 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto7 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto8 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto9 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtSconto10 As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsconto1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsconto2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsconto3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsconto4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsconto5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsconto6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsconto7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForsconto8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents laySconto9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents laySconto10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcProduttori As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcMerceologiche As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
