<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RepartoCassaForm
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ConditionValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.idRepartoCassaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.isDefaultCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForisDefault = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForidRepartoCassa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.idRepartoCassaTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.isDefaultCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForisDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForidRepartoCassa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.repartoCassa)
        Me.XpCollection1.Session = Me.GetSession()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.idRepartoCassaTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.isDefaultCheckEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(747, 130, 250, 350)
        Me.DataLayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(727, 249)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", True))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(97, 36)
        Me.descrizioneTextEdit.MenuManager = Me.GetBarManager()
        Me.descrizioneTextEdit.Name = "descrizioneTextEdit"
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(618, 20)
        Me.descrizioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.descrizioneTextEdit.TabIndex = 4
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Codice non valido ! "
        Me.DxValidationProvider1.SetValidationRule(Me.descrizioneTextEdit, ConditionValidationRule1)
        '
        'idRepartoCassaTextEdit
        '
        Me.idRepartoCassaTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "idRepartoCassa", True))
        Me.idRepartoCassaTextEdit.Location = New System.Drawing.Point(97, 12)
        Me.idRepartoCassaTextEdit.MenuManager = Me.GetBarManager()
        Me.idRepartoCassaTextEdit.Name = "idRepartoCassaTextEdit"
        Me.idRepartoCassaTextEdit.Size = New System.Drawing.Size(122, 20)
        Me.idRepartoCassaTextEdit.StyleController = Me.DataLayoutControl1
        Me.idRepartoCassaTextEdit.TabIndex = 5
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Denominazione fiscale non valida"
        Me.DxValidationProvider1.SetValidationRule(Me.idRepartoCassaTextEdit, ConditionValidationRule2)
        '
        'isDefaultCheckEdit
        '
        Me.isDefaultCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "isDefault", True))
        Me.isDefaultCheckEdit.Location = New System.Drawing.Point(97, 60)
        Me.isDefaultCheckEdit.MenuManager = Me.GetBarManager()
        Me.isDefaultCheckEdit.Name = "isDefaultCheckEdit"
        Me.isDefaultCheckEdit.Properties.Caption = String.Empty
        Me.isDefaultCheckEdit.Size = New System.Drawing.Size(618, 19)
        Me.isDefaultCheckEdit.StyleController = Me.DataLayoutControl1
        Me.isDefaultCheckEdit.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.EmptySpaceItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(727, 249)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "generali"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.ItemForisDefault, Me.ItemForidRepartoCassa, Me.EmptySpaceItem1})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "generali"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(707, 71)
        Me.LayoutControlGroup2.Text = "generali"
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.CustomizationFormText = "descrizione"
        Me.ItemFordescrizione.Location = New System.Drawing.Point(0, 24)
        Me.ItemFordescrizione.Name = "ItemFordescrizione"
        Me.ItemFordescrizione.Size = New System.Drawing.Size(707, 24)
        Me.ItemFordescrizione.Text = "descrizione"
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForisDefault
        '
        Me.ItemForisDefault.Control = Me.isDefaultCheckEdit
        Me.ItemForisDefault.CustomizationFormText = "Note generiche"
        Me.ItemForisDefault.Location = New System.Drawing.Point(0, 48)
        Me.ItemForisDefault.Name = "ItemForisDefault"
        Me.ItemForisDefault.Size = New System.Drawing.Size(707, 23)
        Me.ItemForisDefault.Text = "Predefinito"
        Me.ItemForisDefault.TextSize = New System.Drawing.Size(82, 13)
        '
        'ItemForidRepartoCassa
        '
        Me.ItemForidRepartoCassa.Control = Me.idRepartoCassaTextEdit
        Me.ItemForidRepartoCassa.CustomizationFormText = "Accettazione"
        Me.ItemForidRepartoCassa.Location = New System.Drawing.Point(0, 0)
        Me.ItemForidRepartoCassa.Name = "ItemForidRepartoCassa"
        Me.ItemForidRepartoCassa.Size = New System.Drawing.Size(211, 24)
        Me.ItemForidRepartoCassa.Text = "Codice"
        Me.ItemForidRepartoCassa.TextSize = New System.Drawing.Size(82, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(211, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(496, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 71)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(707, 158)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'RepartoCassaForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "repartoCassa"
        Me.Text = "repartoCassa"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession(), System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.idRepartoCassaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.isDefaultCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForisDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForidRepartoCassa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents idRepartoCassaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents isDefaultCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForisDefault As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForidRepartoCassa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
