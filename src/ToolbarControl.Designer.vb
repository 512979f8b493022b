<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ToolbarControl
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
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip2 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem3 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip4 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipItem4 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip5 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem5 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdCopia = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAddNew = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEdit = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdDelete = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdMore = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.cmdLock = New DevExpress.XtraEditors.CheckButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.laySearch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layLock = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layMore = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDelete = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layEdit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layNew = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layCopy = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FlyoutPanel1 = New DevExpress.Utils.FlyoutPanel()
        Me.FlyoutPanelControl1 = New DevExpress.Utils.FlyoutPanelControl()
        Me.UcShowMore1 = New ActionPanel()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySearch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layMore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDelete, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layNew, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCopy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanel1.SuspendLayout()
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlyoutPanelControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdCopia)
        Me.LayoutControl1.Controls.Add(Me.cmdAddNew)
        Me.LayoutControl1.Controls.Add(Me.cmdEdit)
        Me.LayoutControl1.Controls.Add(Me.cmdDelete)
        Me.LayoutControl1.Controls.Add(Me.cmdMore)
        Me.LayoutControl1.Controls.Add(Me.SearchControl1)
        Me.LayoutControl1.Controls.Add(Me.cmdLock)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(971, 335, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(949, 59)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdCopia
        '
        Me.cmdCopia.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdCopia.Appearance.Options.UseFont = True
        Me.cmdCopia.Image = LocalizedResources.ResourceImage037
        Me.cmdCopia.Location = New System.Drawing.Point(123, 12)
        Me.cmdCopia.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdCopia.Name = "cmdCopia"
        Me.cmdCopia.Size = New System.Drawing.Size(112, 38)
        Me.cmdCopia.StyleController = Me.LayoutControl1
        ToolTipItem1.Text = "Aggiungi Servizio a cliente collegato"
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdCopia.SuperTip = SuperToolTip1
        Me.cmdCopia.TabIndex = 18
        Me.cmdCopia.Text = "Copia"
        '
        'cmdAddNew
        '
        Me.cmdAddNew.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdAddNew.Appearance.Options.UseFont = True
        Me.cmdAddNew.Image = LocalizedResources.ResourceImage093
        Me.cmdAddNew.Location = New System.Drawing.Point(12, 12)
        Me.cmdAddNew.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdAddNew.Name = "cmdAddNew"
        Me.cmdAddNew.Size = New System.Drawing.Size(107, 38)
        Me.cmdAddNew.StyleController = Me.LayoutControl1
        ToolTipItem2.Text = "Aggiungi Servizio a cliente collegato"
        SuperToolTip2.Items.Add(ToolTipItem2)
        Me.cmdAddNew.SuperTip = SuperToolTip2
        Me.cmdAddNew.TabIndex = 12
        Me.cmdAddNew.Text = "Nuovo"
        '
        'cmdEdit
        '
        Me.cmdEdit.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdEdit.Appearance.Options.UseFont = True
        Me.cmdEdit.Image = LocalizedResources.ResourceImage091
        Me.cmdEdit.Location = New System.Drawing.Point(239, 12)
        Me.cmdEdit.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(97, 38)
        Me.cmdEdit.StyleController = Me.LayoutControl1
        ToolTipItem3.Text = "Modifica Movimento selezionato"
        SuperToolTip3.Items.Add(ToolTipItem3)
        Me.cmdEdit.SuperTip = SuperToolTip3
        Me.cmdEdit.TabIndex = 13
        Me.cmdEdit.Text = "Modifica"
        '
        'cmdDelete
        '
        Me.cmdDelete.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdDelete.Appearance.Options.UseFont = True
        Me.cmdDelete.Image = LocalizedResources.ResourceImage121
        Me.cmdDelete.Location = New System.Drawing.Point(340, 12)
        Me.cmdDelete.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(87, 38)
        Me.cmdDelete.StyleController = Me.LayoutControl1
        ToolTipItem4.Text = "Cancella Movimento selezionato"
        SuperToolTip4.Items.Add(ToolTipItem4)
        Me.cmdDelete.SuperTip = SuperToolTip4
        Me.cmdDelete.TabIndex = 14
        Me.cmdDelete.Text = "Cancella"
        '
        'cmdMore
        '
        Me.cmdMore.Image = LocalizedResources.ResourceImage083
        Me.cmdMore.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdMore.Location = New System.Drawing.Point(518, 12)
        Me.cmdMore.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdMore.Name = "cmdMore"
        Me.cmdMore.Size = New System.Drawing.Size(38, 38)
        Me.cmdMore.StyleController = Me.LayoutControl1
        Me.cmdMore.TabIndex = 17
        '
        'SearchControl1
        '
        Me.SearchControl1.Location = New System.Drawing.Point(602, 12)
        Me.SearchControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.SearchControl1.MinimumSize = New System.Drawing.Size(0, 38)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, LocalizedResources.ResourceImage023, True, True), New DevExpress.XtraEditors.Repository.SearchButton(48, DevExpress.XtraEditors.ImageLocation.MiddleCenter, LocalizedResources.ResourceImage111, True, True)})
        Me.SearchControl1.Properties.NullValuePrompt = "Ricerca in Movimenti"
        Me.SearchControl1.Size = New System.Drawing.Size(335, 27)
        Me.SearchControl1.StyleController = Me.LayoutControl1
        Me.SearchControl1.TabIndex = 15
        '
        'cmdLock
        '
        Me.cmdLock.Checked = True
        Me.cmdLock.Image = LocalizedResources.ResourceImage076
        Me.cmdLock.Location = New System.Drawing.Point(560, 12)
        Me.cmdLock.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdLock.MaximumSize = New System.Drawing.Size(49, 0)
        Me.cmdLock.Name = "cmdLock"
        Me.cmdLock.Size = New System.Drawing.Size(38, 38)
        Me.cmdLock.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Aggiornamento automatico"
        ToolTipItem5.LeftIndent = 6
        ToolTipItem5.Text = "Clicca per attivare oppure disattivare il blocco aggiornamento automatico"
        SuperToolTip5.Items.Add(ToolTipTitleItem1)
        SuperToolTip5.Items.Add(ToolTipItem5)
        Me.cmdLock.SuperTip = SuperToolTip5
        Me.cmdLock.TabIndex = 16
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.laySearch, Me.layLock, Me.layMore, Me.layDelete, Me.layEdit, Me.layNew, Me.EmptySpaceItem1, Me.layCopy})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 10, 10, 0)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(949, 59)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'laySearch
        '
        Me.laySearch.Control = Me.SearchControl1
        Me.laySearch.ControlAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.laySearch.CustomizationFormText = "laySearch"
        Me.laySearch.Location = New System.Drawing.Point(590, 0)
        Me.laySearch.Name = "laySearch"
        Me.laySearch.Size = New System.Drawing.Size(339, 49)
        Me.laySearch.Text = "laySearch"
        Me.laySearch.TextSize = New System.Drawing.Size(0, 0)
        Me.laySearch.TextToControlDistance = 0
        Me.laySearch.TextVisible = False
        '
        'layLock
        '
        Me.layLock.Control = Me.cmdLock
        Me.layLock.CustomizationFormText = "layLock"
        Me.layLock.Location = New System.Drawing.Point(548, 0)
        Me.layLock.MaxSize = New System.Drawing.Size(42, 42)
        Me.layLock.MinSize = New System.Drawing.Size(42, 42)
        Me.layLock.Name = "layLock"
        Me.layLock.Size = New System.Drawing.Size(42, 49)
        Me.layLock.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layLock.Text = "layLock"
        Me.layLock.TextSize = New System.Drawing.Size(0, 0)
        Me.layLock.TextToControlDistance = 0
        Me.layLock.TextVisible = False
        '
        'layMore
        '
        Me.layMore.Control = Me.cmdMore
        Me.layMore.CustomizationFormText = "layMore"
        Me.layMore.Location = New System.Drawing.Point(506, 0)
        Me.layMore.MaxSize = New System.Drawing.Size(42, 42)
        Me.layMore.MinSize = New System.Drawing.Size(42, 42)
        Me.layMore.Name = "layMore"
        Me.layMore.Size = New System.Drawing.Size(42, 49)
        Me.layMore.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layMore.Text = "layMore"
        Me.layMore.TextSize = New System.Drawing.Size(0, 0)
        Me.layMore.TextToControlDistance = 0
        Me.layMore.TextVisible = False
        '
        'layDelete
        '
        Me.layDelete.Control = Me.cmdDelete
        Me.layDelete.CustomizationFormText = "layDelete"
        Me.layDelete.Location = New System.Drawing.Point(328, 0)
        Me.layDelete.Name = "layDelete"
        Me.layDelete.Size = New System.Drawing.Size(91, 49)
        Me.layDelete.Text = "layDelete"
        Me.layDelete.TextSize = New System.Drawing.Size(0, 0)
        Me.layDelete.TextToControlDistance = 0
        Me.layDelete.TextVisible = False
        '
        'layEdit
        '
        Me.layEdit.Control = Me.cmdEdit
        Me.layEdit.CustomizationFormText = "layEdit"
        Me.layEdit.Location = New System.Drawing.Point(227, 0)
        Me.layEdit.Name = "layEdit"
        Me.layEdit.Size = New System.Drawing.Size(101, 49)
        Me.layEdit.Text = "layEdit"
        Me.layEdit.TextSize = New System.Drawing.Size(0, 0)
        Me.layEdit.TextToControlDistance = 0
        Me.layEdit.TextVisible = False
        '
        'layNew
        '
        Me.layNew.Control = Me.cmdAddNew
        Me.layNew.CustomizationFormText = "layNew"
        Me.layNew.Location = New System.Drawing.Point(0, 0)
        Me.layNew.Name = "layNew"
        Me.layNew.Size = New System.Drawing.Size(111, 49)
        Me.layNew.Text = "layNew"
        Me.layNew.TextSize = New System.Drawing.Size(0, 0)
        Me.layNew.TextToControlDistance = 0
        Me.layNew.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(419, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(87, 49)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layCopy
        '
        Me.layCopy.Control = Me.cmdCopia
        Me.layCopy.CustomizationFormText = "layCopy"
        Me.layCopy.Location = New System.Drawing.Point(111, 0)
        Me.layCopy.Name = "layCopy"
        Me.layCopy.Size = New System.Drawing.Size(116, 49)
        Me.layCopy.Text = "layCopy"
        Me.layCopy.TextSize = New System.Drawing.Size(0, 0)
        Me.layCopy.TextToControlDistance = 0
        Me.layCopy.TextVisible = False
        '
        'FlyoutPanel1
        '
        Me.FlyoutPanel1.Controls.Add(Me.FlyoutPanelControl1)
        Me.FlyoutPanel1.Location = New System.Drawing.Point(431, -19)
        Me.FlyoutPanel1.Name = "FlyoutPanel1"
        Me.FlyoutPanel1.OptionsButtonPanel.ButtonPanelContentAlignment = System.Drawing.ContentAlignment.MiddleCenter
        Me.FlyoutPanel1.OptionsButtonPanel.Buttons.AddRange(New DevExpress.XtraEditors.ButtonPanel.IBaseButton() {New DevExpress.Utils.PeekFormButton()})
        Me.FlyoutPanel1.OwnerControl = Me.cmdMore
        Me.FlyoutPanel1.Size = New System.Drawing.Size(86, 97)
        Me.FlyoutPanel1.TabIndex = 13
        '
        'FlyoutPanelControl1
        '
        Me.FlyoutPanelControl1.Controls.Add(Me.UcShowMore1)
        Me.FlyoutPanelControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlyoutPanelControl1.FlyoutPanel = Me.FlyoutPanel1
        Me.FlyoutPanelControl1.Location = New System.Drawing.Point(0, 0)
        Me.FlyoutPanelControl1.Name = "FlyoutPanelControl1"
        Me.FlyoutPanelControl1.Size = New System.Drawing.Size(86, 97)
        Me.FlyoutPanelControl1.TabIndex = 0
        '
        'UcShowMore1
        '
        Me.UcShowMore1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcShowMore1.Location = New System.Drawing.Point(2, 2)
        Me.UcShowMore1.Name = "UcShowMore1"
        Me.UcShowMore1.Size = New System.Drawing.Size(82, 93)
        Me.UcShowMore1.TabIndex = 0
        '
        'ToolbarControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.FlyoutPanel1)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ToolbarControl"
        Me.Size = New System.Drawing.Size(949, 59)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySearch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layMore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDelete, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEdit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layNew, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCopy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FlyoutPanel1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanel1.ResumeLayout(False)
        CType(Me.FlyoutPanelControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlyoutPanelControl1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdAddNew As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdEdit As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdDelete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdMore As DevExpress.XtraEditors.SimpleButton
    Public WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents cmdLock As DevExpress.XtraEditors.CheckButton
    Friend WithEvents laySearch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layLock As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layMore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layDelete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layEdit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layNew As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents FlyoutPanel1 As DevExpress.Utils.FlyoutPanel
    Friend WithEvents FlyoutPanelControl1 As DevExpress.Utils.FlyoutPanelControl
    Friend WithEvents UcShowMore1 As ActionPanel
    Friend WithEvents cmdCopia As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layCopy As DevExpress.XtraLayout.LayoutControlItem

End Class
