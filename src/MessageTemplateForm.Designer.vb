<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageTemplateForm
    Inherits SalonEditForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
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
        Me.components = New System.ComponentModel.Container
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.tipoComboBoxEdit = New DevExpress.XtraEditors.ImageComboBoxEdit
        Me.ItemFortipo = New DevExpress.XtraLayout.LayoutControlItem
        Me.ItemFortesto = New DevExpress.XtraLayout.LayoutControlItem
        Me.testoTextEdit = New DevExpress.XtraEditors.MemoEdit
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tipoComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFortipo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFortesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.testoTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.tipoComboBoxEdit)
        Me.DataLayoutControl1.Controls.Add(Me.testoTextEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1124, 228, 250, 350)
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(727, 249)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(727, 249)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.msgTemplate)
        Me.XpCollection1.Session = Me.GetSession()
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", True))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(68, 12)
        Me.descrizioneTextEdit.MenuManager = Me.GetBarManager()
        Me.descrizioneTextEdit.Name = "descrizioneTextEdit"
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(647, 20)
        Me.descrizioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.descrizioneTextEdit.TabIndex = 4
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.CustomizationFormText = "descrizione"
        Me.ItemFordescrizione.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordescrizione.Name = "ItemFordescrizione"
        Me.ItemFordescrizione.Size = New System.Drawing.Size(707, 24)
        Me.ItemFordescrizione.Text = "descrizione"
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(53, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.ItemFortesto, Me.ItemFortipo})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(707, 229)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'tipoComboBoxEdit
        '
        Me.tipoComboBoxEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "tipo", True))
        Me.tipoComboBoxEdit.Location = New System.Drawing.Point(68, 36)
        Me.tipoComboBoxEdit.MenuManager = Me.GetBarManager()
        Me.tipoComboBoxEdit.Name = "tipoComboBoxEdit"
        Me.tipoComboBoxEdit.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.tipoComboBoxEdit.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.ImageComboBoxItem() {New DevExpress.XtraEditors.Controls.ImageComboBoxItem("Email", 0, -1), New DevExpress.XtraEditors.Controls.ImageComboBoxItem("SMS", 1, -1)})
        Me.tipoComboBoxEdit.Size = New System.Drawing.Size(647, 20)
        Me.tipoComboBoxEdit.StyleController = Me.DataLayoutControl1
        Me.tipoComboBoxEdit.TabIndex = 5
        '
        'ItemFortipo
        '
        Me.ItemFortipo.Control = Me.tipoComboBoxEdit
        Me.ItemFortipo.CustomizationFormText = "tipo"
        Me.ItemFortipo.Location = New System.Drawing.Point(0, 24)
        Me.ItemFortipo.Name = "ItemFortipo"
        Me.ItemFortipo.Size = New System.Drawing.Size(707, 24)
        Me.ItemFortipo.Text = "tipo"
        Me.ItemFortipo.TextSize = New System.Drawing.Size(53, 13)
        '
        'ItemFortesto
        '
        Me.ItemFortesto.AppearanceItemCaption.Options.UseTextOptions = True
        Me.ItemFortesto.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.ItemFortesto.Control = Me.testoTextEdit
        Me.ItemFortesto.CustomizationFormText = "testo"
        Me.ItemFortesto.Location = New System.Drawing.Point(0, 48)
        Me.ItemFortesto.Name = "ItemFortesto"
        Me.ItemFortesto.Size = New System.Drawing.Size(707, 181)
        Me.ItemFortesto.Text = "testo"
        Me.ItemFortesto.TextSize = New System.Drawing.Size(53, 13)
        '
        'testoTextEdit
        '
        Me.testoTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "testo", True))
        Me.testoTextEdit.Location = New System.Drawing.Point(68, 60)
        Me.testoTextEdit.MenuManager = Me.GetBarManager()
        Me.testoTextEdit.Name = "testoTextEdit"
        Me.testoTextEdit.Size = New System.Drawing.Size(647, 177)
        Me.testoTextEdit.StyleController = Me.DataLayoutControl1
        Me.testoTextEdit.TabIndex = 6
        '
        'MessageTemplateForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "frmTemplates"
        Me.Text = "frmTemplates"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tipoComboBoxEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFortipo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFortesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.testoTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tipoComboBoxEdit As DevExpress.XtraEditors.ImageComboBoxEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFortipo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFortesto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents testoTextEdit As DevExpress.XtraEditors.MemoEdit

End Class
