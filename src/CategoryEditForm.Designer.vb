<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryEditForm
    Inherits SalonEditForm

    'Form esegue l'override del metodo dispose per pulire l'elenco dei componenti.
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
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.txtIdCategoriaVS = New DevExpress.XtraEditors.TextEdit()
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.colorPicker = New DevExpress.XtraEditors.ColorPickEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForCColor = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.XpCollection1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataLayoutControl1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.DataLayoutControl1.SuspendLayout
        CType(Me.txtIdCategoriaVS.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.descrizioneTextEdit.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.colorPicker.Properties,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlGroup2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ItemFordescrizione,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.ItemForCColor,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.EmptySpaceItem1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = false
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.SalesCategory)
        Me.XpCollection1.Session = Me.GetSession()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.txtIdCategoriaVS)
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.colorPicker)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1055, 244, 250, 350)
        Me.DataLayoutControl1.OptionsView.HighlightFocusedItem = true
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(727, 249)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'txtIdCategoriaVS
        '
        Me.txtIdCategoriaVS.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "idCategoria", true))
        Me.txtIdCategoriaVS.Location = New System.Drawing.Point(96, 12)
        Me.txtIdCategoriaVS.MenuManager = Me.GetBarManager()
        Me.txtIdCategoriaVS.Name = "txtIdCategoriaVS"
        Me.txtIdCategoriaVS.Size = New System.Drawing.Size(186, 20)
        Me.txtIdCategoriaVS.StyleController = Me.DataLayoutControl1
        Me.txtIdCategoriaVS.TabIndex = 6
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", true))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(96, 36)
        Me.descrizioneTextEdit.MenuManager = Me.GetBarManager()
        Me.descrizioneTextEdit.Name = "descrizioneTextEdit"
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(619, 20)
        Me.descrizioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.descrizioneTextEdit.TabIndex = 4
        '
        'colorPicker
        '
        Me.colorPicker.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "CColor", true))
        Me.colorPicker.EditValue = System.Drawing.Color.Empty
        Me.colorPicker.Location = New System.Drawing.Point(96, 60)
        Me.colorPicker.MenuManager = Me.GetBarManager()
        Me.colorPicker.Name = "colorPicker"
        Me.colorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colorPicker.Size = New System.Drawing.Size(619, 20)
        Me.colorPicker.StyleController = Me.DataLayoutControl1
        Me.colorPicker.TabIndex = 5
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = false
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(727, 249)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = false
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = false
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.GroupBordersVisible = false
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.ItemForCColor, Me.LayoutControlItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(707, 72)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.CustomizationFormText = "Codice"
        Me.ItemFordescrizione.Location = New System.Drawing.Point(0, 24)
        Me.ItemFordescrizione.Name = "ItemFordescrizione"
        Me.ItemFordescrizione.Size = New System.Drawing.Size(707, 24)
        Me.ItemFordescrizione.Text = "Descrizione"
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(81, 13)
        '
        'ItemForCColor
        '
        Me.ItemForCColor.Control = Me.colorPicker
        Me.ItemForCColor.CustomizationFormText = "Colore"
        Me.ItemForCColor.Location = New System.Drawing.Point(0, 48)
        Me.ItemForCColor.Name = "ItemForCColor"
        Me.ItemForCColor.Size = New System.Drawing.Size(707, 24)
        Me.ItemForCColor.Text = "Colore"
        Me.ItemForCColor.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtIdCategoriaVS
        Me.LayoutControlItem1.CustomizationFormText = "Categoria"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(274, 24)
        Me.LayoutControlItem1.Text = "Codice"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(81, 13)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = false
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(274, 0)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(433, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = false
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 72)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(707, 157)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'CategoryEditForm
        '
        Me.Appearance.Options.UseFont = true
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7!, 17!)
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "CategoryEditForm"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession(),System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.XpCollection1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DataLayoutControl1,System.ComponentModel.ISupportInitialize).EndInit
        Me.DataLayoutControl1.ResumeLayout(false)
        CType(Me.txtIdCategoriaVS.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.descrizioneTextEdit.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.colorPicker.Properties,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlGroup2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ItemFordescrizione,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.ItemForCColor,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.LayoutControlItem1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.EmptySpaceItem1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)

End Sub
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForCColor As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents colorPicker As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents txtIdCategoriaVS As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem

End Class
