<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleQuantityForm
    Inherits CenteredForm

    '''<summary>
    '''Required designer variable.
    '''</summary>
    Private components As System.ComponentModel.IContainer

    '''<summary>
    '''Clean up any resources being used.
    '''</summary>
    '''<param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.UcTastierinoNumerico1 = New NumericKeypad()
        Me.txtQta = New DevExpress.XtraEditors.TextEdit()
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConferma = New DevExpress.XtraEditors.SimpleButton()
        Me.lblArticolo = New DevExpress.XtraEditors.LabelControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layLblArticolo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layConferma = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layQta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtQta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layLblArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layConferma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layQta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.UcTastierinoNumerico1)
        Me.LayoutControl1.Controls.Add(Me.txtQta)
        Me.LayoutControl1.Controls.Add(Me.cmdAnnulla)
        Me.LayoutControl1.Controls.Add(Me.cmdConferma)
        Me.LayoutControl1.Controls.Add(Me.lblArticolo)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = StringDecoder.GetString(1379106990)
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(985, 199, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(564, 417)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = StringDecoder.GetString(1379106990)
        '
        'UcTastierinoNumerico1
        '
        Me.UcTastierinoNumerico1.Location = New System.Drawing.Point(10, 104)
        Me.UcTastierinoNumerico1.Name = StringDecoder.GetString(1379102664)
        Me.UcTastierinoNumerico1.Size = New System.Drawing.Size(544, 303)
        Me.UcTastierinoNumerico1.TabIndex = 8
        Me.UcTastierinoNumerico1.TabStop = False
        '
        'txtQta
        '
        Me.txtQta.Location = New System.Drawing.Point(64, 56)
        Me.txtQta.Name = StringDecoder.GetString(1379102457)
        Me.txtQta.Properties.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        Me.txtQta.Properties.Appearance.Options.UseFont = True
        Me.txtQta.Size = New System.Drawing.Size(162, 24)
        Me.txtQta.StyleController = Me.LayoutControl1
        Me.txtQta.TabIndex = 7
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        Me.cmdAnnulla.Appearance.Options.UseFont = True
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.Image = CType(LocalizedResources.ResourceImage020, System.Drawing.Image)
        Me.cmdAnnulla.Location = New System.Drawing.Point(449, 64)
        Me.cmdAnnulla.Name = StringDecoder.GetString(1379110150)
        Me.cmdAnnulla.Size = New System.Drawing.Size(103, 38)
        Me.cmdAnnulla.StyleController = Me.LayoutControl1
        Me.cmdAnnulla.TabIndex = 6
        Me.cmdAnnulla.Text = StringDecoder.GetString(1379095172)
        '
        'cmdConferma
        '
        Me.cmdConferma.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        Me.cmdConferma.Appearance.Options.UseFont = True
        Me.cmdConferma.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdConferma.Image = CType(LocalizedResources.ResourceImage008, System.Drawing.Image)
        Me.cmdConferma.Location = New System.Drawing.Point(449, 12)
        Me.cmdConferma.Name = StringDecoder.GetString(1379105972)
        Me.cmdConferma.Size = New System.Drawing.Size(103, 38)
        Me.cmdConferma.StyleController = Me.LayoutControl1
        Me.cmdConferma.TabIndex = 5
        Me.cmdConferma.Text = StringDecoder.GetString(1379082054)
        '
        'lblArticolo
        '
        Me.lblArticolo.AllowHtmlString = True
        Me.lblArticolo.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        Me.lblArticolo.Appearance.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblArticolo.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.lblArticolo.Location = New System.Drawing.Point(12, 12)
        Me.lblArticolo.MinimumSize = New System.Drawing.Size(0, 40)
        Me.lblArticolo.Name = StringDecoder.GetString(1379041771)
        Me.lblArticolo.Size = New System.Drawing.Size(433, 40)
        Me.lblArticolo.StyleController = Me.LayoutControl1
        Me.lblArticolo.TabIndex = 4
        Me.lblArticolo.Text = StringDecoder.GetString(1379108522)
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = StringDecoder.GetString(1379110214)
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layLblArticolo, Me.layConferma, Me.LayoutControlItem3, Me.layQta, Me.EmptySpaceItem1, Me.EmptySpaceItem2, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = StringDecoder.GetString(1379110214)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(564, 417)
        Me.LayoutControlGroup1.Text = StringDecoder.GetString(1379110214)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layLblArticolo
        '
        Me.layLblArticolo.AppearanceItemCaption.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        Me.layLblArticolo.AppearanceItemCaption.Options.UseFont = True
        Me.layLblArticolo.Control = Me.lblArticolo
        Me.layLblArticolo.CustomizationFormText = StringDecoder.GetString(1379041789)
        Me.layLblArticolo.Location = New System.Drawing.Point(0, 0)
        Me.layLblArticolo.Name = StringDecoder.GetString(1379041738)
        Me.layLblArticolo.Size = New System.Drawing.Size(437, 44)
        Me.layLblArticolo.Text = StringDecoder.GetString(1379041789)
        Me.layLblArticolo.TextLocation = DevExpress.Utils.Locations.Right
        Me.layLblArticolo.TextSize = New System.Drawing.Size(0, 0)
        Me.layLblArticolo.TextToControlDistance = 0
        Me.layLblArticolo.TextVisible = False
        '
        'layConferma
        '
        Me.layConferma.Control = Me.cmdConferma
        Me.layConferma.CustomizationFormText = StringDecoder.GetString(1379041569)
        Me.layConferma.Location = New System.Drawing.Point(437, 0)
        Me.layConferma.Name = StringDecoder.GetString(1379041569)
        Me.layConferma.Size = New System.Drawing.Size(107, 42)
        Me.layConferma.Text = StringDecoder.GetString(1379041569)
        Me.layConferma.TextSize = New System.Drawing.Size(0, 0)
        Me.layConferma.TextToControlDistance = 0
        Me.layConferma.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdAnnulla
        Me.LayoutControlItem3.CustomizationFormText = StringDecoder.GetString(1379097012)
        Me.LayoutControlItem3.Location = New System.Drawing.Point(437, 52)
        Me.LayoutControlItem3.Name = StringDecoder.GetString(1379097012)
        Me.LayoutControlItem3.Size = New System.Drawing.Size(107, 42)
        Me.LayoutControlItem3.Text = StringDecoder.GetString(1379097012)
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'layQta
        '
        Me.layQta.AppearanceItemCaption.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        Me.layQta.AppearanceItemCaption.Options.UseFont = True
        Me.layQta.Control = Me.txtQta
        Me.layQta.CustomizationFormText = StringDecoder.GetString(1379116002)
        Me.layQta.Location = New System.Drawing.Point(0, 44)
        Me.layQta.Name = StringDecoder.GetString(1379110111)
        Me.layQta.Size = New System.Drawing.Size(218, 50)
        Me.layQta.Text = StringDecoder.GetString(1379116002)
        Me.layQta.TextSize = New System.Drawing.Size(49, 17)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(437, 42)
        Me.EmptySpaceItem1.Name = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(107, 10)
        Me.EmptySpaceItem1.Text = StringDecoder.GetString(1379109982)
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = StringDecoder.GetString(1379096448)
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(218, 44)
        Me.EmptySpaceItem2.Name = StringDecoder.GetString(1379096448)
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(219, 50)
        Me.EmptySpaceItem2.Text = StringDecoder.GetString(1379096448)
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UcTastierinoNumerico1
        Me.LayoutControlItem1.CustomizationFormText = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 94)
        Me.LayoutControlItem1.Name = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.Padding = New DevExpress.XtraLayout.Utils.Padding(0, 0, 0, 0)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(544, 303)
        Me.LayoutControlItem1.Text = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'ArticleQuantityForm
        '
        Me.AcceptButton = Me.cmdConferma
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.CancelButton = Me.cmdAnnulla
        Me.ClientSize = New System.Drawing.Size(564, 417)
        Me.Controls.Add(Me.LayoutControl1)
        Me.FormBorderEffect = DevExpress.XtraEditors.FormBorderEffect.Shadow
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = StringDecoder.GetString(1379041587)
        Me.Text = StringDecoder.GetString(1379041540)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtQta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layLblArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layConferma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layQta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents txtQta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdConferma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblArticolo As DevExpress.XtraEditors.LabelControl
    Friend WithEvents layLblArticolo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layConferma As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layQta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents UcTastierinoNumerico1 As NumericKeypad
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
