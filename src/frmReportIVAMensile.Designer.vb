<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportIVAMensile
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.rdgDettagli = New DevExpress.XtraEditors.RadioGroup()
        Me.dteAData = New DevExpress.XtraEditors.DateEdit()
        Me.dteDaData = New DevExpress.XtraEditors.DateEdit()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdChiudi = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layExit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTitle = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layPrint = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDaData = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layAData = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layDettagli = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.rdgDettagli.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDaData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDaData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDettagli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.rdgDettagli)
        Me.LayoutControl1.Controls.Add(Me.dteAData)
        Me.LayoutControl1.Controls.Add(Me.dteDaData)
        Me.LayoutControl1.Controls.Add(Me.cmdPrint)
        Me.LayoutControl1.Controls.Add(Me.cmdChiudi)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1051, 257, 250, 350)
        Me.LayoutControl1.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(510, 193)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'rdgDettagli
        '
        Me.rdgDettagli.EditValue = True
        Me.rdgDettagli.Location = New System.Drawing.Point(12, 76)
        Me.rdgDettagli.Name = "rdgDettagli"
        Me.rdgDettagli.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.rdgDettagli.Properties.Appearance.Options.UseFont = True
        Me.rdgDettagli.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Imponibili"), New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "IVA di separata indicazione")})
        Me.rdgDettagli.Size = New System.Drawing.Size(486, 27)
        Me.rdgDettagli.StyleController = Me.LayoutControl1
        Me.rdgDettagli.TabIndex = 8
        '
        'dteAData
        '
        Me.dteAData.EditValue = Nothing
        Me.dteAData.Location = New System.Drawing.Point(299, 48)
        Me.dteAData.Name = "dteAData"
        Me.dteAData.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dteAData.Properties.Appearance.Options.UseFont = True
        Me.dteAData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAData.Size = New System.Drawing.Size(199, 24)
        Me.dteAData.StyleController = Me.LayoutControl1
        Me.dteAData.TabIndex = 7
        '
        'dteDaData
        '
        Me.dteDaData.EditValue = Nothing
        Me.dteDaData.Location = New System.Drawing.Point(62, 48)
        Me.dteDaData.Name = "dteDaData"
        Me.dteDaData.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dteDaData.Properties.Appearance.Options.UseFont = True
        Me.dteDaData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDaData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDaData.Size = New System.Drawing.Size(191, 24)
        Me.dteDaData.StyleController = Me.LayoutControl1
        Me.dteDaData.TabIndex = 6
        '
        'cmdPrint
        '
        Me.cmdPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdPrint.Appearance.Options.UseFont = True
        Me.cmdPrint.Image = LocalizedResources.ResourceImage095
        Me.cmdPrint.Location = New System.Drawing.Point(257, 143)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(241, 38)
        Me.cmdPrint.StyleController = Me.LayoutControl1
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "Visualizza A&nteprima"
        '
        'cmdChiudi
        '
        Me.cmdChiudi.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdChiudi.Appearance.Options.UseFont = True
        Me.cmdChiudi.Image = LocalizedResources.ResourceImage020
        Me.cmdChiudi.Location = New System.Drawing.Point(12, 143)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(241, 38)
        Me.cmdChiudi.StyleController = Me.LayoutControl1
        Me.cmdChiudi.TabIndex = 4
        Me.cmdChiudi.Text = "Chi&udi"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layExit, Me.lblTitle, Me.layPrint, Me.layDaData, Me.layAData, Me.EmptySpaceItem1, Me.layDettagli})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(510, 193)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layExit
        '
        Me.layExit.Control = Me.cmdChiudi
        Me.layExit.CustomizationFormText = "layExit"
        Me.layExit.Location = New System.Drawing.Point(0, 131)
        Me.layExit.Name = "layExit"
        Me.layExit.Size = New System.Drawing.Size(245, 42)
        Me.layExit.Text = "layExit"
        Me.layExit.TextSize = New System.Drawing.Size(0, 0)
        Me.layExit.TextToControlDistance = 0
        Me.layExit.TextVisible = False
        '
        'lblTitle
        '
        Me.lblTitle.AllowHotTrack = False
        Me.lblTitle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.AppearanceItemCaption.Options.UseFont = True
        Me.lblTitle.CustomizationFormText = "lblTitle"
        Me.lblTitle.Image = LocalizedResources.ResourceImage012
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(490, 36)
        Me.lblTitle.Text = "Stampa delle operazioni IVA mensile"
        Me.lblTitle.TextSize = New System.Drawing.Size(175, 32)
        '
        'layPrint
        '
        Me.layPrint.Control = Me.cmdPrint
        Me.layPrint.CustomizationFormText = "layPrint"
        Me.layPrint.Location = New System.Drawing.Point(245, 131)
        Me.layPrint.Name = "layPrint"
        Me.layPrint.Size = New System.Drawing.Size(245, 42)
        Me.layPrint.Text = "layPrint"
        Me.layPrint.TextSize = New System.Drawing.Size(0, 0)
        Me.layPrint.TextToControlDistance = 0
        Me.layPrint.TextVisible = False
        '
        'layDaData
        '
        Me.layDaData.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.layDaData.AppearanceItemCaption.Options.UseFont = True
        Me.layDaData.Control = Me.dteDaData
        Me.layDaData.CustomizationFormText = "Da data:"
        Me.layDaData.Location = New System.Drawing.Point(0, 36)
        Me.layDaData.Name = "layDaData"
        Me.layDaData.Size = New System.Drawing.Size(245, 28)
        Me.layDaData.Text = "Da data:"
        Me.layDaData.TextSize = New System.Drawing.Size(47, 17)
        '
        'layAData
        '
        Me.layAData.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.layAData.AppearanceItemCaption.Options.UseFont = True
        Me.layAData.Control = Me.dteAData
        Me.layAData.CustomizationFormText = "A data:"
        Me.layAData.Location = New System.Drawing.Point(245, 36)
        Me.layAData.Name = "layAData"
        Me.layAData.Size = New System.Drawing.Size(245, 28)
        Me.layAData.Text = "A data:"
        Me.layAData.TextSize = New System.Drawing.Size(39, 17)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 95)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(490, 36)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layDettagli
        '
        Me.layDettagli.Control = Me.rdgDettagli
        Me.layDettagli.CustomizationFormText = "layDettagli"
        Me.layDettagli.Location = New System.Drawing.Point(0, 64)
        Me.layDettagli.Name = "layDettagli"
        Me.layDettagli.Size = New System.Drawing.Size(490, 31)
        Me.layDettagli.Text = "layDettagli"
        Me.layDettagli.TextSize = New System.Drawing.Size(0, 0)
        Me.layDettagli.TextToControlDistance = 0
        Me.layDettagli.TextVisible = False
        '
        'frmReportIVAMensile
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(510, 193)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmReportIVAMensile"
        Me.Text = "Registro IVA mensile"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.rdgDettagli.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDaData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDaData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDettagli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents dteAData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteDaData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdChiudi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layExit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTitle As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents layPrint As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layDaData As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layAData As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents rdgDettagli As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents layDettagli As DevExpress.XtraLayout.LayoutControlItem

End Class
