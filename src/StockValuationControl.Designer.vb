<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class StockValuationControl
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
        Me.l = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdValorizzazioneAcquistoStampa = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdValorizzazioneAcquistoAnteprima = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl()
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdValorizzazioneStampa = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdValorizzazioneAnteprima = New DevExpress.XtraEditors.SimpleButton()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.cmdStampa = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdStampaMagazzino = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layStampaMagazzino = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.l, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.l.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStampaMagazzino, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'l
        '
        Me.l.Controls.Add(Me.cmdValorizzazioneAcquistoStampa)
        Me.l.Controls.Add(Me.cmdValorizzazioneAcquistoAnteprima)
        Me.l.Controls.Add(Me.LabelControl3)
        Me.l.Controls.Add(Me.LabelControl2)
        Me.l.Controls.Add(Me.cmdValorizzazioneStampa)
        Me.l.Controls.Add(Me.cmdValorizzazioneAnteprima)
        Me.l.Controls.Add(Me.LabelControl1)
        Me.l.Controls.Add(Me.cmdStampa)
        Me.l.Controls.Add(Me.cmdStampaMagazzino)
        Me.l.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.l.Location = New System.Drawing.Point(0, 0)
        Me.l.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.l.Name = "l"
        Me.l.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1219, 334, 300, 471)
        Me.l.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.l.OptionsView.HighlightFocusedItem = True
        Me.l.Root = Me.LayoutControlGroup1
        Me.l.Size = New System.Drawing.Size(724, 396)
        Me.l.TabIndex = 0
        Me.l.Text = "LayoutControl1"
        '
        'cmdValorizzazioneAcquistoStampa
        '
        Me.cmdValorizzazioneAcquistoStampa.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.cmdValorizzazioneAcquistoStampa.Appearance.Options.UseFont = True
        Me.cmdValorizzazioneAcquistoStampa.Image = LocalizedResources.ResourceImage096
        Me.cmdValorizzazioneAcquistoStampa.Location = New System.Drawing.Point(514, 213)
        Me.cmdValorizzazioneAcquistoStampa.Name = "cmdValorizzazioneAcquistoStampa"
        Me.cmdValorizzazioneAcquistoStampa.Size = New System.Drawing.Size(186, 38)
        Me.cmdValorizzazioneAcquistoStampa.StyleController = Me.l
        Me.cmdValorizzazioneAcquistoStampa.TabIndex = 9
        Me.cmdValorizzazioneAcquistoStampa.Tag = "anteprima"
        Me.cmdValorizzazioneAcquistoStampa.Text = "anteprima"
        '
        'cmdValorizzazioneAcquistoAnteprima
        '
        Me.cmdValorizzazioneAcquistoAnteprima.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.cmdValorizzazioneAcquistoAnteprima.Appearance.Options.UseFont = True
        Me.cmdValorizzazioneAcquistoAnteprima.Image = LocalizedResources.ResourceImage095
        Me.cmdValorizzazioneAcquistoAnteprima.Location = New System.Drawing.Point(324, 213)
        Me.cmdValorizzazioneAcquistoAnteprima.Name = "cmdValorizzazioneAcquistoAnteprima"
        Me.cmdValorizzazioneAcquistoAnteprima.Size = New System.Drawing.Size(186, 38)
        Me.cmdValorizzazioneAcquistoAnteprima.StyleController = Me.l
        Me.cmdValorizzazioneAcquistoAnteprima.TabIndex = 8
        Me.cmdValorizzazioneAcquistoAnteprima.Tag = "stampa"
        Me.cmdValorizzazioneAcquistoAnteprima.Text = "stampa"
        '
        'LabelControl3
        '
        Me.LabelControl3.AllowHtmlString = True
        Me.LabelControl3.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.LabelControl3.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl3.Location = New System.Drawing.Point(24, 213)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(296, 34)
        Me.LabelControl3.StyleController = Me.l
        Me.LabelControl3.TabIndex = 10
        Me.LabelControl3.Text = "<color=red>Valorizzazione del Magazzino</color>"
        '
        'LabelControl2
        '
        Me.LabelControl2.AllowHtmlString = True
        Me.LabelControl2.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(24, 128)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(294, 34)
        Me.LabelControl2.StyleController = Me.l
        Me.LabelControl2.TabIndex = 9
        Me.LabelControl2.Text = "<color=red>Giacenza di Magazzino</color>"
        '
        'cmdValorizzazioneStampa
        '
        Me.cmdValorizzazioneStampa.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.cmdValorizzazioneStampa.Appearance.Options.UseFont = True
        Me.cmdValorizzazioneStampa.Image = LocalizedResources.ResourceImage096
        Me.cmdValorizzazioneStampa.Location = New System.Drawing.Point(512, 128)
        Me.cmdValorizzazioneStampa.Name = "cmdValorizzazioneStampa"
        Me.cmdValorizzazioneStampa.Size = New System.Drawing.Size(188, 38)
        Me.cmdValorizzazioneStampa.StyleController = Me.l
        Me.cmdValorizzazioneStampa.TabIndex = 8
        Me.cmdValorizzazioneStampa.Tag = "anteprima"
        Me.cmdValorizzazioneStampa.Text = "anteprima"
        '
        'cmdValorizzazioneAnteprima
        '
        Me.cmdValorizzazioneAnteprima.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.cmdValorizzazioneAnteprima.Appearance.Options.UseFont = True
        Me.cmdValorizzazioneAnteprima.Image = LocalizedResources.ResourceImage095
        Me.cmdValorizzazioneAnteprima.Location = New System.Drawing.Point(322, 128)
        Me.cmdValorizzazioneAnteprima.Name = "cmdValorizzazioneAnteprima"
        Me.cmdValorizzazioneAnteprima.Size = New System.Drawing.Size(186, 38)
        Me.cmdValorizzazioneAnteprima.StyleController = Me.l
        Me.cmdValorizzazioneAnteprima.TabIndex = 7
        Me.cmdValorizzazioneAnteprima.Tag = "stampa"
        Me.cmdValorizzazioneAnteprima.Text = "stampa"
        '
        'LabelControl1
        '
        Me.LabelControl1.AllowHtmlString = True
        Me.LabelControl1.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Location = New System.Drawing.Point(24, 43)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(295, 13)
        Me.LabelControl1.StyleController = Me.l
        Me.LabelControl1.TabIndex = 6
        Me.LabelControl1.Text = "Valorizzazione del Magazzino ai prezzi di Vendita (Listino)"
        '
        'cmdStampa
        '
        Me.cmdStampa.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.cmdStampa.Appearance.Options.UseFont = True
        Me.cmdStampa.Image = LocalizedResources.ResourceImage096
        Me.cmdStampa.Location = New System.Drawing.Point(509, 43)
        Me.cmdStampa.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(191, 38)
        Me.cmdStampa.StyleController = Me.l
        Me.cmdStampa.TabIndex = 5
        Me.cmdStampa.Tag = "anteprima"
        Me.cmdStampa.Text = "anteprima"
        '
        'cmdStampaMagazzino
        '
        Me.cmdStampaMagazzino.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.cmdStampaMagazzino.Appearance.Options.UseFont = True
        Me.cmdStampaMagazzino.Image = LocalizedResources.ResourceImage095
        Me.cmdStampaMagazzino.Location = New System.Drawing.Point(323, 43)
        Me.cmdStampaMagazzino.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdStampaMagazzino.Name = "cmdStampaMagazzino"
        Me.cmdStampaMagazzino.Size = New System.Drawing.Size(182, 38)
        Me.cmdStampaMagazzino.StyleController = Me.l
        Me.cmdStampaMagazzino.TabIndex = 4
        Me.cmdStampaMagazzino.Tag = "stampa"
        Me.cmdStampaMagazzino.Text = "stampa"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup3, Me.LayoutControlGroup4})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(724, 396)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layStampaMagazzino, Me.LayoutControlItem1, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(704, 85)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'layStampaMagazzino
        '
        Me.layStampaMagazzino.Control = Me.cmdStampaMagazzino
        Me.layStampaMagazzino.CustomizationFormText = "stampa"
        Me.layStampaMagazzino.Location = New System.Drawing.Point(299, 0)
        Me.layStampaMagazzino.Name = "layStampaMagazzino"
        Me.layStampaMagazzino.Size = New System.Drawing.Size(186, 42)
        Me.layStampaMagazzino.Text = "stampa"
        Me.layStampaMagazzino.TextSize = New System.Drawing.Size(0, 0)
        Me.layStampaMagazzino.TextToControlDistance = 0
        Me.layStampaMagazzino.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdStampa
        Me.LayoutControlItem1.CustomizationFormText = "layStampa"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(485, 0)
        Me.LayoutControlItem1.Name = "layStampa"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(195, 42)
        Me.LayoutControlItem1.Text = "layStampa"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.LabelControl1
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem2.MaxSize = New System.Drawing.Size(0, 17)
        Me.LayoutControlItem2.MinSize = New System.Drawing.Size(70, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(299, 42)
        Me.LayoutControlItem2.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 85)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(704, 85)
        Me.LayoutControlGroup3.Text = "LayoutControlGroup3"
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdValorizzazioneAnteprima
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(298, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(190, 42)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdValorizzazioneStampa
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(488, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(192, 42)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.LabelControl2
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(298, 42)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.EmptySpaceItem1})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 170)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(704, 206)
        Me.LayoutControlGroup4.Text = "LayoutControlGroup4"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.LabelControl3
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(300, 42)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.cmdValorizzazioneAcquistoAnteprima
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(300, 0)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(190, 42)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmdValorizzazioneAcquistoStampa
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(490, 0)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(190, 42)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 42)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(680, 121)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'StockValuationControl
        '
        Me.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.l)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "StockValuationControl"
        Me.Size = New System.Drawing.Size(724, 396)
        CType(Me.l, System.ComponentModel.ISupportInitialize).EndInit()
        Me.l.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStampaMagazzino, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents l As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdStampaMagazzino As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layStampaMagazzino As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdStampa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cmdValorizzazioneStampa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdValorizzazioneAnteprima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdValorizzazioneAcquistoStampa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdValorizzazioneAcquistoAnteprima As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem

End Class
