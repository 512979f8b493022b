<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProduttoreEditForm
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
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.txtIdProduttore = New DevExpress.XtraEditors.TextEdit()
        Me.codiceAlfaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcodiceAlfa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForidProduttore = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem3 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.txtIdProduttore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.codiceAlfaTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcodiceAlfa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForidProduttore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.XpCollection1.Session = Me.GetSession()
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "Descrizione", True))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(78, 36)
        Me.descrizioneTextEdit.MenuManager = Me.GetBarManager()
        Me.descrizioneTextEdit.Name = "descrizioneTextEdit"
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(637, 20)
        Me.descrizioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.descrizioneTextEdit.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Obbligatorio"
        Me.DxValidationProvider1.SetValidationRule(Me.descrizioneTextEdit, ConditionValidationRule1)
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.txtIdProduttore)
        Me.DataLayoutControl1.Controls.Add(Me.codiceAlfaTextEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(727, 249)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'txtIdProduttore
        '
        Me.txtIdProduttore.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "idProduttore", True))
        Me.txtIdProduttore.Location = New System.Drawing.Point(78, 12)
        Me.txtIdProduttore.MenuManager = Me.GetBarManager()
        Me.txtIdProduttore.Name = "txtIdProduttore"
        Me.txtIdProduttore.Size = New System.Drawing.Size(121, 20)
        Me.txtIdProduttore.StyleController = Me.DataLayoutControl1
        Me.txtIdProduttore.TabIndex = 5
        '
        'codiceAlfaTextEdit
        '
        Me.codiceAlfaTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "codiceAlfa", True))
        Me.codiceAlfaTextEdit.Location = New System.Drawing.Point(78, 60)
        Me.codiceAlfaTextEdit.MenuManager = Me.GetBarManager()
        Me.codiceAlfaTextEdit.Name = "codiceAlfaTextEdit"
        Me.codiceAlfaTextEdit.Size = New System.Drawing.Size(121, 20)
        Me.codiceAlfaTextEdit.StyleController = Me.DataLayoutControl1
        Me.codiceAlfaTextEdit.TabIndex = 1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(727, 249)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.ItemForcodiceAlfa, Me.ItemForidProduttore, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.EmptySpaceItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(707, 229)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.CustomizationFormText = "Descrizione"
        Me.ItemFordescrizione.Location = New System.Drawing.Point(0, 24)
        Me.ItemFordescrizione.Name = "ItemFordescrizione"
        Me.ItemFordescrizione.Size = New System.Drawing.Size(707, 24)
        Me.ItemFordescrizione.Text = "Descrizione"
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(63, 13)
        '
        'ItemForcodiceAlfa
        '
        Me.ItemForcodiceAlfa.Control = Me.codiceAlfaTextEdit
        Me.ItemForcodiceAlfa.CustomizationFormText = "Codice"
        Me.ItemForcodiceAlfa.Location = New System.Drawing.Point(0, 48)
        Me.ItemForcodiceAlfa.Name = "ItemForcodiceAlfa"
        Me.ItemForcodiceAlfa.Size = New System.Drawing.Size(191, 24)
        Me.ItemForcodiceAlfa.Text = "Codice"
        Me.ItemForcodiceAlfa.TextSize = New System.Drawing.Size(63, 13)
        '
        'ItemForidProduttore
        '
        Me.ItemForidProduttore.Control = Me.txtIdProduttore
        Me.ItemForidProduttore.CustomizationFormText = "ID"
        Me.ItemForidProduttore.Location = New System.Drawing.Point(0, 0)
        Me.ItemForidProduttore.Name = "ItemForidProduttore"
        Me.ItemForidProduttore.Size = New System.Drawing.Size(191, 24)
        Me.ItemForidProduttore.Text = "ID"
        Me.ItemForidProduttore.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(191, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(516, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(191, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(516, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem3
        '
        Me.EmptySpaceItem3.AllowHotTrack = False
        Me.EmptySpaceItem3.CustomizationFormText = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem3.Name = "EmptySpaceItem3"
        Me.EmptySpaceItem3.Size = New System.Drawing.Size(707, 157)
        Me.EmptySpaceItem3.Text = "EmptySpaceItem3"
        Me.EmptySpaceItem3.TextSize = New System.Drawing.Size(0, 0)
        '
        'ProduttoreEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "ProduttoreEditForm"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.txtIdProduttore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.codiceAlfaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcodiceAlfa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForidProduttore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtIdProduttore As DevExpress.XtraEditors.TextEdit
    Friend WithEvents codiceAlfaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcodiceAlfa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForidProduttore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem3 As DevExpress.XtraLayout.EmptySpaceItem

End Class
