<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CategoryEditForm2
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
        Dim ConditionValidationRule1 As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.idMerceologicaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForidMerceologica = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        Me.DataLayoutControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.merceologica)
        Me.XpCollection1.Session = Me.GetSession()
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.idMerceologicaTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        '
        'idMerceologicaTextEdit
        '
        Me.idMerceologicaTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "idMerceologica", True))
        Me.idMerceologicaTextEdit.Location = New System.Drawing.Point(96, 12)
        Me.idMerceologicaTextEdit.MenuManager = Me.GetBarManager()
        Me.idMerceologicaTextEdit.Name = "idMerceologicaTextEdit"
        Me.idMerceologicaTextEdit.Properties.Mask.EditMask = "d"
        Me.idMerceologicaTextEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.idMerceologicaTextEdit.Size = New System.Drawing.Size(186, 20)
        Me.idMerceologicaTextEdit.TabIndex = 0
        ConditionValidationRule1.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule1.ErrorText = "Obbligatorio"
        Me.DxValidationProvider1.SetValidationRule(Me.idMerceologicaTextEdit, ConditionValidationRule1)
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", True))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(96, 36)
        Me.descrizioneTextEdit.MenuManager = Me.GetBarManager()
        Me.descrizioneTextEdit.Name = "descrizioneTextEdit"
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(619, 20)
        Me.descrizioneTextEdit.TabIndex = 1
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Obbligatorio"
        Me.DxValidationProvider1.SetValidationRule(Me.descrizioneTextEdit, ConditionValidationRule2)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForidMerceologica, Me.ItemFordescrizione})
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'ItemForidMerceologica
        '
        Me.ItemForidMerceologica.Control = Me.idMerceologicaTextEdit
        Me.ItemForidMerceologica.Name = "ItemForidMerceologica"
        Me.ItemForidMerceologica.Text = "Codice"
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.Name = "ItemFordescrizione"
        Me.ItemFordescrizione.Text = "Descrizione"
        '
        'CategoryEditForm2
        '
        Me.ClientSize = New System.Drawing.Size(727, 180)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "CategoryEditForm2"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        Me.DataLayoutControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents idMerceologicaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForidMerceologica As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider

End Class
