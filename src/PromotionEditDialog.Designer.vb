<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PromotionEditDialog
    Inherits CenteredForm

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
        Dim ConditionValidationRule3 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim ConditionValidationRule2 As DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule = New DevExpress.XtraEditors.DXErrorProvider.ConditionValidationRule()
        Dim CompareAgainstControlValidationRule1 As DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule = New DevExpress.XtraEditors.DXErrorProvider.CompareAgainstControlValidationRule()
        Me.dteDataInizio = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSconto = New DevExpress.XtraEditors.SpinEdit()
        Me.txtPaghi = New DevExpress.XtraEditors.SpinEdit()
        Me.txtPrendi = New DevExpress.XtraEditors.SpinEdit()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.chkCopiaArticoli = New DevExpress.XtraEditors.CheckEdit()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.dteDataFine = New DevExpress.XtraEditors.DateEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpNxM = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.grpSconto = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DxValidationProvider1 = New DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider(Me.components)
        CType(Me.dteDataInizio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDataInizio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtSconto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPaghi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrendi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkCopiaArticoli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDataFine.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDataFine.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpNxM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSconto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dteDataInizio
        '
        Me.dteDataInizio.EditValue = Nothing
        Me.dteDataInizio.Location = New System.Drawing.Point(69, 36)
        Me.dteDataInizio.Name = "dteDataInizio"
        Me.dteDataInizio.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDataInizio.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDataInizio.Size = New System.Drawing.Size(227, 20)
        Me.dteDataInizio.StyleController = Me.LayoutControl1
        Me.dteDataInizio.TabIndex = 4
        ConditionValidationRule3.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule3.ErrorText = "Inserire un valore"
        Me.DxValidationProvider1.SetValidationRule(Me.dteDataInizio, ConditionValidationRule3)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtSconto)
        Me.LayoutControl1.Controls.Add(Me.txtPaghi)
        Me.LayoutControl1.Controls.Add(Me.txtPrendi)
        Me.LayoutControl1.Controls.Add(Me.cmdOK)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.chkCopiaArticoli)
        Me.LayoutControl1.Controls.Add(Me.txtDescrizione)
        Me.LayoutControl1.Controls.Add(Me.dteDataFine)
        Me.LayoutControl1.Controls.Add(Me.dteDataInizio)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(596, 251)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtSconto
        '
        Me.txtSconto.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSconto.Location = New System.Drawing.Point(69, 84)
        Me.txtSconto.Name = "txtSconto"
        Me.txtSconto.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSconto.Size = New System.Drawing.Size(515, 20)
        Me.txtSconto.StyleController = Me.LayoutControl1
        Me.txtSconto.TabIndex = 12
        '
        'txtPaghi
        '
        Me.txtPaghi.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPaghi.Location = New System.Drawing.Point(358, 60)
        Me.txtPaghi.Name = "txtPaghi"
        Me.txtPaghi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPaghi.Size = New System.Drawing.Size(226, 20)
        Me.txtPaghi.StyleController = Me.LayoutControl1
        Me.txtPaghi.TabIndex = 11
        '
        'txtPrendi
        '
        Me.txtPrendi.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPrendi.Location = New System.Drawing.Point(69, 60)
        Me.txtPrendi.Name = "txtPrendi"
        Me.txtPrendi.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtPrendi.Size = New System.Drawing.Size(228, 20)
        Me.txtPrendi.StyleController = Me.LayoutControl1
        Me.txtPrendi.TabIndex = 10
        '
        'cmdOK
        '
        Me.cmdOK.Image = LocalizedResources.ResourceImage008
        Me.cmdOK.Location = New System.Drawing.Point(300, 201)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(284, 38)
        Me.cmdOK.StyleController = Me.LayoutControl1
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = LocalizedResources.ResourceImage020
        Me.cmdCancel.Location = New System.Drawing.Point(12, 201)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(284, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "Annulla"
        '
        'chkCopiaArticoli
        '
        Me.chkCopiaArticoli.EditValue = True
        Me.chkCopiaArticoli.Location = New System.Drawing.Point(12, 108)
        Me.chkCopiaArticoli.Name = "chkCopiaArticoli"
        Me.chkCopiaArticoli.Properties.Caption = "Copia articoli da Promozione Corrente"
        Me.chkCopiaArticoli.Size = New System.Drawing.Size(572, 19)
        Me.chkCopiaArticoli.StyleController = Me.LayoutControl1
        Me.chkCopiaArticoli.TabIndex = 7
        '
        'txtDescrizione
        '
        Me.txtDescrizione.Location = New System.Drawing.Point(69, 12)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Size = New System.Drawing.Size(515, 20)
        Me.txtDescrizione.StyleController = Me.LayoutControl1
        Me.txtDescrizione.TabIndex = 6
        ConditionValidationRule2.ConditionOperator = DevExpress.XtraEditors.DXErrorProvider.ConditionOperator.IsNotBlank
        ConditionValidationRule2.ErrorText = "Definire una descrizione"
        Me.DxValidationProvider1.SetValidationRule(Me.txtDescrizione, ConditionValidationRule2)
        '
        'dteDataFine
        '
        Me.dteDataFine.EditValue = Nothing
        Me.dteDataFine.Location = New System.Drawing.Point(357, 36)
        Me.dteDataFine.Name = "dteDataFine"
        Me.dteDataFine.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDataFine.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDataFine.Size = New System.Drawing.Size(227, 20)
        Me.dteDataFine.StyleController = Me.LayoutControl1
        Me.dteDataFine.TabIndex = 5
        CompareAgainstControlValidationRule1.CompareControlOperator = DevExpress.XtraEditors.DXErrorProvider.CompareControlOperator.GreaterOrEqual
        CompareAgainstControlValidationRule1.Control = Me.dteDataInizio
        CompareAgainstControlValidationRule1.ErrorText = "La data di inizio deve essere anteriore o uguale alla data di fine."
        Me.DxValidationProvider1.SetValidationRule(Me.dteDataFine, CompareAgainstControlValidationRule1)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.EmptySpaceItem1, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.grpNxM, Me.grpSconto})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(596, 251)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.dteDataInizio
        Me.LayoutControlItem1.CustomizationFormText = "Data Inizio:"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(288, 24)
        Me.LayoutControlItem1.Text = "Data Inizio:"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.dteDataFine
        Me.LayoutControlItem2.CustomizationFormText = "Data Fine:"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(288, 24)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(288, 24)
        Me.LayoutControlItem2.Text = "Data Fine:"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtDescrizione
        Me.LayoutControlItem3.CustomizationFormText = "Descrizione:"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem3.Text = "Descrizione:"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkCopiaArticoli
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(576, 23)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 119)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(576, 70)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmdCancel
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 189)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(288, 42)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.cmdOK
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(288, 189)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(288, 42)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'grpNxM
        '
        Me.grpNxM.CustomizationFormText = "grpNxM"
        Me.grpNxM.GroupBordersVisible = False
        Me.grpNxM.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem7, Me.LayoutControlItem8})
        Me.grpNxM.Location = New System.Drawing.Point(0, 48)
        Me.grpNxM.Name = "grpNxM"
        Me.grpNxM.Size = New System.Drawing.Size(576, 24)
        Me.grpNxM.Text = "grpNxM"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtPrendi
        Me.LayoutControlItem7.CustomizationFormText = "Prendi N:"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(289, 24)
        Me.LayoutControlItem7.Text = "Prendi N:"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(54, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtPaghi
        Me.LayoutControlItem8.CustomizationFormText = "Paghi M:"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(289, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(287, 24)
        Me.LayoutControlItem8.Text = "Paghi M:"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(54, 13)
        '
        'grpSconto
        '
        Me.grpSconto.CustomizationFormText = "grpSconto"
        Me.grpSconto.GroupBordersVisible = False
        Me.grpSconto.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem9})
        Me.grpSconto.Location = New System.Drawing.Point(0, 72)
        Me.grpSconto.Name = "grpSconto"
        Me.grpSconto.Size = New System.Drawing.Size(576, 24)
        Me.grpSconto.Text = "grpSconto"
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtSconto
        Me.LayoutControlItem9.CustomizationFormText = "% Sconto:"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(576, 24)
        Me.LayoutControlItem9.Text = "% Sconto:"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(54, 13)
        '
        'PromotionEditDialog
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(596, 251)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "PromoWzSelezArticoli"
        Me.Text = "Promozione con Selezione Articoli"
        CType(Me.dteDataInizio.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDataInizio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtSconto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPaghi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrendi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkCopiaArticoli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDataFine.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDataFine.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpNxM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSconto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DxValidationProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkCopiaArticoli As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents DxValidationProvider1 As DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
    Friend WithEvents dteDataFine As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteDataInizio As DevExpress.XtraEditors.DateEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSconto As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPaghi As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents txtPrendi As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents grpNxM As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents grpSconto As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
End Class
