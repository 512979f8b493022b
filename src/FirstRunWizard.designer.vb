<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FirstRunWizard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FirstRunWizard))
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage
        Me.WizardPage1 = New DevExpress.XtraWizard.WizardPage
        Me.rdgidArticolo = New DevExpress.XtraEditors.RadioGroup
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage
        Me.WizardPage2 = New DevExpress.XtraWizard.WizardPage
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl
        Me.LabelControl3 = New DevExpress.XtraEditors.LabelControl
        Me.txtScontrinPath = New DevExpress.XtraEditors.ButtonEdit
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem
        Me.dlgChooseFolder = New System.Windows.Forms.FolderBrowserDialog
        Me.LabelControl4 = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem
        Me.HyperLinkEdit1 = New DevExpress.XtraEditors.HyperLinkEdit
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LabelControl2 = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem
        Me.HyperLinkEdit2 = New DevExpress.XtraEditors.HyperLinkEdit
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LayoutControlItem17 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LabelControl10 = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem
        Me.HyperLinkEdit6 = New DevExpress.XtraEditors.HyperLinkEdit
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LabelControl8 = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem
        Me.HyperLinkEdit4 = New DevExpress.XtraEditors.HyperLinkEdit
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LabelControl5 = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem
        Me.LabelControl9 = New DevExpress.XtraEditors.LabelControl
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem
        Me.HyperLinkEdit5 = New DevExpress.XtraEditors.HyperLinkEdit
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem
        Me.HyperLinkEdit3 = New DevExpress.XtraEditors.HyperLinkEdit
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.WizardPage1.SuspendLayout()
        CType(Me.rdgidArticolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardPage2.SuspendLayout()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtScontrinPath.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit2.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit6.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit4.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit5.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HyperLinkEdit3.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.CancelText = Global.synoTro.My.Resources.Language.Annulla
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage1)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Controls.Add(Me.WizardPage2)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = Global.synoTro.My.Resources.Language.OK
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WizardControl1.MinimumSize = New System.Drawing.Size(150, 162)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = Global.synoTro.My.Resources.Language.Successivo
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.WizardPage1, Me.WizardPage2, Me.CompletionWizardPage1})
        Me.WizardControl1.PreviousText = Global.synoTro.My.Resources.Language.Precedente
        Me.WizardControl1.Size = New System.Drawing.Size(724, 476)
        Me.WizardControl1.Text = Global.synoTro.My.Resources.Language.OK
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = Global.synoTro.My.Resources.Language.Introduzione
        Me.WelcomeWizardPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(507, 343)
        Me.WelcomeWizardPage1.Text = Global.synoTro.My.Resources.Language.OK
        '
        'WizardPage1
        '
        Me.WizardPage1.Controls.Add(Me.rdgidArticolo)
        Me.WizardPage1.Controls.Add(Me.LabelControl1)
        Me.WizardPage1.DescriptionText = Global.synoTro.My.Resources.Language.Impostazionidelprogramma
        Me.WizardPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WizardPage1.Name = "WizardPage1"
        Me.WizardPage1.Size = New System.Drawing.Size(692, 331)
        Me.WizardPage1.Text = Global.synoTro.My.Resources.Language.Programma
        '
        'rdgidArticolo
        '
        Me.rdgidArticolo.Dock = System.Windows.Forms.DockStyle.Fill
        Me.rdgidArticolo.EditValue = True
        Me.rdgidArticolo.Location = New System.Drawing.Point(0, 104)
        Me.rdgidArticolo.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.rdgidArticolo.Name = "rdgidArticolo"
        Me.rdgidArticolo.Properties.Items.AddRange(New DevExpress.XtraEditors.Controls.RadioGroupItem() {New DevExpress.XtraEditors.Controls.RadioGroupItem(True, "Stampa con formattazione estesa"), New DevExpress.XtraEditors.Controls.RadioGroupItem(False, "Stampa formato compatto")})
        Me.rdgidArticolo.Size = New System.Drawing.Size(692, 227)
        Me.rdgidArticolo.TabIndex = 2
        '
        'LabelControl1
        '
        Me.LabelControl1.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl1.Dock = System.Windows.Forms.DockStyle.Top
        Me.LabelControl1.Location = New System.Drawing.Point(0, 0)
        Me.LabelControl1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(692, 104)
        Me.LabelControl1.TabIndex = 3
        Me.LabelControl1.Text = resources.GetString("LabelControl1.Text")
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = Global.synoTro.My.Resources.Language.Questopassisticostituisceilprimoavvioche
        Me.CompletionWizardPage1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = Global.synoTro.My.Resources.Language.Cliccandofinepuoiiniziareautilizzareicasinodel
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(507, 343)
        Me.CompletionWizardPage1.Text = Global.synoTro.My.Resources.Language.Fine
        '
        'WizardPage2
        '
        Me.WizardPage2.Controls.Add(Me.LayoutControl1)
        Me.WizardPage2.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.WizardPage2.Name = "WizardPage2"
        Me.WizardPage2.Size = New System.Drawing.Size(692, 331)
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.HyperLinkEdit3)
        Me.LayoutControl1.Controls.Add(Me.HyperLinkEdit5)
        Me.LayoutControl1.Controls.Add(Me.LabelControl9)
        Me.LayoutControl1.Controls.Add(Me.LabelControl5)
        Me.LayoutControl1.Controls.Add(Me.HyperLinkEdit4)
        Me.LayoutControl1.Controls.Add(Me.LabelControl8)
        Me.LayoutControl1.Controls.Add(Me.HyperLinkEdit6)
        Me.LayoutControl1.Controls.Add(Me.LabelControl10)
        Me.LayoutControl1.Controls.Add(Me.HyperLinkEdit2)
        Me.LayoutControl1.Controls.Add(Me.LabelControl2)
        Me.LayoutControl1.Controls.Add(Me.HyperLinkEdit1)
        Me.LayoutControl1.Controls.Add(Me.LabelControl4)
        Me.LayoutControl1.Controls.Add(Me.LabelControl3)
        Me.LayoutControl1.Controls.Add(Me.txtScontrinPath)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(692, 331)
        Me.LayoutControl1.TabIndex = 7
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LabelControl3
        '
        Me.LabelControl3.Location = New System.Drawing.Point(12, 12)
        Me.LabelControl3.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.LabelControl3.Name = "LabelControl3"
        Me.LabelControl3.Size = New System.Drawing.Size(392, 13)
        Me.LabelControl3.StyleController = Me.LayoutControl1
        Me.LabelControl3.TabIndex = 6
        Me.LabelControl3.Text = "Per utilizzare dradeTor devi stabilire un percorso dove verranno salvate le stampe d" & _
            "egli scontrini."
        '
        'txtScontrinPath
        '
        Me.txtScontrinPath.Location = New System.Drawing.Point(12, 29)
        Me.txtScontrinPath.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.txtScontrinPath.Name = "txtScontrinPath"
        Me.txtScontrinPath.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton()})
        Me.txtScontrinPath.Size = New System.Drawing.Size(668, 20)
        Me.txtScontrinPath.StyleController = Me.LayoutControl1
        Me.txtScontrinPath.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlItem3, Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13, Me.LayoutControlItem14})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(692, 331)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.LabelControl3
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(672, 17)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.txtScontrinPath
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 17)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(672, 24)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(0, 300)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(672, 11)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'dlgChooseFolder
        '
        Me.dlgChooseFolder.ShowNewFolderButton = False
        '
        'LabelControl4
        '
        Me.LabelControl4.AllowHtmlString = True
        Me.LabelControl4.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl4.Cursor = System.Windows.Forms.Cursors.Default
        Me.LabelControl4.Location = New System.Drawing.Point(12, 53)
        Me.LabelControl4.Name = "LabelControl4"
        Me.LabelControl4.Size = New System.Drawing.Size(668, 26)
        Me.LabelControl4.StyleController = Me.LayoutControl1
        Me.LabelControl4.TabIndex = 3
        Me.LabelControl4.Text = "Gli scontrini dei casini di eTargetDiner saranno stampati in formato Pdf<br>(Porta" & _
            "ble Document Format)."
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.LabelControl4
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 41)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(672, 30)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'HyperLinkEdit1
        '
        Me.HyperLinkEdit1.EditValue = "Documento Pdf -Target Print : Generic / Text Only"
        Me.HyperLinkEdit1.Location = New System.Drawing.Point(12, 83)
        Me.HyperLinkEdit1.Name = "HyperLinkEdit1"
        Me.HyperLinkEdit1.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit1.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit1.Properties.Caption = "Verifica che la stampate dati stia nel trey 'Generic'"
        Me.HyperLinkEdit1.Size = New System.Drawing.Size(668, 20)
        Me.HyperLinkEdit1.StyleController = Me.LayoutControl1
        Me.HyperLinkEdit1.TabIndex = 5
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.HyperLinkEdit1
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(0, 71)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(672, 24)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LabelControl2
        '
        Me.LabelControl2.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl2.Location = New System.Drawing.Point(12, 107)
        Me.LabelControl2.Name = "LabelControl2"
        Me.LabelControl2.Size = New System.Drawing.Size(668, 13)
        Me.LabelControl2.StyleController = Me.LayoutControl1
        Me.LabelControl2.TabIndex = 6
        Me.LabelControl2.Text = "L'utilizzo di Pdf, richiede la presenza di Adobe Acrobat Reader."
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.LabelControl2
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 95)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(672, 17)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'HyperLinkEdit2
        '
        Me.HyperLinkEdit2.EditValue = "eTargetDiner.pdf"
        Me.HyperLinkEdit2.Location = New System.Drawing.Point(12, 124)
        Me.HyperLinkEdit2.Name = "HyperLinkEdit2"
        Me.HyperLinkEdit2.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit2.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit2.Properties.Caption = "Verifica che il file stia sul tuo desktop"
        Me.HyperLinkEdit2.Size = New System.Drawing.Size(668, 20)
        Me.HyperLinkEdit2.StyleController = Me.LayoutControl1
        Me.HyperLinkEdit2.TabIndex = 8
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.HyperLinkEdit2
        Me.LayoutControlItem6.CustomizationFormText = "LayoutControlItem6"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 112)
        Me.LayoutControlItem6.Name = "LayoutControlItem6"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(672, 24)
        Me.LayoutControlItem6.Text = "LayoutControlItem6"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem6.TextToControlDistance = 0
        Me.LayoutControlItem6.TextVisible = False
        '
        'LayoutControlItem17
        '
        Me.LayoutControlItem17.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem17.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem17.Name = "LayoutControlItem7"
        Me.LayoutControlItem17.Size = New System.Drawing.Size(589, 17)
        Me.LayoutControlItem17.Text = "LayoutControlItem7"
        Me.LayoutControlItem17.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem17.TextToControlDistance = 0
        Me.LayoutControlItem17.TextVisible = False
        '
        'LabelControl10
        '
        Me.LabelControl10.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl10.Location = New System.Drawing.Point(12, 148)
        Me.LabelControl10.Name = "LabelControl10"
        Me.LabelControl10.Size = New System.Drawing.Size(668, 13)
        Me.LabelControl10.StyleController = Me.LayoutControl1
        Me.LabelControl10.TabIndex = 11
        Me.LabelControl10.Text = "- MS Word Doc -Target Print : <volloc locale>Numeroscontrino.doc"
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.LabelControl10
        Me.LayoutControlItem7.CustomizationFormText = "LayoutControlItem7"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem7.Name = "LayoutControlItem7"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(672, 17)
        Me.LayoutControlItem7.Text = "LayoutControlItem7"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem7.TextToControlDistance = 0
        Me.LayoutControlItem7.TextVisible = False
        '
        'HyperLinkEdit6
        '
        Me.HyperLinkEdit6.EditValue = "304800251.doc"
        Me.HyperLinkEdit6.Location = New System.Drawing.Point(12, 165)
        Me.HyperLinkEdit6.Name = "HyperLinkEdit6"
        Me.HyperLinkEdit6.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit6.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit6.Properties.Caption = "Verifica che il file sia stato salvato nel percorso indicato"
        Me.HyperLinkEdit6.Size = New System.Drawing.Size(668, 20)
        Me.HyperLinkEdit6.StyleController = Me.LayoutControl1
        Me.HyperLinkEdit6.TabIndex = 14
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.HyperLinkEdit6
        Me.LayoutControlItem8.CustomizationFormText = "LayoutControlItem8"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 153)
        Me.LayoutControlItem8.Name = "LayoutControlItem8"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(672, 24)
        Me.LayoutControlItem8.Text = "LayoutControlItem8"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem8.TextToControlDistance = 0
        Me.LayoutControlItem8.TextVisible = False
        '
        'LabelControl8
        '
        Me.LabelControl8.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl8.Location = New System.Drawing.Point(12, 189)
        Me.LabelControl8.Name = "LabelControl8"
        Me.LabelControl8.Size = New System.Drawing.Size(668, 13)
        Me.LabelControl8.StyleController = Me.LayoutControl1
        Me.LabelControl8.TabIndex = 10
        Me.LabelControl8.Text = "Verifica che riesci a vedere il contenuto del file aprendolo con Work."
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.LabelControl8
        Me.LayoutControlItem9.CustomizationFormText = "LayoutControlItem9"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 177)
        Me.LayoutControlItem9.Name = "LayoutControlItem9"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(672, 17)
        Me.LayoutControlItem9.Text = "LayoutControlItem9"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem9.TextToControlDistance = 0
        Me.LayoutControlItem9.TextVisible = False
        '
        'HyperLinkEdit4
        '
        Me.HyperLinkEdit4.EditValue = "Get-Printer - Target Print : PR-15"
        Me.HyperLinkEdit4.Location = New System.Drawing.Point(12, 206)
        Me.HyperLinkEdit4.Name = "HyperLinkEdit4"
        Me.HyperLinkEdit4.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit4.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit4.Properties.Caption = "Se il cassetto della cassa è agganciato al pematico fisico deve rispondere al (PR-" & _
            "15)"
        Me.HyperLinkEdit4.Size = New System.Drawing.Size(668, 20)
        Me.HyperLinkEdit4.StyleController = Me.LayoutControl1
        Me.HyperLinkEdit4.TabIndex = 11
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.HyperLinkEdit4
        Me.LayoutControlItem10.CustomizationFormText = "LayoutControlItem10"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 194)
        Me.LayoutControlItem10.Name = "LayoutControlItem10"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(672, 24)
        Me.LayoutControlItem10.Text = "LayoutControlItem10"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem10.TextToControlDistance = 0
        Me.LayoutControlItem10.TextVisible = False
        '
        'LabelControl5
        '
        Me.LabelControl5.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl5.Location = New System.Drawing.Point(12, 271)
        Me.LabelControl5.Name = "LabelControl5"
        Me.LabelControl5.Size = New System.Drawing.Size(668, 13)
        Me.LabelControl5.StyleController = Me.LayoutControl1
        Me.LabelControl5.TabIndex = 7
        Me.LabelControl5.Text = "Clicca su (OK) per creare il file di esempio per verifcare che la stamante stia s" & _
            "alvando correttamente il file sulla tua scrivania."
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.LabelControl5
        Me.LayoutControlItem11.CustomizationFormText = "LayoutControlItem11"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 259)
        Me.LayoutControlItem11.Name = "LayoutControlItem11"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(672, 17)
        Me.LayoutControlItem11.Text = "LayoutControlItem11"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LabelControl9
        '
        Me.LabelControl9.AllowHtmlString = True
        Me.LabelControl9.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Vertical
        Me.LabelControl9.Location = New System.Drawing.Point(12, 230)
        Me.LabelControl9.Name = "LabelControl9"
        Me.LabelControl9.Size = New System.Drawing.Size(668, 13)
        Me.LabelControl9.StyleController = Me.LayoutControl1
        Me.LabelControl9.TabIndex = 12
        Me.LabelControl9.Text = "Se non hai la stampate permatica fisca abilita la stampante (<FILE>). La cartella" & _
            " deve essere condivisa sulla rete e deve avere nelle proprietà->condivisione il " & _
            "permesso di scrittura"
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.LabelControl9
        Me.LayoutControlItem12.CustomizationFormText = "LayoutControlItem12"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(0, 218)
        Me.LayoutControlItem12.Name = "LayoutControlItem12"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(672, 17)
        Me.LayoutControlItem12.Text = "LayoutControlItem12"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'HyperLinkEdit5
        '
        Me.HyperLinkEdit5.EditValue = ""
        Me.HyperLinkEdit5.Location = New System.Drawing.Point(12, 247)
        Me.HyperLinkEdit5.Name = "HyperLinkEdit5"
        Me.HyperLinkEdit5.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit5.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit5.Properties.Caption = ""
        Me.HyperLinkEdit5.Size = New System.Drawing.Size(668, 20)
        Me.HyperLinkEdit5.StyleController = Me.LayoutControl1
        Me.HyperLinkEdit5.TabIndex = 13
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.HyperLinkEdit5
        Me.LayoutControlItem13.CustomizationFormText = "LayoutControlItem13"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 235)
        Me.LayoutControlItem13.Name = "LayoutControlItem13"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(672, 24)
        Me.LayoutControlItem13.Text = "LayoutControlItem13"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem13.TextToControlDistance = 0
        Me.LayoutControlItem13.TextVisible = False
        '
        'HyperLinkEdit3
        '
        Me.HyperLinkEdit3.EditValue = "Get-Printer - Other Print Assigned: All models of PR-25R MkIIR"
        Me.HyperLinkEdit3.Location = New System.Drawing.Point(12, 288)
        Me.HyperLinkEdit3.Name = "HyperLinkEdit3"
        Me.HyperLinkEdit3.Properties.Appearance.BackColor = System.Drawing.Color.Transparent
        Me.HyperLinkEdit3.Properties.Appearance.Options.UseBackColor = True
        Me.HyperLinkEdit3.Properties.Caption = "Se hai la stampante PR-25R MkIIR aggancia la stampante al programma"
        Me.HyperLinkEdit3.Size = New System.Drawing.Size(668, 20)
        Me.HyperLinkEdit3.StyleController = Me.LayoutControl1
        Me.HyperLinkEdit3.TabIndex = 9
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.HyperLinkEdit3
        Me.LayoutControlItem14.CustomizationFormText = "LayoutControlItem14"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 276)
        Me.LayoutControlItem14.Name = "LayoutControlItem14"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(672, 24)
        Me.LayoutControlItem14.Text = "LayoutControlItem14"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem14.TextToControlDistance = 0
        Me.LayoutControlItem14.TextVisible = False
        '
        'FirstRunWizard
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(724, 476)
        Me.Controls.Add(Me.WizardControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.Name = "FirstRunWizard"
        Me.Text = "Procedura guidata di avvio"
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.WizardPage1.ResumeLayout(False)
        CType(Me.rdgidArticolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardPage2.ResumeLayout(False)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtScontrinPath.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit2.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit6.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit4.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit5.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HyperLinkEdit3.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents WizardPage1 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents rdgidArticolo As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents WizardPage2 As DevExpress.XtraWizard.WizardPage
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtScontrinPath As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents dlgChooseFolder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents HyperLinkEdit3 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents HyperLinkEdit5 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEdit4 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEdit6 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEdit2 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents HyperLinkEdit1 As DevExpress.XtraEditors.HyperLinkEdit
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem17 As DevExpress.XtraLayout.LayoutControlItem
End Class
