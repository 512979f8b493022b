<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class SupplierEditForm
    Inherits SalonEditForm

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
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.TextEdit1 = New DevExpress.XtraEditors.TextEdit()
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.idFornitoreTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.viaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.CAPTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cityTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.provinciaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.emailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.telefonoTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.faxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForvia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForCAP = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForidFornitore = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.ItemForcity = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprovincia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForemail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFortelefono = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForfax = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.idFornitoreTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viaTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CAPTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cityTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provinciaTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.telefonoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForvia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForCAP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForidFornitore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprovincia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForemail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFortelefono, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForfax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.fornitore)
        Me.XpCollection1.Session = Me.GetSession()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.TextEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.idFornitoreTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.viaTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.CAPTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cityTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.provinciaTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.emailTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.telefonoTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.faxTextEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(778, 324)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'TextEdit1
        '
        Me.TextEdit1.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "telefono", True))
        Me.TextEdit1.Location = New System.Drawing.Point(82, 211)
        Me.TextEdit1.MenuManager = Me.GetBarManager()
        Me.TextEdit1.Name = "TextEdit1"
        Me.TextEdit1.Size = New System.Drawing.Size(672, 20)
        Me.TextEdit1.StyleController = Me.DataLayoutControl1
        Me.TextEdit1.TabIndex = 13
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", True))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(70, 60)
        Me.descrizioneTextEdit.MenuManager = Me.GetBarManager()
        Me.descrizioneTextEdit.Name = "descrizioneTextEdit"
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(696, 20)
        Me.descrizioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.descrizioneTextEdit.TabIndex = 4
        '
        'idFornitoreTextEdit
        '
        Me.idFornitoreTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "idFornitore", True))
        Me.idFornitoreTextEdit.Location = New System.Drawing.Point(70, 12)
        Me.idFornitoreTextEdit.MenuManager = Me.GetBarManager()
        Me.idFornitoreTextEdit.Name = "idFornitoreTextEdit"
        Me.idFornitoreTextEdit.Size = New System.Drawing.Size(696, 20)
        Me.idFornitoreTextEdit.StyleController = Me.DataLayoutControl1
        Me.idFornitoreTextEdit.TabIndex = 5
        '
        'viaTextEdit
        '
        Me.viaTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "Via", True))
        Me.viaTextEdit.Location = New System.Drawing.Point(70, 84)
        Me.viaTextEdit.MenuManager = Me.GetBarManager()
        Me.viaTextEdit.Name = "viaTextEdit"
        Me.viaTextEdit.Size = New System.Drawing.Size(696, 20)
        Me.viaTextEdit.StyleController = Me.DataLayoutControl1
        Me.viaTextEdit.TabIndex = 6
        '
        'CAPTextEdit
        '
        Me.CAPTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "CAP", True))
        Me.CAPTextEdit.Location = New System.Drawing.Point(70, 108)
        Me.CAPTextEdit.MenuManager = Me.GetBarManager()
        Me.CAPTextEdit.Name = "CAPTextEdit"
        Me.CAPTextEdit.Size = New System.Drawing.Size(104, 20)
        Me.CAPTextEdit.StyleController = Me.DataLayoutControl1
        Me.CAPTextEdit.TabIndex = 7
        '
        'cityTextEdit
        '
        Me.cityTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "city", True))
        Me.cityTextEdit.Location = New System.Drawing.Point(236, 108)
        Me.cityTextEdit.MenuManager = Me.GetBarManager()
        Me.cityTextEdit.Name = "cityTextEdit"
        Me.cityTextEdit.Size = New System.Drawing.Size(365, 20)
        Me.cityTextEdit.StyleController = Me.DataLayoutControl1
        Me.cityTextEdit.TabIndex = 8
        '
        'provinciaTextEdit
        '
        Me.provinciaTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "Provincia", True))
        Me.provinciaTextEdit.Location = New System.Drawing.Point(663, 108)
        Me.provinciaTextEdit.MenuManager = Me.GetBarManager()
        Me.provinciaTextEdit.Name = "provinciaTextEdit"
        Me.provinciaTextEdit.Size = New System.Drawing.Size(103, 20)
        Me.provinciaTextEdit.StyleController = Me.DataLayoutControl1
        Me.provinciaTextEdit.TabIndex = 9
        '
        'emailTextEdit
        '
        Me.emailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "Email", True))
        Me.emailTextEdit.Location = New System.Drawing.Point(82, 163)
        Me.emailTextEdit.MenuManager = Me.GetBarManager()
        Me.emailTextEdit.Name = "emailTextEdit"
        Me.emailTextEdit.Size = New System.Drawing.Size(672, 20)
        Me.emailTextEdit.StyleController = Me.DataLayoutControl1
        Me.emailTextEdit.TabIndex = 10
        '
        'telefonoTextEdit
        '
        Me.telefonoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "Telefono", True))
        Me.telefonoTextEdit.Location = New System.Drawing.Point(82, 187)
        Me.telefonoTextEdit.MenuManager = Me.GetBarManager()
        Me.telefonoTextEdit.Name = "telefonoTextEdit"
        Me.telefonoTextEdit.Size = New System.Drawing.Size(305, 20)
        Me.telefonoTextEdit.StyleController = Me.DataLayoutControl1
        Me.telefonoTextEdit.TabIndex = 11
        '
        'faxTextEdit
        '
        Me.faxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "telefax", True))
        Me.faxTextEdit.Location = New System.Drawing.Point(449, 187)
        Me.faxTextEdit.MenuManager = Me.GetBarManager()
        Me.faxTextEdit.Name = "faxTextEdit"
        Me.faxTextEdit.Size = New System.Drawing.Size(305, 20)
        Me.faxTextEdit.StyleController = Me.DataLayoutControl1
        Me.faxTextEdit.TabIndex = 12
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(778, 324)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.ItemForvia, Me.ItemForCAP, Me.ItemForidFornitore, Me.EmptySpaceItem1, Me.ItemForcity, Me.ItemForprovincia, Me.LayoutControlGroup3, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(758, 304)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.CustomizationFormText = "descrizione"
        Me.ItemFordescrizione.Location = New System.Drawing.Point(0, 48)
        Me.ItemFordescrizione.Name = "ItemFordescrizione"
        Me.ItemFordescrizione.Size = New System.Drawing.Size(758, 24)
        Me.ItemFordescrizione.Text = "descrizione"
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(55, 13)
        '
        'ItemForvia
        '
        Me.ItemForvia.Control = Me.viaTextEdit
        Me.ItemForvia.CustomizationFormText = "Via"
        Me.ItemForvia.Location = New System.Drawing.Point(0, 72)
        Me.ItemForvia.Name = "ItemForvia"
        Me.ItemForvia.Size = New System.Drawing.Size(758, 24)
        Me.ItemForvia.Text = "Via"
        Me.ItemForvia.TextSize = New System.Drawing.Size(55, 13)
        '
        'ItemForCAP
        '
        Me.ItemForCAP.Control = Me.CAPTextEdit
        Me.ItemForCAP.CustomizationFormText = "CAP"
        Me.ItemForCAP.Location = New System.Drawing.Point(0, 96)
        Me.ItemForCAP.Name = "ItemForCAP"
        Me.ItemForCAP.Size = New System.Drawing.Size(166, 24)
        Me.ItemForCAP.Text = "CAP"
        Me.ItemForCAP.TextSize = New System.Drawing.Size(55, 13)
        '
        'ItemForidFornitore
        '
        Me.ItemForidFornitore.Control = Me.idFornitoreTextEdit
        Me.ItemForidFornitore.CustomizationFormText = "ID"
        Me.ItemForidFornitore.Location = New System.Drawing.Point(0, 0)
        Me.ItemForidFornitore.Name = "ItemForidFornitore"
        Me.ItemForidFornitore.Size = New System.Drawing.Size(758, 24)
        Me.ItemForidFornitore.Text = "ID"
        Me.ItemForidFornitore.TextSize = New System.Drawing.Size(55, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 24)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(758, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'ItemForcity
        '
        Me.ItemForcity.Control = Me.cityTextEdit
        Me.ItemForcity.CustomizationFormText = "city"
        Me.ItemForcity.Location = New System.Drawing.Point(166, 96)
        Me.ItemForcity.Name = "ItemForcity"
        Me.ItemForcity.Size = New System.Drawing.Size(427, 24)
        Me.ItemForcity.Text = "city"
        Me.ItemForcity.TextSize = New System.Drawing.Size(55, 13)
        '
        'ItemForprovincia
        '
        Me.ItemForprovincia.Control = Me.provinciaTextEdit
        Me.ItemForprovincia.CustomizationFormText = "Provincia"
        Me.ItemForprovincia.Location = New System.Drawing.Point(593, 96)
        Me.ItemForprovincia.Name = "ItemForprovincia"
        Me.ItemForprovincia.Size = New System.Drawing.Size(165, 24)
        Me.ItemForprovincia.Text = "Provincia"
        Me.ItemForprovincia.TextSize = New System.Drawing.Size(55, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForemail, Me.ItemFortelefono, Me.ItemForfax, Me.LayoutControlItem1})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(758, 115)
        Me.LayoutControlGroup3.Text = "Contatti"
        '
        'ItemForemail
        '
        Me.ItemForemail.Control = Me.emailTextEdit
        Me.ItemForemail.CustomizationFormText = "Email"
        Me.ItemForemail.Location = New System.Drawing.Point(0, 0)
        Me.ItemForemail.Name = "ItemForemail"
        Me.ItemForemail.Size = New System.Drawing.Size(734, 24)
        Me.ItemForemail.Text = "Email"
        Me.ItemForemail.TextSize = New System.Drawing.Size(55, 13)
        '
        'ItemFortelefono
        '
        Me.ItemFortelefono.Control = Me.telefonoTextEdit
        Me.ItemFortelefono.CustomizationFormText = "Telefono"
        Me.ItemFortelefono.Location = New System.Drawing.Point(0, 24)
        Me.ItemFortelefono.Name = "ItemFortelefono"
        Me.ItemFortelefono.Size = New System.Drawing.Size(367, 24)
        Me.ItemFortelefono.Text = "Telefono"
        Me.ItemFortelefono.TextSize = New System.Drawing.Size(55, 13)
        '
        'ItemForfax
        '
        Me.ItemForfax.Control = Me.faxTextEdit
        Me.ItemForfax.CustomizationFormText = "telefax"
        Me.ItemForfax.Location = New System.Drawing.Point(367, 24)
        Me.ItemForfax.Name = "ItemForfax"
        Me.ItemForfax.Size = New System.Drawing.Size(367, 24)
        Me.ItemForfax.Text = "telefax"
        Me.ItemForfax.TextSize = New System.Drawing.Size(55, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.TextEdit1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(734, 24)
        Me.LayoutControlItem1.Text = "telefono"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(55, 13)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 235)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(758, 69)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'SupplierEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(778, 404)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "cbfornitore"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.TextEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.idFornitoreTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CAPTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cityTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provinciaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.telefonoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForvia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForCAP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForidFornitore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprovincia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForemail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFortelefono, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForfax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents idFornitoreTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents viaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents CAPTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents provinciaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents emailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents telefonoTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents faxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForvia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForCAP As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForfax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForidFornitore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents ItemForcity As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForprovincia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForemail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFortelefono As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TextEdit1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem

End Class
