<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumericKeypad
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NumericKeypad))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdVirgola = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLeftArrow = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRightArrow = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd0 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEnter = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd3 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd2 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd6 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd5 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd4 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdBackSpace = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd9 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd8 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmd7 = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.lay7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layBackSpace = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layEnter = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lay0 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layRight = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layLeft = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layComma = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layBackSpace, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEnter, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lay0, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layLeft, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layComma, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdVirgola)
        Me.LayoutControl1.Controls.Add(Me.cmdLeftArrow)
        Me.LayoutControl1.Controls.Add(Me.cmdRightArrow)
        Me.LayoutControl1.Controls.Add(Me.cmd0)
        Me.LayoutControl1.Controls.Add(Me.cmdEnter)
        Me.LayoutControl1.Controls.Add(Me.cmd3)
        Me.LayoutControl1.Controls.Add(Me.cmd2)
        Me.LayoutControl1.Controls.Add(Me.cmd1)
        Me.LayoutControl1.Controls.Add(Me.cmd6)
        Me.LayoutControl1.Controls.Add(Me.cmd5)
        Me.LayoutControl1.Controls.Add(Me.cmd4)
        Me.LayoutControl1.Controls.Add(Me.cmdBackSpace)
        Me.LayoutControl1.Controls.Add(Me.cmd9)
        Me.LayoutControl1.Controls.Add(Me.cmd8)
        Me.LayoutControl1.Controls.Add(Me.cmd7)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1030, 307, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(475, 271)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdVirgola
        '
        Me.cmdVirgola.AllowFocus = False
        Me.cmdVirgola.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdVirgola.Appearance.Options.UseFont = True
        Me.cmdVirgola.Location = New System.Drawing.Point(368, 204)
        Me.cmdVirgola.Name = "cmdVirgola"
        Me.cmdVirgola.Size = New System.Drawing.Size(103, 63)
        Me.cmdVirgola.StyleController = Me.LayoutControl1
        Me.cmdVirgola.TabIndex = 18
        Me.cmdVirgola.Text = "←"
        '
        'cmdLeftArrow
        '
        Me.cmdLeftArrow.AllowFocus = False
        Me.cmdLeftArrow.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdLeftArrow.Appearance.Options.UseFont = True
        Me.cmdLeftArrow.Image = CType(resources.GetObject("cmdLeftArrow.Image"), System.Drawing.Image)
        Me.cmdLeftArrow.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdLeftArrow.Location = New System.Drawing.Point(121, 204)
        Me.cmdLeftArrow.Name = "cmdLeftArrow"
        Me.cmdLeftArrow.Size = New System.Drawing.Size(117, 63)
        Me.cmdLeftArrow.StyleController = Me.LayoutControl1
        Me.cmdLeftArrow.TabIndex = 17
        '
        'cmdRightArrow
        '
        Me.cmdRightArrow.AllowFocus = False
        Me.cmdRightArrow.Image = CType(resources.GetObject("cmdRightArrow.Image"), System.Drawing.Image)
        Me.cmdRightArrow.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdRightArrow.Location = New System.Drawing.Point(242, 204)
        Me.cmdRightArrow.Name = "cmdRightArrow"
        Me.cmdRightArrow.Size = New System.Drawing.Size(122, 63)
        Me.cmdRightArrow.StyleController = Me.LayoutControl1
        Me.cmdRightArrow.TabIndex = 16
        '
        'cmd0
        '
        Me.cmd0.AllowFocus = False
        Me.cmd0.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd0.Appearance.Options.UseFont = True
        Me.cmd0.Location = New System.Drawing.Point(4, 204)
        Me.cmd0.Name = "cmd0"
        Me.cmd0.Size = New System.Drawing.Size(113, 63)
        Me.cmd0.StyleController = Me.LayoutControl1
        Me.cmd0.TabIndex = 15
        Me.cmd0.Text = "0"
        '
        'cmdEnter
        '
        Me.cmdEnter.AllowFocus = False
        Me.cmdEnter.Image = CType(resources.GetObject("cmdEnter.Image"), System.Drawing.Image)
        Me.cmdEnter.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdEnter.Location = New System.Drawing.Point(368, 70)
        Me.cmdEnter.Name = "cmdEnter"
        Me.cmdEnter.Size = New System.Drawing.Size(103, 130)
        Me.cmdEnter.StyleController = Me.LayoutControl1
        Me.cmdEnter.TabIndex = 14
        '
        'cmd3
        '
        Me.cmd3.AllowFocus = False
        Me.cmd3.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd3.Appearance.Options.UseFont = True
        Me.cmd3.Location = New System.Drawing.Point(242, 137)
        Me.cmd3.Name = "cmd3"
        Me.cmd3.Size = New System.Drawing.Size(122, 63)
        Me.cmd3.StyleController = Me.LayoutControl1
        Me.cmd3.TabIndex = 13
        Me.cmd3.Text = "3"
        '
        'cmd2
        '
        Me.cmd2.AllowFocus = False
        Me.cmd2.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd2.Appearance.Options.UseFont = True
        Me.cmd2.Location = New System.Drawing.Point(121, 137)
        Me.cmd2.Name = "cmd2"
        Me.cmd2.Size = New System.Drawing.Size(117, 63)
        Me.cmd2.StyleController = Me.LayoutControl1
        Me.cmd2.TabIndex = 12
        Me.cmd2.Text = "2"
        '
        'cmd1
        '
        Me.cmd1.AllowFocus = False
        Me.cmd1.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd1.Appearance.Options.UseFont = True
        Me.cmd1.Location = New System.Drawing.Point(4, 137)
        Me.cmd1.Name = "cmd1"
        Me.cmd1.Size = New System.Drawing.Size(113, 63)
        Me.cmd1.StyleController = Me.LayoutControl1
        Me.cmd1.TabIndex = 11
        Me.cmd1.Text = "1"
        '
        'cmd6
        '
        Me.cmd6.AllowFocus = False
        Me.cmd6.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd6.Appearance.Options.UseFont = True
        Me.cmd6.Location = New System.Drawing.Point(242, 70)
        Me.cmd6.Name = "cmd6"
        Me.cmd6.Size = New System.Drawing.Size(122, 63)
        Me.cmd6.StyleController = Me.LayoutControl1
        Me.cmd6.TabIndex = 10
        Me.cmd6.Text = "6"
        '
        'cmd5
        '
        Me.cmd5.AllowFocus = False
        Me.cmd5.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd5.Appearance.Options.UseFont = True
        Me.cmd5.Location = New System.Drawing.Point(121, 70)
        Me.cmd5.Name = "cmd5"
        Me.cmd5.Size = New System.Drawing.Size(117, 63)
        Me.cmd5.StyleController = Me.LayoutControl1
        Me.cmd5.TabIndex = 9
        Me.cmd5.Text = "5"
        '
        'cmd4
        '
        Me.cmd4.AllowFocus = False
        Me.cmd4.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd4.Appearance.Options.UseFont = True
        Me.cmd4.Location = New System.Drawing.Point(4, 70)
        Me.cmd4.Name = "cmd4"
        Me.cmd4.Size = New System.Drawing.Size(113, 63)
        Me.cmd4.StyleController = Me.LayoutControl1
        Me.cmd4.TabIndex = 8
        Me.cmd4.Text = "4"
        '
        'cmdBackSpace
        '
        Me.cmdBackSpace.AllowFocus = False
        Me.cmdBackSpace.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmdBackSpace.Appearance.Options.UseFont = True
        Me.cmdBackSpace.Image = CType(resources.GetObject("cmdBackSpace.Image"), System.Drawing.Image)
        Me.cmdBackSpace.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdBackSpace.Location = New System.Drawing.Point(368, 4)
        Me.cmdBackSpace.Name = "cmdBackSpace"
        Me.cmdBackSpace.Size = New System.Drawing.Size(103, 62)
        Me.cmdBackSpace.StyleController = Me.LayoutControl1
        Me.cmdBackSpace.TabIndex = 7
        '
        'cmd9
        '
        Me.cmd9.AllowFocus = False
        Me.cmd9.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd9.Appearance.Options.UseFont = True
        Me.cmd9.Location = New System.Drawing.Point(242, 4)
        Me.cmd9.Name = "cmd9"
        Me.cmd9.Size = New System.Drawing.Size(122, 62)
        Me.cmd9.StyleController = Me.LayoutControl1
        Me.cmd9.TabIndex = 6
        Me.cmd9.Text = "9"
        '
        'cmd8
        '
        Me.cmd8.AllowFocus = False
        Me.cmd8.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd8.Appearance.Options.UseFont = True
        Me.cmd8.Location = New System.Drawing.Point(121, 4)
        Me.cmd8.Name = "cmd8"
        Me.cmd8.Size = New System.Drawing.Size(117, 62)
        Me.cmd8.StyleController = Me.LayoutControl1
        Me.cmd8.TabIndex = 5
        Me.cmd8.Text = "8"
        '
        'cmd7
        '
        Me.cmd7.AllowFocus = False
        Me.cmd7.Appearance.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.cmd7.Appearance.Options.UseFont = True
        Me.cmd7.Location = New System.Drawing.Point(4, 4)
        Me.cmd7.Name = "cmd7"
        Me.cmd7.Size = New System.Drawing.Size(113, 62)
        Me.cmd7.StyleController = Me.LayoutControl1
        Me.cmd7.TabIndex = 4
        Me.cmd7.Text = "7"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.lay7, Me.lay8, Me.lay9, Me.layBackSpace, Me.lay4, Me.lay5, Me.lay6, Me.lay1, Me.lay2, Me.lay3, Me.layEnter, Me.lay0, Me.layRight, Me.layLeft, Me.layComma})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(475, 271)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'lay7
        '
        Me.lay7.BestFitWeight = 25
        Me.lay7.Control = Me.cmd7
        Me.lay7.CustomizationFormText = "lay7"
        Me.lay7.Location = New System.Drawing.Point(0, 0)
        Me.lay7.MinSize = New System.Drawing.Size(1, 1)
        Me.lay7.Name = "lay7"
        Me.lay7.Size = New System.Drawing.Size(117, 66)
        Me.lay7.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay7.Text = "lay7"
        Me.lay7.TextSize = New System.Drawing.Size(0, 0)
        Me.lay7.TextToControlDistance = 0
        Me.lay7.TextVisible = False
        '
        'lay8
        '
        Me.lay8.BestFitWeight = 25
        Me.lay8.Control = Me.cmd8
        Me.lay8.CustomizationFormText = "lay8"
        Me.lay8.Location = New System.Drawing.Point(117, 0)
        Me.lay8.MinSize = New System.Drawing.Size(1, 1)
        Me.lay8.Name = "lay8"
        Me.lay8.Size = New System.Drawing.Size(121, 66)
        Me.lay8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay8.Text = "lay8"
        Me.lay8.TextSize = New System.Drawing.Size(0, 0)
        Me.lay8.TextToControlDistance = 0
        Me.lay8.TextVisible = False
        '
        'lay9
        '
        Me.lay9.BestFitWeight = 25
        Me.lay9.Control = Me.cmd9
        Me.lay9.CustomizationFormText = "lay9"
        Me.lay9.Location = New System.Drawing.Point(238, 0)
        Me.lay9.MinSize = New System.Drawing.Size(1, 1)
        Me.lay9.Name = "lay9"
        Me.lay9.Size = New System.Drawing.Size(126, 66)
        Me.lay9.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay9.Text = "lay9"
        Me.lay9.TextSize = New System.Drawing.Size(0, 0)
        Me.lay9.TextToControlDistance = 0
        Me.lay9.TextVisible = False
        '
        'layBackSpace
        '
        Me.layBackSpace.BestFitWeight = 25
        Me.layBackSpace.Control = Me.cmdBackSpace
        Me.layBackSpace.CustomizationFormText = "layBackSpace"
        Me.layBackSpace.Location = New System.Drawing.Point(364, 0)
        Me.layBackSpace.MinSize = New System.Drawing.Size(1, 1)
        Me.layBackSpace.Name = "layBackSpace"
        Me.layBackSpace.Size = New System.Drawing.Size(107, 66)
        Me.layBackSpace.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layBackSpace.Text = "layBackSpace"
        Me.layBackSpace.TextSize = New System.Drawing.Size(0, 0)
        Me.layBackSpace.TextToControlDistance = 0
        Me.layBackSpace.TextVisible = False
        '
        'lay4
        '
        Me.lay4.BestFitWeight = 25
        Me.lay4.Control = Me.cmd4
        Me.lay4.CustomizationFormText = "lay4"
        Me.lay4.Location = New System.Drawing.Point(0, 66)
        Me.lay4.MinSize = New System.Drawing.Size(1, 1)
        Me.lay4.Name = "lay4"
        Me.lay4.Size = New System.Drawing.Size(117, 67)
        Me.lay4.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay4.Text = "lay4"
        Me.lay4.TextSize = New System.Drawing.Size(0, 0)
        Me.lay4.TextToControlDistance = 0
        Me.lay4.TextVisible = False
        '
        'lay5
        '
        Me.lay5.BestFitWeight = 25
        Me.lay5.Control = Me.cmd5
        Me.lay5.CustomizationFormText = "lay5"
        Me.lay5.Location = New System.Drawing.Point(117, 66)
        Me.lay5.MinSize = New System.Drawing.Size(1, 1)
        Me.lay5.Name = "lay5"
        Me.lay5.Size = New System.Drawing.Size(121, 67)
        Me.lay5.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay5.Text = "lay5"
        Me.lay5.TextSize = New System.Drawing.Size(0, 0)
        Me.lay5.TextToControlDistance = 0
        Me.lay5.TextVisible = False
        '
        'lay6
        '
        Me.lay6.BestFitWeight = 25
        Me.lay6.Control = Me.cmd6
        Me.lay6.CustomizationFormText = "lay6"
        Me.lay6.Location = New System.Drawing.Point(238, 66)
        Me.lay6.MinSize = New System.Drawing.Size(1, 1)
        Me.lay6.Name = "lay6"
        Me.lay6.Size = New System.Drawing.Size(126, 67)
        Me.lay6.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay6.Text = "lay6"
        Me.lay6.TextSize = New System.Drawing.Size(0, 0)
        Me.lay6.TextToControlDistance = 0
        Me.lay6.TextVisible = False
        '
        'lay1
        '
        Me.lay1.BestFitWeight = 25
        Me.lay1.Control = Me.cmd1
        Me.lay1.CustomizationFormText = "lay1"
        Me.lay1.Location = New System.Drawing.Point(0, 133)
        Me.lay1.MinSize = New System.Drawing.Size(1, 1)
        Me.lay1.Name = "lay1"
        Me.lay1.Size = New System.Drawing.Size(117, 67)
        Me.lay1.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay1.Text = "lay1"
        Me.lay1.TextSize = New System.Drawing.Size(0, 0)
        Me.lay1.TextToControlDistance = 0
        Me.lay1.TextVisible = False
        '
        'lay2
        '
        Me.lay2.BestFitWeight = 25
        Me.lay2.Control = Me.cmd2
        Me.lay2.CustomizationFormText = "lay2"
        Me.lay2.Location = New System.Drawing.Point(117, 133)
        Me.lay2.MinSize = New System.Drawing.Size(1, 1)
        Me.lay2.Name = "lay2"
        Me.lay2.Size = New System.Drawing.Size(121, 67)
        Me.lay2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay2.Text = "lay2"
        Me.lay2.TextSize = New System.Drawing.Size(0, 0)
        Me.lay2.TextToControlDistance = 0
        Me.lay2.TextVisible = False
        '
        'lay3
        '
        Me.lay3.BestFitWeight = 25
        Me.lay3.Control = Me.cmd3
        Me.lay3.CustomizationFormText = "lay3"
        Me.lay3.Location = New System.Drawing.Point(238, 133)
        Me.lay3.MinSize = New System.Drawing.Size(1, 1)
        Me.lay3.Name = "lay3"
        Me.lay3.Size = New System.Drawing.Size(126, 67)
        Me.lay3.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay3.Text = "lay3"
        Me.lay3.TextSize = New System.Drawing.Size(0, 0)
        Me.lay3.TextToControlDistance = 0
        Me.lay3.TextVisible = False
        '
        'layEnter
        '
        Me.layEnter.BestFitWeight = 25
        Me.layEnter.Control = Me.cmdEnter
        Me.layEnter.CustomizationFormText = "layEnter"
        Me.layEnter.Location = New System.Drawing.Point(364, 66)
        Me.layEnter.MinSize = New System.Drawing.Size(1, 1)
        Me.layEnter.Name = "layEnter"
        Me.layEnter.Size = New System.Drawing.Size(107, 134)
        Me.layEnter.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layEnter.Text = "layEnter"
        Me.layEnter.TextSize = New System.Drawing.Size(0, 0)
        Me.layEnter.TextToControlDistance = 0
        Me.layEnter.TextVisible = False
        '
        'lay0
        '
        Me.lay0.BestFitWeight = 25
        Me.lay0.Control = Me.cmd0
        Me.lay0.CustomizationFormText = "lay0"
        Me.lay0.Location = New System.Drawing.Point(0, 200)
        Me.lay0.MinSize = New System.Drawing.Size(1, 1)
        Me.lay0.Name = "lay0"
        Me.lay0.Size = New System.Drawing.Size(117, 67)
        Me.lay0.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lay0.Text = "lay0"
        Me.lay0.TextSize = New System.Drawing.Size(0, 0)
        Me.lay0.TextToControlDistance = 0
        Me.lay0.TextVisible = False
        '
        'layRight
        '
        Me.layRight.BestFitWeight = 25
        Me.layRight.Control = Me.cmdRightArrow
        Me.layRight.CustomizationFormText = "layRight"
        Me.layRight.Location = New System.Drawing.Point(238, 200)
        Me.layRight.MinSize = New System.Drawing.Size(1, 1)
        Me.layRight.Name = "layRight"
        Me.layRight.Size = New System.Drawing.Size(126, 67)
        Me.layRight.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layRight.Text = "layRight"
        Me.layRight.TextSize = New System.Drawing.Size(0, 0)
        Me.layRight.TextToControlDistance = 0
        Me.layRight.TextVisible = False
        '
        'layLeft
        '
        Me.layLeft.BestFitWeight = 25
        Me.layLeft.Control = Me.cmdLeftArrow
        Me.layLeft.CustomizationFormText = "layLeft"
        Me.layLeft.Location = New System.Drawing.Point(117, 200)
        Me.layLeft.MinSize = New System.Drawing.Size(1, 1)
        Me.layLeft.Name = "layLeft"
        Me.layLeft.Size = New System.Drawing.Size(121, 67)
        Me.layLeft.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layLeft.Text = "layLeft"
        Me.layLeft.TextSize = New System.Drawing.Size(0, 0)
        Me.layLeft.TextToControlDistance = 0
        Me.layLeft.TextVisible = False
        '
        'layComma
        '
        Me.layComma.BestFitWeight = 25
        Me.layComma.Control = Me.cmdVirgola
        Me.layComma.CustomizationFormText = "layComma"
        Me.layComma.Location = New System.Drawing.Point(364, 200)
        Me.layComma.MinSize = New System.Drawing.Size(24, 32)
        Me.layComma.Name = "layComma"
        Me.layComma.Size = New System.Drawing.Size(107, 67)
        Me.layComma.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layComma.Text = "layComma"
        Me.layComma.TextSize = New System.Drawing.Size(0, 0)
        Me.layComma.TextToControlDistance = 0
        Me.layComma.TextVisible = False
        '
        'NumericKeypad
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "NumericKeypad"
        Me.Size = New System.Drawing.Size(475, 271)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layBackSpace, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEnter, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lay0, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layLeft, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layComma, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmdLeftArrow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRightArrow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd0 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEnter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd3 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd2 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd6 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd5 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd4 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdBackSpace As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd9 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd8 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmd7 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdVirgola As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lay7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layBackSpace As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layEnter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lay0 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layRight As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layLeft As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layComma As DevExpress.XtraLayout.LayoutControlItem
End Class
