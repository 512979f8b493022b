<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAddAddress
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
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl
        Me.ApplyButton = New DevExpress.XtraEditors.SimpleButton
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton
        Me.EmailTextEdit = New DevExpress.XtraEditors.TextEdit
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup
        Me.EmailLayoutItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.CancelLayoutItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.ApplyLayoutItem = New DevExpress.XtraLayout.LayoutControlItem
        Me.SpacerLayoutItem = New DevExpress.XtraLayout.EmptySpaceItem
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.EmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmailLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ApplyLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpacerLayoutItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ApplyButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.EmailTextEdit)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(425, 123)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ApplyButton
        '
        Me.ApplyButton.Image = LocalizedResources.ResourceImage008
        Me.ApplyButton.Location = New System.Drawing.Point(214, 73)
        Me.ApplyButton.Name = "cmdApplica"
        Me.ApplyButton.Size = New System.Drawing.Size(199, 38)
        Me.ApplyButton.StyleController = Me.LayoutControl
        Me.ApplyButton.TabIndex = 6
        Me.ApplyButton.Text = "Applica e Continua"
        '
        'CancelButton
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = LocalizedResources.ResourceImage020
        Me.CancelButton.Location = New System.Drawing.Point(12, 73)
        Me.CancelButton.Name = "cmdAnnulla"
        Me.CancelButton.Size = New System.Drawing.Size(198, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Annulla"
        '
        'EmailTextEdit
        '
        Me.EmailTextEdit.Location = New System.Drawing.Point(12, 28)
        Me.EmailTextEdit.Name = "txtEmail"
        Me.EmailTextEdit.Size = New System.Drawing.Size(401, 20)
        Me.EmailTextEdit.StyleController = Me.LayoutControl
        Me.EmailTextEdit.TabIndex = 4
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.EmailLayoutItem, Me.CancelLayoutItem, Me.ApplyLayoutItem, Me.SpacerLayoutItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(425, 123)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'EmailLayoutItem
        '
        Me.EmailLayoutItem.Control = Me.EmailTextEdit
        Me.EmailLayoutItem.CustomizationFormText = "Indirizzo email *"
        Me.EmailLayoutItem.Location = New System.Drawing.Point(0, 0)
        Me.EmailLayoutItem.Name = "layEmail"
        Me.EmailLayoutItem.Size = New System.Drawing.Size(405, 40)
        Me.EmailLayoutItem.Text = "Indirizzo email *"
        Me.EmailLayoutItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.EmailLayoutItem.TextSize = New System.Drawing.Size(67, 13)
        '
        'CancelLayoutItem
        '
        Me.CancelLayoutItem.Control = Me.CancelButton
        Me.CancelLayoutItem.CustomizationFormText = "layAnnulla"
        Me.CancelLayoutItem.Location = New System.Drawing.Point(0, 61)
        Me.CancelLayoutItem.Name = "layAnnulla"
        Me.CancelLayoutItem.Size = New System.Drawing.Size(202, 42)
        Me.CancelLayoutItem.Text = "layAnnulla"
        Me.CancelLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelLayoutItem.TextToControlDistance = 0
        Me.CancelLayoutItem.TextVisible = False
        '
        'ApplyLayoutItem
        '
        Me.ApplyLayoutItem.Control = Me.ApplyButton
        Me.ApplyLayoutItem.CustomizationFormText = "LayoutControlItem2"
        Me.ApplyLayoutItem.Location = New System.Drawing.Point(202, 61)
        Me.ApplyLayoutItem.Name = "LayoutControlItem2"
        Me.ApplyLayoutItem.Size = New System.Drawing.Size(203, 42)
        Me.ApplyLayoutItem.Text = "LayoutControlItem2"
        Me.ApplyLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        Me.ApplyLayoutItem.TextToControlDistance = 0
        Me.ApplyLayoutItem.TextVisible = False
        '
        'SpacerLayoutItem
        '
        Me.SpacerLayoutItem.AllowHotTrack = False
        Me.SpacerLayoutItem.CustomizationFormText = "EmptySpaceItem1"
        Me.SpacerLayoutItem.Location = New System.Drawing.Point(0, 40)
        Me.SpacerLayoutItem.Name = "EmptySpaceItem1"
        Me.SpacerLayoutItem.Size = New System.Drawing.Size(405, 21)
        Me.SpacerLayoutItem.Text = "EmptySpaceItem1"
        Me.SpacerLayoutItem.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmAddAddress
        '
        Me.AcceptButton = Me.ApplyButton
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        MyBase.CancelButton = Me.CancelButton
        Me.ClientSize = New System.Drawing.Size(425, 123)
        Me.Controls.Add(Me.LayoutControl)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "frmAddAddress"
        Me.Text = "Segnala Modifica Indirizzo Email"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.EmailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmailLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ApplyLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpacerLayoutItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ApplyButton As DevExpress.XtraEditors.SimpleButton
    Friend Shadows WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents EmailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmailLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ApplyLayoutItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SpacerLayoutItem As DevExpress.XtraLayout.EmptySpaceItem
End Class
