<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmErrore
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmErrore))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtCognome = New DevExpress.XtraEditors.TextEdit()
        Me.txtNome = New DevExpress.XtraEditors.TextEdit()
        Me.cmdSalvaInUnFile = New DevExpress.XtraEditors.SimpleButton()
        Me.txtEmail = New DevExpress.XtraEditors.TextEdit()
        Me.PictureEdit1 = New DevExpress.XtraEditors.PictureEdit()
        Me.cmdApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtMessaggio = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layErrFullText = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layCancel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layOK = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblDettagli = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layIcon = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblGeneric = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.lblTitolo = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layEmailAddress = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySave = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtCognome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMessaggio.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layErrFullText, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layCancel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOK, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDettagli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblGeneric, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTitolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layEmailAddress, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtCognome)
        Me.LayoutControl1.Controls.Add(Me.txtNome)
        Me.LayoutControl1.Controls.Add(Me.cmdSalvaInUnFile)
        Me.LayoutControl1.Controls.Add(Me.txtEmail)
        Me.LayoutControl1.Controls.Add(Me.PictureEdit1)
        Me.LayoutControl1.Controls.Add(Me.cmdApply)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.txtMessaggio)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-316, 252, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(830, 440)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtCognome
        '
        Me.txtCognome.Location = New System.Drawing.Point(447, 148)
        Me.txtCognome.Name = "txtCognome"
        Me.txtCognome.Size = New System.Drawing.Size(366, 20)
        Me.txtCognome.StyleController = Me.LayoutControl1
        Me.txtCognome.TabIndex = 11
        '
        'txtNome
        '
        Me.txtNome.Location = New System.Drawing.Point(87, 148)
        Me.txtNome.Name = "txtNome"
        Me.txtNome.Size = New System.Drawing.Size(286, 20)
        Me.txtNome.StyleController = Me.LayoutControl1
        Me.txtNome.TabIndex = 10
        '
        'cmdSalvaInUnFile
        '
        Me.cmdSalvaInUnFile.Image = CType(LocalizedResources.ResourceImage108, System.Drawing.Image)
        Me.cmdSalvaInUnFile.Location = New System.Drawing.Point(276, 390)
        Me.cmdSalvaInUnFile.Name = "cmdSalvaInUnFile"
        Me.cmdSalvaInUnFile.Size = New System.Drawing.Size(234, 38)
        Me.cmdSalvaInUnFile.StyleController = Me.LayoutControl1
        Me.cmdSalvaInUnFile.TabIndex = 9
        Me.cmdSalvaInUnFile.Text = "Salva tutte le informazioni in un file"
        Me.cmdSalvaInUnFile.Visible = False
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(87, 172)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Properties.NullValuePrompt = "Inserire l'indirizzo di posta elettronica del mittente"
        Me.txtEmail.Properties.NullValuePromptShowForEmptyValue = True
        Me.txtEmail.Size = New System.Drawing.Size(726, 20)
        Me.txtEmail.StyleController = Me.LayoutControl1
        Me.txtEmail.TabIndex = 8
        '
        'PictureEdit1
        '
        Me.PictureEdit1.EditValue = LocalizedResources.ResourceImage124
        Me.PictureEdit1.Location = New System.Drawing.Point(12, 12)
        Me.PictureEdit1.Name = "PictureEdit1"
        Me.PictureEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.PictureEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.PictureEdit1.Properties.BorderStyle = DevExpress.XtraEditors.Controls.BorderStyles.NoBorder
        Me.PictureEdit1.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.PictureEdit1.Size = New System.Drawing.Size(67, 57)
        Me.PictureEdit1.StyleController = Me.LayoutControl1
        Me.PictureEdit1.TabIndex = 7
        '
        'cmdApply
        '
        Me.cmdApply.Image = CType(LocalizedResources.ResourceImage008, System.Drawing.Image)
        Me.cmdApply.Location = New System.Drawing.Point(514, 390)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(304, 38)
        Me.cmdApply.StyleController = Me.LayoutControl1
        Me.cmdApply.TabIndex = 6
        Me.cmdApply.Text = "Inviare il messaggio"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(LocalizedResources.ResourceImage020, System.Drawing.Image)
        Me.cmdCancel.Location = New System.Drawing.Point(12, 390)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(260, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancella e annulla invio"
        '
        'txtMessaggio
        '
        Me.txtMessaggio.Location = New System.Drawing.Point(12, 217)
        Me.txtMessaggio.Name = "txtMessaggio"
        Me.txtMessaggio.Size = New System.Drawing.Size(806, 169)
        Me.txtMessaggio.StyleController = Me.LayoutControl1
        Me.txtMessaggio.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layErrFullText, Me.layCancel, Me.layOK, Me.lblDettagli, Me.layIcon, Me.lblGeneric, Me.lblTitolo, Me.LayoutControlGroup2, Me.laySave})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(830, 440)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layErrFullText
        '
        Me.layErrFullText.Control = Me.txtMessaggio
        Me.layErrFullText.CustomizationFormText = "Area di lavoro"
        Me.layErrFullText.Location = New System.Drawing.Point(0, 189)
        Me.layErrFullText.MinSize = New System.Drawing.Size(124, 36)
        Me.layErrFullText.Name = "Area di lavoro"
        Me.layErrFullText.Size = New System.Drawing.Size(810, 189)
        Me.layErrFullText.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layErrFullText.Text = "Area di lavoro"
        Me.layErrFullText.TextLocation = DevExpress.Utils.Locations.Top
        Me.layErrFullText.TextSize = New System.Drawing.Size(738, 13)
        '
        'layCancel
        '
        Me.layCancel.BestFitWeight = 33
        Me.layCancel.Control = Me.cmdCancel
        Me.layCancel.CustomizationFormText = "Cancella"
        Me.layCancel.Location = New System.Drawing.Point(0, 378)
        Me.layCancel.Name = "Cancella"
        Me.layCancel.Size = New System.Drawing.Size(264, 42)
        Me.layCancel.Text = "Cancella"
        Me.layCancel.TextSize = New System.Drawing.Size(0, 0)
        Me.layCancel.TextToControlDistance = 0
        Me.layCancel.TextVisible = False
        '
        'layOK
        '
        Me.layOK.BestFitWeight = 33
        Me.layOK.Control = Me.cmdApply
        Me.layOK.CustomizationFormText = "OK"
        Me.layOK.Location = New System.Drawing.Point(502, 378)
        Me.layOK.Name = "OK"
        Me.layOK.Size = New System.Drawing.Size(308, 42)
        Me.layOK.Text = "OK"
        Me.layOK.TextSize = New System.Drawing.Size(0, 0)
        Me.layOK.TextToControlDistance = 0
        Me.layOK.TextVisible = False
        '
        'lblDettagli
        '
        Me.lblDettagli.AllowHotTrack = False
        Me.lblDettagli.AllowHtmlStringInCaption = True
        Me.lblDettagli.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblDettagli.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblDettagli.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblDettagli.CustomizationFormText = "lblDettagli"
        Me.lblDettagli.Location = New System.Drawing.Point(71, 0)
        Me.lblDettagli.MinSize = New System.Drawing.Size(112, 17)
        Me.lblDettagli.Name = "lblDettagli"
        Me.lblDettagli.Padding = New DevExpress.XtraLayout.Utils.Padding(10, 2, 2, 2)
        Me.lblDettagli.Size = New System.Drawing.Size(739, 61)
        Me.lblDettagli.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblDettagli.Text = "lblDettagli"
        Me.lblDettagli.TextSize = New System.Drawing.Size(738, 13)
        '
        'layIcon
        '
        Me.layIcon.Control = Me.PictureEdit1
        Me.layIcon.CustomizationFormText = "layIcon"
        Me.layIcon.Location = New System.Drawing.Point(0, 0)
        Me.layIcon.MinSize = New System.Drawing.Size(24, 24)
        Me.layIcon.Name = "layIcon"
        Me.layIcon.Size = New System.Drawing.Size(71, 61)
        Me.layIcon.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layIcon.Text = "layIcon"
        Me.layIcon.TextSize = New System.Drawing.Size(0, 0)
        Me.layIcon.TextToControlDistance = 0
        Me.layIcon.TextVisible = False
        '
        'lblGeneric
        '
        Me.lblGeneric.AllowHotTrack = False
        Me.lblGeneric.AllowHtmlStringInCaption = True
        Me.lblGeneric.AppearanceItemCaption.Options.UseTextOptions = True
        Me.lblGeneric.AppearanceItemCaption.TextOptions.VAlignment = DevExpress.Utils.VertAlignment.Top
        Me.lblGeneric.AppearanceItemCaption.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.lblGeneric.CustomizationFormText = "lblGeneric"
        Me.lblGeneric.Location = New System.Drawing.Point(0, 86)
        Me.lblGeneric.MaxSize = New System.Drawing.Size(700, 0)
        Me.lblGeneric.MinSize = New System.Drawing.Size(100, 17)
        Me.lblGeneric.Name = "lblGeneric"
        Me.lblGeneric.Size = New System.Drawing.Size(810, 45)
        Me.lblGeneric.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.lblGeneric.Text = resources.GetString("laySave.Text")
        Me.lblGeneric.TextSize = New System.Drawing.Size(738, 26)
        '
        'lblTitolo
        '
        Me.lblTitolo.AllowHotTrack = False
        Me.lblTitolo.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitolo.AppearanceItemCaption.Options.UseFont = True
        Me.lblTitolo.CustomizationFormText = "lblTitolo"
        Me.lblTitolo.Location = New System.Drawing.Point(0, 61)
        Me.lblTitolo.Name = "lblTitolo"
        Me.lblTitolo.Size = New System.Drawing.Size(810, 25)
        Me.lblTitolo.Text = "lblTitolo"
        Me.lblTitolo.TextSize = New System.Drawing.Size(738, 21)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Informazioni sul contatto"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.layEmailAddress, Me.LayoutControlItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 131)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 2, 2)
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(810, 58)
        Me.LayoutControlGroup2.Text = "Informazioni sul contatto"
        Me.LayoutControlGroup2.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.txtNome
        Me.LayoutControlItem1.CustomizationFormText = "Nome/Ditta"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "Nome/Ditta"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(360, 24)
        Me.LayoutControlItem1.Text = "Nome/Ditta"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(67, 13)
        '
        'layEmailAddress
        '
        Me.layEmailAddress.Control = Me.txtEmail
        Me.layEmailAddress.CustomizationFormText = "Indirizzo email"
        Me.layEmailAddress.Location = New System.Drawing.Point(0, 24)
        Me.layEmailAddress.Name = "Indirizzo email"
        Me.layEmailAddress.Size = New System.Drawing.Size(800, 24)
        Me.layEmailAddress.Text = "Indirizzo email"
        Me.layEmailAddress.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtCognome
        Me.LayoutControlItem2.CustomizationFormText = "Cognome*"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(360, 0)
        Me.LayoutControlItem2.Name = "lciCognome"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(440, 24)
        Me.LayoutControlItem2.Text = "Cognome*"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(67, 13)
        '
        'laySave
        '
        Me.laySave.BestFitWeight = 33
        Me.laySave.Control = Me.cmdSalvaInUnFile
        Me.laySave.CustomizationFormText = "layIcon"
        Me.laySave.Location = New System.Drawing.Point(264, 378)
        Me.laySave.Name = "layIcon"
        Me.laySave.Size = New System.Drawing.Size(238, 42)
        Me.laySave.Text = "layIcon"
        Me.laySave.TextSize = New System.Drawing.Size(0, 0)
        Me.laySave.TextToControlDistance = 0
        Me.laySave.TextVisible = False
        Me.laySave.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        '
        'frmErrore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 440)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmErrore"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "frmErrore"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtCognome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNome.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtEmail.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMessaggio.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layErrFullText, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layCancel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOK, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDettagli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIcon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblGeneric, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTitolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layEmailAddress, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layCancel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layOK As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents PictureEdit1 As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents lblDettagli As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents layIcon As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtEmail As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cmdSalvaInUnFile As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents laySave As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtMessaggio As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents layErrFullText As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblGeneric As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents txtCognome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNome As DevExpress.XtraEditors.TextEdit
    Friend WithEvents lblTitolo As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layEmailAddress As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
End Class
