<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRCHSettings
    Inherits synoTro.CenteredForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Dim SerializableAppearanceObject2 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.spnTenderCredito = New DevExpress.XtraEditors.SpinEdit()
        Me.spnTenderCard = New DevExpress.XtraEditors.SpinEdit()
        Me.txtInFile = New DevExpress.XtraEditors.TextEdit()
        Me.txtConfString = New DevExpress.XtraEditors.TextEdit()
        Me.txtInputPath = New DevExpress.XtraEditors.ButtonEdit()
        Me.spnComPort = New DevExpress.XtraEditors.TextEdit()
        Me.txtExePath = New DevExpress.XtraEditors.ButtonEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.spnTenderCredito.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnTenderCard.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtConfString.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInputPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.spnComPort.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtExePath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = "OpenFileDialog1"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdApply)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.spnTenderCredito)
        Me.LayoutControl1.Controls.Add(Me.spnTenderCard)
        Me.LayoutControl1.Controls.Add(Me.txtInFile)
        Me.LayoutControl1.Controls.Add(Me.txtConfString)
        Me.LayoutControl1.Controls.Add(Me.txtInputPath)
        Me.LayoutControl1.Controls.Add(Me.spnComPort)
        Me.LayoutControl1.Controls.Add(Me.txtExePath)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(485, 507)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdApply
        '
        Me.cmdApply.Image = Global.synoTro.LocalizedResources.ResourceImage008
        Me.cmdApply.Location = New System.Drawing.Point(244, 457)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(229, 38)
        Me.cmdApply.StyleController = Me.LayoutControl1
        Me.cmdApply.TabIndex = 12
        Me.cmdApply.Text = "Applica le modifiche"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = Global.synoTro.LocalizedResources.ResourceImage020
        Me.cmdCancel.Location = New System.Drawing.Point(12, 457)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(228, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 11
        Me.cmdCancel.Text = "Annulla"
        '
        'spnTenderCredito
        '
        Me.spnTenderCredito.EditValue = New Decimal(New Integer() {3, 0, 0, 0})
        Me.spnTenderCredito.Location = New System.Drawing.Point(12, 272)
        Me.spnTenderCredito.Name = "spnTenderCredito"
        Me.spnTenderCredito.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spnTenderCredito.Size = New System.Drawing.Size(461, 20)
        Me.spnTenderCredito.StyleController = Me.LayoutControl1
        Me.spnTenderCredito.TabIndex = 9
        '
        'spnTenderCard
        '
        Me.spnTenderCard.EditValue = New Decimal(New Integer() {2, 0, 0, 0})
        Me.spnTenderCard.Location = New System.Drawing.Point(12, 232)
        Me.spnTenderCard.Name = "spnTenderCard"
        Me.spnTenderCard.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.spnTenderCard.Size = New System.Drawing.Size(461, 20)
        Me.spnTenderCard.StyleController = Me.LayoutControl1
        Me.spnTenderCard.TabIndex = 8
        '
        'txtInFile
        '
        Me.txtInFile.Location = New System.Drawing.Point(12, 150)
        Me.txtInFile.Name = "txtInFile"
        Me.txtInFile.Size = New System.Drawing.Size(461, 20)
        Me.txtInFile.StyleController = Me.LayoutControl1
        Me.txtInFile.TabIndex = 7
        '
        'txtConfString
        '
        Me.txtConfString.Location = New System.Drawing.Point(12, 68)
        Me.txtConfString.Name = "txtConfString"
        Me.txtConfString.Size = New System.Drawing.Size(461, 20)
        Me.txtConfString.StyleController = Me.LayoutControl1
        Me.txtConfString.TabIndex = 5
        '
        'txtInputPath
        '
        Me.txtInputPath.Location = New System.Drawing.Point(12, 108)
        Me.txtInputPath.Name = "txtInputPath"
        Me.txtInputPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Global.synoTro.LocalizedResources.ResourceImage075, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, "", Nothing, Nothing, True)})
        Me.txtInputPath.Size = New System.Drawing.Size(461, 22)
        Me.txtInputPath.StyleController = Me.LayoutControl1
        Me.txtInputPath.TabIndex = 6
        '
        'spnComPort
        '
        Me.spnComPort.EditValue = New Decimal(New Integer() {1, 0, 0, 0})
        Me.spnComPort.Location = New System.Drawing.Point(12, 28)
        Me.spnComPort.Name = "spnComPort"
        Me.spnComPort.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.spnComPort.Size = New System.Drawing.Size(461, 20)
        Me.spnComPort.StyleController = Me.LayoutControl1
        Me.spnComPort.TabIndex = 4
        '
        'txtExePath
        '
        Me.txtExePath.EditValue = String.Empty
        Me.txtExePath.Location = New System.Drawing.Point(12, 190)
        Me.txtExePath.Name = "txtExePath"
        Me.txtExePath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, "", -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, Global.synoTro.LocalizedResources.ResourceImage075, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject2, "", Nothing, Nothing, True)})
        Me.txtExePath.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.txtExePath.Size = New System.Drawing.Size(461, 22)
        Me.txtExePath.StyleController = Me.LayoutControl1
        Me.txtExePath.TabIndex = 10
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.EmptySpaceItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(485, 507)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.spnComPort
        Me.LayoutControlItem1.CustomizationFormText = "Porta COM stampante SP"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(465, 40)
        Me.LayoutControlItem1.Text = "Porta COM stampante SP"
        Me.LayoutControlItem1.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(237, 13)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtConfString
        Me.LayoutControlItem2.CustomizationFormText = "Stringa RCHConverter Custom"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 40)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(465, 40)
        Me.LayoutControlItem2.Text = "Stringa RCHConverter Custom"
        Me.LayoutControlItem2.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(237, 13)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.txtInputPath
        Me.LayoutControlItem3.CustomizationFormText = "Directory comandi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esempio: C:\dradeTor)"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 80)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(465, 42)
        Me.LayoutControlItem3.Text = "Directory comandi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(Esempio: C:\dradeTor)"
        Me.LayoutControlItem3.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(237, 13)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.txtInFile
        Me.LayoutControlItem4.CustomizationFormText = "Nome file configurazione temporaneo"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 122)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(465, 40)
        Me.LayoutControlItem4.Text = "Nome file configurazione temporaneo"
        Me.LayoutControlItem4.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(237, 13)
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.spnTenderCard
        Me.LayoutControlItem5.CustomizationFormText = "Tender CARTE"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 204)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(465, 40)
        Me.LayoutControlItem5.Text = "Tender CARTE"
        Me.LayoutControlItem5.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(237, 13)
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.spnTenderCredito
        Me.LayoutControlItem6.CustomizationFormText = "Tender CREDITO"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 244)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(465, 40)
        Me.LayoutControlItem6.Text = "Tender CREDITO"
        Me.LayoutControlItem6.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(237, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtExePath
        Me.LayoutControlItem7.CustomizationFormText = "Percorso Eseguibile RCH"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 162)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(465, 42)
        Me.LayoutControlItem7.Text = "Percorso Eseguibile RCH"
        Me.LayoutControlItem7.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(237, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.cmdCancel
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 445)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(232, 42)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.cmdApply
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(232, 445)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(233, 42)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 284)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(465, 161)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'frmRCHSettings
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(485, 507)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "frmRCHSettings"
        Me.Text = "Configurazione Ritenuta Fiscale"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.spnTenderCredito.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnTenderCard.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtConfString.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInputPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.spnComPort.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtExePath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents txtInFile As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtConfString As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtInputPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents spnTenderCredito As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spnTenderCard As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents spnComPort As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtExePath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents cmdApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
End Class
