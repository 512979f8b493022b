<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ActionPanel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ActionPanel))
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl2 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdFilter = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCustomize = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl2.SuspendLayout()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl2
        '
        Me.LayoutControl2.Controls.Add(Me.cmdPrint)
        Me.LayoutControl2.Controls.Add(Me.cmdFilter)
        Me.LayoutControl2.Controls.Add(Me.cmdCustomize)
        Me.LayoutControl2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl2.Name = StringDecoder.GetString(1379072240)
        Me.LayoutControl2.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1340, 340, 250, 350)
        Me.LayoutControl2.Root = Me.LayoutControlGroup2
        Me.LayoutControl2.Size = New System.Drawing.Size(83, 132)
        Me.LayoutControl2.TabIndex = 1
        Me.LayoutControl2.Text = StringDecoder.GetString(1379072240)
        '
        'cmdFilter
        '
        Me.cmdFilter.Image = CType(resources.GetObject(StringDecoder.GetString(1379023353)), System.Drawing.Image)
        Me.cmdFilter.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdFilter.Location = New System.Drawing.Point(5, 47)
        Me.cmdFilter.Name = StringDecoder.GetString(1379023311)
        Me.cmdFilter.Size = New System.Drawing.Size(73, 38)
        Me.cmdFilter.StyleController = Me.LayoutControl2
        Me.cmdFilter.TabIndex = 5
        '
        'cmdCustomize
        '
        Me.cmdCustomize.Image = CType(resources.GetObject(StringDecoder.GetString(1378999757)), System.Drawing.Image)
        Me.cmdCustomize.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdCustomize.Location = New System.Drawing.Point(5, 5)
        Me.cmdCustomize.Name = StringDecoder.GetString(1378999588)
        Me.cmdCustomize.Size = New System.Drawing.Size(73, 38)
        Me.cmdCustomize.StyleController = Me.LayoutControl2
        ToolTipTitleItem1.Text = StringDecoder.GetString(1378999609)
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = StringDecoder.GetString(1378999568)
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdCustomize.SuperTip = SuperToolTip1
        Me.cmdCustomize.TabIndex = 4
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = StringDecoder.GetString(1379110836)
        Me.LayoutControlGroup2.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = StringDecoder.GetString(1379110836)
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(3, 3, 3, 3)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(83, 132)
        Me.LayoutControlGroup2.Text = StringDecoder.GetString(1379110836)
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdCustomize
        Me.LayoutControlItem1.CustomizationFormText = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(77, 42)
        Me.LayoutControlItem1.Text = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdFilter
        Me.LayoutControlItem2.CustomizationFormText = StringDecoder.GetString(1379117097)
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 42)
        Me.LayoutControlItem2.Name = StringDecoder.GetString(1379117097)
        Me.LayoutControlItem2.Size = New System.Drawing.Size(77, 42)
        Me.LayoutControlItem2.Text = StringDecoder.GetString(1379117097)
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject(StringDecoder.GetString(1379074184)), System.Drawing.Image)
        Me.cmdPrint.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdPrint.Location = New System.Drawing.Point(5, 89)
        Me.cmdPrint.Name = StringDecoder.GetString(1379116799)
        Me.cmdPrint.Size = New System.Drawing.Size(73, 38)
        Me.cmdPrint.StyleController = Me.LayoutControl2
        Me.cmdPrint.TabIndex = 6
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdPrint
        Me.LayoutControlItem3.CustomizationFormText = StringDecoder.GetString(1379097012)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 84)
        Me.LayoutControlItem3.Name = StringDecoder.GetString(1379097012)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(77, 42)
        Me.LayoutControlItem3.Text = StringDecoder.GetString(1379097012)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'ActionPanel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl2)
        Me.Name = StringDecoder.GetString(1378999632)
        Me.Size = New System.Drawing.Size(83, 132)
        CType(Me.LayoutControl2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl2.ResumeLayout(False)
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl2 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmdFilter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCustomize As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem

End Class
