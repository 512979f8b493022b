<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StaffEditForm
    Inherits SalonEditForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.txtNomeVisualizzato = New DevExpress.XtraEditors.TextEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.nomeTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.tesseraTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.passwordTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.colorPicker = New DevExpress.XtraEditors.ColorPickEdit()
        Me.lueTipoUtente = New DevExpress.XtraEditors.LookUpEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFornome = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFortessera = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForpassword = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcolore = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layFoto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.txtNomeVisualizzato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nomeTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tesseraTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.passwordTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.colorPicker.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueTipoUtente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFornome, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFortessera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForpassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcolore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFoto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.staff)
        Me.XpCollection1.Session = Me.GetSession()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.txtNomeVisualizzato)
        Me.DataLayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.nomeTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.tesseraTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.passwordTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.colorPicker)
        Me.DataLayoutControl1.Controls.Add(Me.lueTipoUtente)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = StringDecoder.GetString(1379090618)
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-682, 255, 250, 350)
        Me.DataLayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(859, 282)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = StringDecoder.GetString(1379090618)
        '
        'txtNomeVisualizzato
        '
        Me.txtNomeVisualizzato.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.XpCollection1, StringDecoder.GetString(1379108486), True))
        Me.txtNomeVisualizzato.Location = New System.Drawing.Point(100, 60)
        Me.txtNomeVisualizzato.MenuManager = Me.GetBarManager()
        Me.txtNomeVisualizzato.Name = StringDecoder.GetString(1379031521)
        Me.txtNomeVisualizzato.Size = New System.Drawing.Size(465, 20)
        Me.txtNomeVisualizzato.StyleController = Me.DataLayoutControl1
        Me.txtNomeVisualizzato.TabIndex = 11
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = StringDecoder.GetString(1379031547)
        Me.DxValidationProvider1.SetValidationRule(Me.txtNomeVisualizzato, ConditionValidationRule1)
        '
        'PictureEdit1
        '
        Me.PictureEdit1.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.XpCollection1, StringDecoder.GetString(1379094248), True))
        Me.PictureEdit1.Location = New System.Drawing.Point(569, 30)
        Me.PictureEdit1.MenuManager = Me.GetBarManager()
        Me.PictureEdit1.Name = StringDecoder.GetString(1379064453)
        Me.PictureEdit1.Size = New System.Drawing.Size(278, 240)
        Me.PictureEdit1.StyleController = Me.DataLayoutControl1
        Me.PictureEdit1.TabIndex = 10
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.XpCollection1, StringDecoder.GetString(1379137468), True))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(100, 12)
        Me.descrizioneTextEdit.MenuManager = Me.GetBarManager()
        Me.descrizioneTextEdit.Name = StringDecoder.GetString(1379091940)
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(465, 20)
        Me.descrizioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.descrizioneTextEdit.TabIndex = 4
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = StringDecoder.GetString(1379031506)
        Me.DxValidationProvider1.SetValidationRule(Me.descrizioneTextEdit, ConditionValidationRule2)
        '
        'nomeTextEdit
        '
        Me.nomeTextEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.XpCollection1, StringDecoder.GetString(1379133526), True))
        Me.nomeTextEdit.Location = New System.Drawing.Point(100, 36)
        Me.nomeTextEdit.MenuManager = Me.GetBarManager()
        Me.nomeTextEdit.Name = StringDecoder.GetString(1379031340)
        Me.nomeTextEdit.Size = New System.Drawing.Size(465, 20)
        Me.nomeTextEdit.StyleController = Me.DataLayoutControl1
        Me.nomeTextEdit.TabIndex = 5
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = StringDecoder.GetString(1379031297)
        Me.DxValidationProvider1.SetValidationRule(Me.nomeTextEdit, ConditionValidationRule3)
        '
        'tesseraTextEdit
        '
        Me.tesseraTextEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.XpCollection1, StringDecoder.GetString(1379074852), True))
        Me.tesseraTextEdit.Location = New System.Drawing.Point(100, 84)
        Me.tesseraTextEdit.MenuManager = Me.GetBarManager()
        Me.tesseraTextEdit.Name = StringDecoder.GetString(1379074866)
        Me.tesseraTextEdit.Size = New System.Drawing.Size(465, 20)
        Me.tesseraTextEdit.StyleController = Me.DataLayoutControl1
        Me.tesseraTextEdit.TabIndex = 6
        '
        'passwordTextEdit
        '
        Me.passwordTextEdit.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.XpCollection1, StringDecoder.GetString(1379031318), True))
        Me.passwordTextEdit.Location = New System.Drawing.Point(100, 132)
        Me.passwordTextEdit.MenuManager = Me.GetBarManager()
        Me.passwordTextEdit.Name = StringDecoder.GetString(1379031399)
        Me.passwordTextEdit.Properties.UseSystemPasswordChar = True
        Me.passwordTextEdit.Size = New System.Drawing.Size(465, 20)
        Me.passwordTextEdit.StyleController = Me.DataLayoutControl1
        Me.passwordTextEdit.TabIndex = 8
        '
        'colorPicker
        '
        Me.colorPicker.EditValue = System.Drawing.Color.Empty
        Me.colorPicker.Location = New System.Drawing.Point(100, 156)
        Me.colorPicker.MenuManager = Me.GetBarManager()
        Me.colorPicker.Name = StringDecoder.GetString(1379031420)
        Me.colorPicker.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.colorPicker.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.colorPicker.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.colorPicker.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.colorPicker.Size = New System.Drawing.Size(465, 20)
        Me.colorPicker.StyleController = Me.DataLayoutControl1
        Me.colorPicker.TabIndex = 9
        '
        'lueTipoUtente
        '
        Me.lueTipoUtente.DataBindings.Add(New System.Windows.Forms.Binding(StringDecoder.GetString(1379099588), Me.XpCollection1, StringDecoder.GetString(1379031374), True))
        Me.lueTipoUtente.Location = New System.Drawing.Point(100, 108)
        Me.lueTipoUtente.MenuManager = Me.GetBarManager()
        Me.lueTipoUtente.Name = StringDecoder.GetString(1379031205)
        Me.lueTipoUtente.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueTipoUtente.Properties.NullText = ""
        Me.lueTipoUtente.Size = New System.Drawing.Size(465, 20)
        Me.lueTipoUtente.StyleController = Me.DataLayoutControl1
        Me.lueTipoUtente.TabIndex = 7
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = StringDecoder.GetString(1379106949)
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = StringDecoder.GetString(1379110214)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(859, 282)
        Me.LayoutControlGroup1.Text = StringDecoder.GetString(1379110214)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = StringDecoder.GetString(1379091773)
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.ItemFornome, Me.ItemFortessera, Me.LayoutControlItem1, Me.ItemForpassword, Me.ItemForcolore, Me.layFoto, Me.LayoutControlItem2, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = StringDecoder.GetString(1379091773)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(839, 262)
        Me.LayoutControlGroup2.Text = StringDecoder.GetString(1379091773)
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.CustomizationFormText = StringDecoder.GetString(1379116240)
        Me.ItemFordescrizione.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordescrizione.Name = StringDecoder.GetString(1379099722)
        Me.ItemFordescrizione.Size = New System.Drawing.Size(557, 24)
        Me.ItemFordescrizione.Text = StringDecoder.GetString(1379116240)
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(85, 13)
        '
        'ItemFornome
        '
        Me.ItemFornome.Control = Me.nomeTextEdit
        Me.ItemFornome.CustomizationFormText = StringDecoder.GetString(1379133526)
        Me.ItemFornome.Location = New System.Drawing.Point(0, 24)
        Me.ItemFornome.Name = StringDecoder.GetString(1379031225)
        Me.ItemFornome.Size = New System.Drawing.Size(557, 24)
        Me.ItemFornome.Text = StringDecoder.GetString(1379133526)
        Me.ItemFornome.TextSize = New System.Drawing.Size(85, 13)
        '
        'ItemFortessera
        '
        Me.ItemFortessera.Control = Me.tesseraTextEdit
        Me.ItemFortessera.CustomizationFormText = StringDecoder.GetString(1379074852)
        Me.ItemFortessera.Location = New System.Drawing.Point(0, 72)
        Me.ItemFortessera.Name = StringDecoder.GetString(1379075120)
        Me.ItemFortessera.Size = New System.Drawing.Size(557, 24)
        Me.ItemFortessera.Text = StringDecoder.GetString(1379074852)
        Me.ItemFortessera.TextSize = New System.Drawing.Size(85, 13)
        Me.ItemFortessera.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.lueTipoUtente
        Me.LayoutControlItem1.CustomizationFormText = StringDecoder.GetString(1379031179)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem1.Name = StringDecoder.GetString(1379031194)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(557, 24)
        Me.LayoutControlItem1.Text = StringDecoder.GetString(1379031179)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(85, 13)
        Me.LayoutControlItem1.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ItemForpassword
        '
        Me.ItemForpassword.Control = Me.passwordTextEdit
        Me.ItemForpassword.CustomizationFormText = StringDecoder.GetString(1379031318)
        Me.ItemForpassword.Location = New System.Drawing.Point(0, 120)
        Me.ItemForpassword.Name = StringDecoder.GetString(1379031286)
        Me.ItemForpassword.Size = New System.Drawing.Size(557, 24)
        Me.ItemForpassword.Text = StringDecoder.GetString(1379031318)
        Me.ItemForpassword.TextSize = New System.Drawing.Size(85, 13)
        Me.ItemForpassword.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'ItemForcolore
        '
        Me.ItemForcolore.Control = Me.colorPicker
        Me.ItemForcolore.CustomizationFormText = StringDecoder.GetString(1379094173)
        Me.ItemForcolore.Location = New System.Drawing.Point(0, 144)
        Me.ItemForcolore.Name = StringDecoder.GetString(1379031244)
        Me.ItemForcolore.Size = New System.Drawing.Size(557, 24)
        Me.ItemForcolore.Text = StringDecoder.GetString(1379094173)
        Me.ItemForcolore.TextSize = New System.Drawing.Size(85, 13)
        '
        'layFoto
        '
        Me.layFoto.Control = Me.PictureEdit1
        Me.layFoto.CustomizationFormText = StringDecoder.GetString(1379117097)
        Me.layFoto.Location = New System.Drawing.Point(557, 0)
        Me.layFoto.Name = StringDecoder.GetString(1379031072)
        Me.layFoto.Size = New System.Drawing.Size(282, 262)
        Me.layFoto.Text = StringDecoder.GetString(1379031086)
        Me.layFoto.TextAlignMode = DevExpress.XtraLayout.TextAlignModeItem.AutoSize
        Me.layFoto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layFoto.TextSize = New System.Drawing.Size(168, 13)
        Me.layFoto.TextToControlDistance = 5
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtNomeVisualizzato
        Me.LayoutControlItem2.CustomizationFormText = StringDecoder.GetString(1379031069)
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem2.Name = StringDecoder.GetString(1379117097)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(557, 24)
        Me.LayoutControlItem2.Text = StringDecoder.GetString(1379031069)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(85, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 168)
        Me.EmptySpaceItem1.Name = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(557, 94)
        Me.EmptySpaceItem1.Text = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'StaffEditForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(859, 362)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = StringDecoder.GetString(1379031157)
        Me.Text = StringDecoder.GetString(1379031157)
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.txtNomeVisualizzato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nomeTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.tesseraTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.passwordTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.colorPicker.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueTipoUtente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFornome, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFortessera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForpassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcolore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFoto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nomeTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents tesseraTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents passwordTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFornome As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFortessera As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForpassword As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcolore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layFoto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colorPicker As DevExpress.XtraEditors.ColorPickEdit
    Friend WithEvents txtNomeVisualizzato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents lueTipoUtente As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
End Class
