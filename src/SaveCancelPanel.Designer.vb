<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveCancelPanel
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
    Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
    Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
    Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
    Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
    Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
    Me.SaveButton = New DevExpress.XtraEditors.SimpleButton()
    Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
    Me.SaveItem = New DevExpress.XtraLayout.LayoutControlItem()
    Me.SpacerItem = New DevExpress.XtraLayout.EmptySpaceItem()
    Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
    CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.LayoutControl.SuspendLayout()
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'LayoutControl
    '
    Me.LayoutControl.Controls.Add(Me.CancelButton)
    Me.LayoutControl.Controls.Add(Me.SaveButton)
    Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
    Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControl.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.LayoutControl.Name = "LayoutControl1"
    Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(439, 145, 250, 350)
    Me.LayoutControl.Root = Me.LayoutControlGroup1
    Me.LayoutControl.Size = New System.Drawing.Size(545, 60)
    Me.LayoutControl.TabIndex = 0
    Me.LayoutControl.Text = "LayoutControl1"
    '
    'CancelButton
    '
    Me.CancelButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
    Me.CancelButton.Appearance.Options.UseFont = True
    Me.CancelButton.Image = LocalizedResources.ResourceImage020
    Me.CancelButton.Location = New System.Drawing.Point(418, 12)
    Me.CancelButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.CancelButton.Name = "cmdCancel"
    Me.CancelButton.Size = New System.Drawing.Size(115, 44)
    Me.CancelButton.StyleController = Me.LayoutControl
    ToolTipTitleItem1.Text = "Lưu dữ liệu nhân viên"
    ToolTipItem1.LeftIndent = 6
    ToolTipItem1.Text = "Lưu thông tin nhân viên" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    SuperToolTip1.Items.Add(ToolTipTitleItem1)
    SuperToolTip1.Items.Add(ToolTipItem1)
    Me.CancelButton.SuperTip = SuperToolTip1
    Me.CancelButton.TabIndex = 5
    Me.CancelButton.Text = "&Cancel"
    '
    'SaveButton
    '
    Me.SaveButton.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
    Me.SaveButton.Appearance.Options.UseFont = True
    Me.SaveButton.Image = LocalizedResources.ResourceImage108
    Me.SaveButton.Location = New System.Drawing.Point(12, 12)
    Me.SaveButton.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.SaveButton.Name = "cmdSave"
    Me.SaveButton.Size = New System.Drawing.Size(117, 44)
    Me.SaveButton.StyleController = Me.LayoutControl
    ToolTipTitleItem2.Text = "Lưu dữ liệu nhân viên"
    ToolTipItem2.LeftIndent = 6
    ToolTipItem2.Text = "Lưu IP mới vào database và mã hóa nó" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
    SuperToolTip2.Items.Add(ToolTipTitleItem2)
    SuperToolTip2.Items.Add(ToolTipItem2)
    Me.SaveButton.SuperTip = SuperToolTip2
    Me.SaveButton.TabIndex = 4
    Me.SaveButton.Text = "Lu&u"
    '
    'LayoutControlGroup1
    '
    Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
    Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
    Me.LayoutControlGroup1.GroupBordersVisible = False
    Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.SaveItem, Me.SpacerItem, Me.CancelItem})
    Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
    Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
    Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 2)
    Me.LayoutControlGroup1.Size = New System.Drawing.Size(545, 60)
    Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
    Me.LayoutControlGroup1.TextVisible = False
    '
    'SaveItem
    '
    Me.SaveItem.Control = Me.SaveButton
    Me.SaveItem.CustomizationFormText = "laySave"
    Me.SaveItem.Location = New System.Drawing.Point(0, 0)
    Me.SaveItem.MinSize = New System.Drawing.Size(76, 42)
    Me.SaveItem.Name = "laySave"
    Me.SaveItem.Size = New System.Drawing.Size(121, 48)
    Me.SaveItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.SaveItem.Text = "laySave"
    Me.SaveItem.TextSize = New System.Drawing.Size(0, 0)
    Me.SaveItem.TextToControlDistance = 0
    Me.SaveItem.TextVisible = False
    '
    'SpacerItem
    '
    Me.SpacerItem.AllowHotTrack = False
    Me.SpacerItem.CustomizationFormText = "EmptySpaceItem1"
    Me.SpacerItem.Location = New System.Drawing.Point(121, 0)
    Me.SpacerItem.Name = "EmptySpaceItem1"
    Me.SpacerItem.Size = New System.Drawing.Size(285, 48)
    Me.SpacerItem.Text = "EmptySpaceItem1"
    Me.SpacerItem.TextSize = New System.Drawing.Size(0, 0)
    '
    'CancelItem
    '
    Me.CancelItem.Control = Me.CancelButton
    Me.CancelItem.CustomizationFormText = "Cancel"
    Me.CancelItem.Location = New System.Drawing.Point(406, 0)
    Me.CancelItem.MinSize = New System.Drawing.Size(85, 42)
    Me.CancelItem.Name = "layCancel"
    Me.CancelItem.Size = New System.Drawing.Size(119, 48)
    Me.CancelItem.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
    Me.CancelItem.Text = "Cancel"
    Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
    Me.CancelItem.TextToControlDistance = 0
    Me.CancelItem.TextVisible = False
    '
    'SaveCancelPanel
    '
    Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
    Me.Appearance.Options.UseFont = True
    Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.Controls.Add(Me.LayoutControl)
    Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
    Me.Name = "SaveCancelPanel"
    Me.Size = New System.Drawing.Size(545, 60)
    CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
    Me.LayoutControl.ResumeLayout(False)
    CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SaveItem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.SpacerItem, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
  Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents SaveButton As DevExpress.XtraEditors.SimpleButton
  Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
  Friend WithEvents SaveItem As DevExpress.XtraLayout.LayoutControlItem
  Friend WithEvents SpacerItem As DevExpress.XtraLayout.EmptySpaceItem
  Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
End Class
