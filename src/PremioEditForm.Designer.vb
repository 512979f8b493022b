<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PremioEditForm
    Inherits SalonEditForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcArticoli = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcCodiciIVA = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcRepartiCassa = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.txtDesCassa = New DevExpress.XtraEditors.TextEdit()
        Me.cboTipo = New DevExpress.XtraEditors.ImageComboBoxEdit()
        Me.txtPunti = New DevExpress.XtraEditors.SpinEdit()
        Me.txtContributo = New DevExpress.XtraEditors.SpinEdit()
        Me.lueArticolo = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueCodiceIVA = New DevExpress.XtraEditors.LookUpEdit()
        Me.lueRepartoCassa = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordesCassa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFortipo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForpunti = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcontributo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForarticolo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcodiceIVA = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForrepCassa = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.fidelityPremio)
        Me.XpCollection1.Session = Me.GetSession()
        Me.xpcArticoli.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.xpcArticoli.Session = Me.GetSession()
        Me.xpcCodiciIVA.ObjectType = GetType(synoTro.dradeTor.codiceIVA)
        Me.xpcCodiciIVA.Session = Me.GetSession()
        Me.xpcRepartiCassa.ObjectType = GetType(synoTro.dradeTor.repartoCassa)
        Me.xpcRepartiCassa.Session = Me.GetSession()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.txtDescrizione)
        Me.DataLayoutControl1.Controls.Add(Me.txtDesCassa)
        Me.DataLayoutControl1.Controls.Add(Me.cboTipo)
        Me.DataLayoutControl1.Controls.Add(Me.txtPunti)
        Me.DataLayoutControl1.Controls.Add(Me.txtContributo)
        Me.DataLayoutControl1.Controls.Add(Me.lueArticolo)
        Me.DataLayoutControl1.Controls.Add(Me.lueCodiceIVA)
        Me.DataLayoutControl1.Controls.Add(Me.lueRepartoCassa)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(620, 216)
        Me.DataLayoutControl1.TabIndex = 5
        '
        Me.txtDescrizione.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", True))
        Me.txtDescrizione.Location = New System.Drawing.Point(127, 12)
        Me.txtDescrizione.MenuManager = Me.GetBarManager()
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(481, 20)
        Me.txtDescrizione.TabIndex = 0
        Me.txtDesCassa.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "desCassa", True))
        Me.txtDesCassa.Location = New System.Drawing.Point(127, 36)
        Me.txtDesCassa.MenuManager = Me.GetBarManager()
        Me.txtDesCassa.Name = "txtDesCassa"
        Me.txtDesCassa.Size = New System.Drawing.Size(481, 20)
        Me.txtDesCassa.TabIndex = 1
        Me.cboTipo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "tipo", True))
        Me.cboTipo.Location = New System.Drawing.Point(127, 60)
        Me.cboTipo.MenuManager = Me.GetBarManager()
        Me.cboTipo.Name = "cboTipo"
        Me.cboTipo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboTipo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Articoli", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Pacchetti", 1, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Servizi", 2, -1)})
        Me.cboTipo.Size = New System.Drawing.Size(180, 20)
        Me.cboTipo.TabIndex = 2
        Me.txtPunti.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "punti", True))
        Me.txtPunti.Location = New System.Drawing.Point(127, 84)
        Me.txtPunti.MenuManager = Me.GetBarManager()
        Me.txtPunti.Name = "txtPunti"
        Me.txtPunti.Properties.IsFloatValue = False
        Me.txtPunti.Size = New System.Drawing.Size(180, 20)
        Me.txtPunti.TabIndex = 3
        Me.txtContributo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "contributo", True))
        Me.txtContributo.Location = New System.Drawing.Point(127, 108)
        Me.txtContributo.MenuManager = Me.GetBarManager()
        Me.txtContributo.Name = "txtContributo"
        Me.txtContributo.Properties.DisplayFormat.FormatString = "c2"
        Me.txtContributo.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtContributo.Size = New System.Drawing.Size(180, 20)
        Me.txtContributo.TabIndex = 4
        Me.lueArticolo.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "articolo", True))
        Me.lueArticolo.Location = New System.Drawing.Point(127, 132)
        Me.lueArticolo.MenuManager = Me.GetBarManager()
        Me.lueArticolo.Name = "lueArticolo"
        Me.lueArticolo.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueArticolo.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idArticolo", "Codice"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione")})
        Me.lueArticolo.Properties.DataSource = Me.xpcArticoli
        Me.lueArticolo.Properties.DisplayMember = "descrizione"
        Me.lueArticolo.Properties.NullText = ""
        Me.lueArticolo.Properties.ValueMember = "gid"
        Me.lueArticolo.Size = New System.Drawing.Size(481, 20)
        Me.lueArticolo.TabIndex = 5
        Me.lueCodiceIVA.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "codiceIVA", True))
        Me.lueCodiceIVA.Location = New System.Drawing.Point(127, 156)
        Me.lueCodiceIVA.MenuManager = Me.GetBarManager()
        Me.lueCodiceIVA.Name = "lueCodiceIVA"
        Me.lueCodiceIVA.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueCodiceIVA.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("percentuale", "%")})
        Me.lueCodiceIVA.Properties.DataSource = Me.xpcCodiciIVA
        Me.lueCodiceIVA.Properties.DisplayMember = "descrizione"
        Me.lueCodiceIVA.Properties.NullText = ""
        Me.lueCodiceIVA.Properties.ValueMember = "gid"
        Me.lueCodiceIVA.Size = New System.Drawing.Size(481, 20)
        Me.lueCodiceIVA.TabIndex = 6
        Me.lueRepartoCassa.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "repCassa", True))
        Me.lueRepartoCassa.Location = New System.Drawing.Point(127, 180)
        Me.lueRepartoCassa.MenuManager = Me.GetBarManager()
        Me.lueRepartoCassa.Name = "lueRepartoCassa"
        Me.lueRepartoCassa.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueRepartoCassa.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idRepartoCassa", "Reparto"), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "Descrizione")})
        Me.lueRepartoCassa.Properties.DataSource = Me.xpcRepartiCassa
        Me.lueRepartoCassa.Properties.DisplayMember = "descrizione"
        Me.lueRepartoCassa.Properties.NullText = ""
        Me.lueRepartoCassa.Properties.ValueMember = "gid"
        Me.lueRepartoCassa.Size = New System.Drawing.Size(481, 20)
        Me.lueRepartoCassa.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.ItemFordesCassa, Me.ItemFortipo, Me.ItemForpunti, Me.ItemForcontributo, Me.ItemForarticolo, Me.ItemForcodiceIVA, Me.ItemForrepCassa})
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        Me.ItemFordescrizione.Control = Me.txtDescrizione
        Me.ItemFordescrizione.Text = "Nome del premio"
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(110, 13)
        Me.ItemFordesCassa.Control = Me.txtDesCassa
        Me.ItemFordesCassa.Text = "Descrizione cassa"
        Me.ItemFordesCassa.TextSize = New System.Drawing.Size(110, 13)
        Me.ItemFortipo.Control = Me.cboTipo
        Me.ItemFortipo.Text = "Tipo"
        Me.ItemFortipo.TextSize = New System.Drawing.Size(110, 13)
        Me.ItemForpunti.Control = Me.txtPunti
        Me.ItemForpunti.Text = "Punti"
        Me.ItemForpunti.TextSize = New System.Drawing.Size(110, 13)
        Me.ItemForcontributo.Control = Me.txtContributo
        Me.ItemForcontributo.Text = "Contributo"
        Me.ItemForcontributo.TextSize = New System.Drawing.Size(110, 13)
        Me.ItemForarticolo.Control = Me.lueArticolo
        Me.ItemForarticolo.Text = "Articolo"
        Me.ItemForarticolo.TextSize = New System.Drawing.Size(110, 13)
        Me.ItemForcodiceIVA.Control = Me.lueCodiceIVA
        Me.ItemForcodiceIVA.Text = "Codice IVA"
        Me.ItemForcodiceIVA.TextSize = New System.Drawing.Size(110, 13)
        Me.ItemForrepCassa.Control = Me.lueRepartoCassa
        Me.ItemForrepCassa.Text = "Reparto cassa"
        Me.ItemForrepCassa.TextSize = New System.Drawing.Size(110, 13)
        '
        'PremioEditForm
        '
        Me.ClientSize = New System.Drawing.Size(620, 296)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "PremioEditForm"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcArticoli As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcCodiciIVA As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcRepartiCassa As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtDesCassa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboTipo As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents txtPunti As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtContributo As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents lueArticolo As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueCodiceIVA As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lueRepartoCassa As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFordesCassa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFortipo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForpunti As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcontributo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForarticolo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcodiceIVA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForrepCassa As DevExpress.XtraLayout.LayoutControlItem
End Class
