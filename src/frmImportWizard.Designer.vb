<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportWizard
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmImportWizard))
        Dim SerializableAppearanceObject1 As DevExpress.Utils.SerializableAppearanceObject = New DevExpress.Utils.SerializableAppearanceObject()
        Me.WizardControl1 = New DevExpress.XtraWizard.WizardControl()
        Me.WelcomeWizardPage1 = New DevExpress.XtraWizard.WelcomeWizardPage()
        Me.wpgChooseFile = New DevExpress.XtraWizard.WizardPage()
        Me.LabelControl1 = New DevExpress.XtraEditors.LabelControl()
        Me.txtNomeFile = New DevExpress.XtraEditors.ButtonEdit()
        Me.CompletionWizardPage1 = New DevExpress.XtraWizard.CompletionWizardPage()
        Me.dlgOpen = New System.Windows.Forms.OpenFileDialog()
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.WizardControl1.SuspendLayout()
        Me.wpgChooseFile.SuspendLayout()
        CType(Me.txtNomeFile.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'WizardControl1
        '
        Me.WizardControl1.AllowHtmlText = True
        Me.WizardControl1.CancelText = ResEnglish.WizardControlCancelText
        Me.WizardControl1.Controls.Add(Me.WelcomeWizardPage1)
        Me.WizardControl1.Controls.Add(Me.wpgChooseFile)
        Me.WizardControl1.Controls.Add(Me.CompletionWizardPage1)
        Me.WizardControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WizardControl1.FinishText = ResEnglish.WizardControlFinishText
        Me.WizardControl1.HeaderImage = LocalizedResources.ResourceImage070
        Me.WizardControl1.Image = LocalizedResources.ResourceImage070
        Me.WizardControl1.ImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.WizardControl1.Location = New System.Drawing.Point(0, 0)
        Me.WizardControl1.Name = "WizardControl1"
        Me.WizardControl1.NextText = ResEnglish.WizardControlNextText
        Me.WizardControl1.Pages.AddRange(New DevExpress.XtraWizard.BaseWizardPage() {Me.WelcomeWizardPage1, Me.wpgChooseFile, Me.CompletionWizardPage1})
        Me.WizardControl1.PreviousText = ResEnglish.WizardControlPreviousText
        Me.WizardControl1.Size = New System.Drawing.Size(662, 467)
        '
        'WelcomeWizardPage1
        '
        Me.WelcomeWizardPage1.IntroductionText = resources.GetString("WelcomeWizardPage1.IntroductionText")
        Me.WelcomeWizardPage1.Name = "WelcomeWizardPage1"
        Me.WelcomeWizardPage1.ProceedText = ResEnglish.GuidaToSelezionaFileDaImportare
        Me.WelcomeWizardPage1.Size = New System.Drawing.Size(445, 334)
        Me.WelcomeWizardPage1.Text = "Benvenuto nella procedura di importazione"
        '
        'wpgChooseFile
        '
        Me.wpgChooseFile.Controls.Add(Me.LabelControl1)
        Me.wpgChooseFile.Controls.Add(Me.txtNomeFile)
        Me.wpgChooseFile.DescriptionText = ResEnglish.GuidaImportFile
        Me.wpgChooseFile.Name = "wpgChooseFile"
        Me.wpgChooseFile.Size = New System.Drawing.Size(630, 322)
        Me.wpgChooseFile.Text = "Importazione dati"
        '
        'LabelControl1
        '
        Me.LabelControl1.Location = New System.Drawing.Point(14, 36)
        Me.LabelControl1.Name = "LabelControl1"
        Me.LabelControl1.Size = New System.Drawing.Size(80, 13)
        Me.LabelControl1.TabIndex = 1
        Me.LabelControl1.Text = "File da importare:"
        '
        'txtNomeFile
        '
        Me.txtNomeFile.Location = New System.Drawing.Point(14, 71)
        Me.txtNomeFile.Name = "txtNomeFile"
        Me.txtNomeFile.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Glyph, String.Empty, -1, True, True, False, DevExpress.XtraEditors.ImageLocation.MiddleCenter, LocalizedResources.ResourceImage075, New DevExpress.Utils.KeyShortcut(System.Windows.Forms.Keys.None), SerializableAppearanceObject1, String.Empty, Nothing, Nothing, True)})
        Me.txtNomeFile.Size = New System.Drawing.Size(596, 22)
        Me.txtNomeFile.TabIndex = 0
        '
        'CompletionWizardPage1
        '
        Me.CompletionWizardPage1.FinishText = ResEnglish.GuidaToSelezioneFileDaImportare
        Me.CompletionWizardPage1.Name = "CompletionWizardPage1"
        Me.CompletionWizardPage1.ProceedText = ResEnglish.GuidaTo
        Me.CompletionWizardPage1.Size = New System.Drawing.Size(445, 334)
        Me.CompletionWizardPage1.Text = ResEnglish.GuidaToCambiaNome
        '
        'dlgOpen
        '
        Me.dlgOpen.FileName = ResEnglish.DataBaseSQLite
        '
        'frmImportWizard
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(662, 467)
        Me.Controls.Add(Me.WizardControl1)
        Me.Name = ResEnglish.CampoImportWizardName
        Me.Text = ResEnglish.CampoImportWizardText
        CType(Me.WizardControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.WizardControl1.ResumeLayout(False)
        Me.wpgChooseFile.ResumeLayout(False)
        Me.wpgChooseFile.PerformLayout()
        CType(Me.txtNomeFile.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents WizardControl1 As DevExpress.XtraWizard.WizardControl
    Friend WithEvents WelcomeWizardPage1 As DevExpress.XtraWizard.WelcomeWizardPage
    Friend WithEvents wpgChooseFile As DevExpress.XtraWizard.WizardPage
    Friend WithEvents CompletionWizardPage1 As DevExpress.XtraWizard.CompletionWizardPage
    Friend WithEvents txtNomeFile As DevExpress.XtraEditors.ButtonEdit
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents dlgOpen As System.Windows.Forms.OpenFileDialog
End Class
