<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PaymentChangeForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PaymentChangeForm))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSospeso = New DevExpress.XtraEditors.TextEdit()
        Me.UcTastierinoNumerico1 = New NumericKeypad()
        Me.txtResto = New DevExpress.XtraEditors.TextEdit()
        Me.txtImportoRicevuto = New DevExpress.XtraEditors.TextEdit()
        Me.txtImportoDocumento = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layImportoDocumento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layImportoRicevuto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layResto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmdOK = New DevExpress.XtraEditors.SimpleButton()
        Me.layOK = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtSospeso.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtResto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImportoRicevuto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtImportoDocumento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportoDocumento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layImportoRicevuto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layResto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOK, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtSospeso)
        Me.LayoutControl1.Controls.Add(Me.UcTastierinoNumerico1)
        Me.LayoutControl1.Controls.Add(Me.cmdOK)
        Me.LayoutControl1.Controls.Add(Me.txtResto)
        Me.LayoutControl1.Controls.Add(Me.txtImportoRicevuto)
        Me.LayoutControl1.Controls.Add(Me.txtImportoDocumento)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(836, 151, 250, 350)
        Me.LayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(665, 298)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtSospeso
        '
        Me.txtSospeso.Location = New System.Drawing.Point(12, 202)
        Me.txtSospeso.Margin = New System.Windows.Forms.Padding(5)
        Me.txtSospeso.Name = "txtSospeso"
        Me.txtSospeso.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 14.0!, System.Drawing.FontStyle.Bold)
        Me.txtSospeso.Properties.Appearance.ForeColor = System.Drawing.Color.Maroon
        Me.txtSospeso.Properties.Appearance.Options.UseFont = True
        Me.txtSospeso.Properties.Appearance.Options.UseForeColor = True
        Me.txtSospeso.Properties.DisplayFormat.FormatString = "c2"
        Me.txtSospeso.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSospeso.Size = New System.Drawing.Size(289, 30)
        Me.txtSospeso.StyleController = Me.LayoutControl1
        Me.txtSospeso.TabIndex = 8
        Me.txtSospeso.TabStop = False
        '
        'UcTastierinoNumerico1
        '
        Me.UcTastierinoNumerico1.Location = New System.Drawing.Point(305, 12)
        Me.UcTastierinoNumerico1.Name = "UcTastierinoNumerico1"
        Me.UcTastierinoNumerico1.Size = New System.Drawing.Size(348, 274)
        Me.UcTastierinoNumerico1.TabIndex = 7
        Me.UcTastierinoNumerico1.TabStop = False
        '
        'txtResto
        '
        Me.txtResto.Location = New System.Drawing.Point(12, 146)
        Me.txtResto.Margin = New System.Windows.Forms.Padding(5)
        Me.txtResto.Name = "txtResto"
        Me.txtResto.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 14.0!)
        Me.txtResto.Properties.Appearance.Options.UseFont = True
        Me.txtResto.Properties.DisplayFormat.FormatString = "c2"
        Me.txtResto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtResto.Size = New System.Drawing.Size(289, 30)
        Me.txtResto.StyleController = Me.LayoutControl1
        Me.txtResto.TabIndex = 6
        Me.txtResto.TabStop = False
        '
        'txtImportoRicevuto
        '
        Me.txtImportoRicevuto.EnterMoveNextControl = True
        Me.txtImportoRicevuto.Location = New System.Drawing.Point(12, 90)
        Me.txtImportoRicevuto.Margin = New System.Windows.Forms.Padding(5)
        Me.txtImportoRicevuto.Name = "txtImportoRicevuto"
        Me.txtImportoRicevuto.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 14.0!)
        Me.txtImportoRicevuto.Properties.Appearance.Options.UseFont = True
        Me.txtImportoRicevuto.Properties.DisplayFormat.FormatString = "c2"
        Me.txtImportoRicevuto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImportoRicevuto.Properties.EditFormat.FormatString = "n5"
        Me.txtImportoRicevuto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtImportoRicevuto.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtImportoRicevuto.Size = New System.Drawing.Size(289, 30)
        Me.txtImportoRicevuto.StyleController = Me.LayoutControl1
        Me.txtImportoRicevuto.TabIndex = 0
        '
        'txtImportoDocumento
        '
        Me.txtImportoDocumento.Location = New System.Drawing.Point(12, 34)
        Me.txtImportoDocumento.Margin = New System.Windows.Forms.Padding(5)
        Me.txtImportoDocumento.Name = "txtImportoDocumento"
        Me.txtImportoDocumento.Properties.Appearance.Font = New System.Drawing.Font("Courier New", 14.0!)
        Me.txtImportoDocumento.Properties.Appearance.Options.UseFont = True
        Me.txtImportoDocumento.Size = New System.Drawing.Size(289, 30)
        Me.txtImportoDocumento.StyleController = Me.LayoutControl1
        Me.txtImportoDocumento.TabIndex = 4
        Me.txtImportoDocumento.TabStop = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layImportoDocumento, Me.layImportoRicevuto, Me.layResto, Me.layOK, Me.EmptySpaceItem1, Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(665, 298)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layImportoDocumento
        '
        Me.layImportoDocumento.AppearanceItemCaption.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.layImportoDocumento.AppearanceItemCaption.Options.UseFont = True
        Me.layImportoDocumento.Control = Me.txtImportoDocumento
        Me.layImportoDocumento.CustomizationFormText = "Importo Documento"
        Me.layImportoDocumento.Location = New System.Drawing.Point(0, 0)
        Me.layImportoDocumento.Name = "layImportoDocumento"
        Me.layImportoDocumento.Size = New System.Drawing.Size(293, 56)
        Me.layImportoDocumento.Text = "Importo Documento"
        Me.layImportoDocumento.TextLocation = DevExpress.Utils.Locations.Top
        Me.layImportoDocumento.TextSize = New System.Drawing.Size(144, 19)
        '
        'layImportoRicevuto
        '
        Me.layImportoRicevuto.AppearanceItemCaption.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.layImportoRicevuto.AppearanceItemCaption.Options.UseFont = True
        Me.layImportoRicevuto.Control = Me.txtImportoRicevuto
        Me.layImportoRicevuto.CustomizationFormText = "Consegno"
        Me.layImportoRicevuto.Location = New System.Drawing.Point(0, 56)
        Me.layImportoRicevuto.Name = "layImportoRicevuto"
        Me.layImportoRicevuto.Size = New System.Drawing.Size(293, 56)
        Me.layImportoRicevuto.Text = "Consegno"
        Me.layImportoRicevuto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layImportoRicevuto.TextSize = New System.Drawing.Size(144, 19)
        '
        'layResto
        '
        Me.layResto.AppearanceItemCaption.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.layResto.AppearanceItemCaption.Options.UseFont = True
        Me.layResto.Control = Me.txtResto
        Me.layResto.CustomizationFormText = "CONSEGNO"
        Me.layResto.Location = New System.Drawing.Point(0, 112)
        Me.layResto.Name = "layResto"
        Me.layResto.Size = New System.Drawing.Size(293, 56)
        Me.layResto.Text = "CONSEGNO"
        Me.layResto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layResto.TextSize = New System.Drawing.Size(144, 19)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 224)
        Me.EmptySpaceItem1.MinSize = New System.Drawing.Size(1, 1)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(293, 11)
        Me.EmptySpaceItem1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UcTastierinoNumerico1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(293, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(352, 278)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.AppearanceItemCaption.Font = New System.Drawing.Font("Courier New", 12.0!)
        Me.LayoutControlItem2.AppearanceItemCaption.Options.UseFont = True
        Me.LayoutControlItem2.Control = Me.txtSospeso
        Me.LayoutControlItem2.CustomizationFormText = "Importo Ricevuto"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 168)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(293, 56)
        Me.LayoutControlItem2.Text = "Importo Ricevuto"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(144, 19)
        '
        'cmdOK
        '
        Me.cmdOK.Image = CType(LocalizedResources.ResourceImage008, System.Drawing.Image)
        Me.cmdOK.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdOK.Location = New System.Drawing.Point(12, 247)
        Me.cmdOK.Margin = New System.Windows.Forms.Padding(5)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(289, 39)
        Me.cmdOK.StyleController = Me.LayoutControl1
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        '
        'layOK
        '
        Me.layOK.Control = Me.cmdOK
        Me.layOK.CustomizationFormText = "layOK"
        Me.layOK.Location = New System.Drawing.Point(0, 235)
        Me.layOK.MinSize = New System.Drawing.Size(83, 26)
        Me.layOK.Name = "layOK"
        Me.layOK.Size = New System.Drawing.Size(293, 43)
        Me.layOK.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layOK.Text = "layOK"
        Me.layOK.TextSize = New System.Drawing.Size(0, 0)
        Me.layOK.TextToControlDistance = 0
        Me.layOK.TextVisible = False
        '
        'PaymentChangeForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(665, 298)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "PaymentChangeForm"
        Me.Text = "CONSEGNO"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtSospeso.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtResto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImportoRicevuto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtImportoDocumento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportoDocumento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layImportoRicevuto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layResto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOK, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdOK As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtResto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImportoRicevuto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtImportoDocumento As DevExpress.XtraEditors.TextEdit
    Friend WithEvents layImportoDocumento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layImportoRicevuto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layResto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layOK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UcTastierinoNumerico1 As NumericKeypad
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtSospeso As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
End Class
