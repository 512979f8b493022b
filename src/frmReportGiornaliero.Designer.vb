<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReportGiornaliero
    Inherits CenteredForm

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata utilizzando Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdInviaPerEmail = New DevExpress.XtraEditors.SimpleButton()
        Me.dteAData = New DevExpress.XtraEditors.DateEdit()
        Me.dteDaData = New DevExpress.XtraEditors.DateEdit()
        Me.cmdPrint = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdChiudi = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layExit = New DevExpress.XtraLayout.LayoutControlItem()
        Me.lblTitle = New DevExpress.XtraLayout.SimpleLabelItem()
        Me.layPrint = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDaData = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layAData = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.layInviaPerEmail = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.dteAData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteAData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDaData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dteDaData.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layExit, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrint, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDaData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAData, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layInviaPerEmail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdInviaPerEmail)
        Me.LayoutControl1.Controls.Add(Me.dteAData)
        Me.LayoutControl1.Controls.Add(Me.dteDaData)
        Me.LayoutControl1.Controls.Add(Me.cmdPrint)
        Me.LayoutControl1.Controls.Add(Me.cmdChiudi)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AutoSize
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(538, 185)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdInviaPerEmail
        '
        Me.cmdInviaPerEmail.Image = LocalizedResources.ResourceImage113
        Me.cmdInviaPerEmail.Location = New System.Drawing.Point(374, 135)
        Me.cmdInviaPerEmail.Name = "cmdInviaPerEmail"
        Me.cmdInviaPerEmail.Size = New System.Drawing.Size(152, 38)
        Me.cmdInviaPerEmail.StyleController = Me.LayoutControl1
        Me.cmdInviaPerEmail.TabIndex = 8
        Me.cmdInviaPerEmail.Text = "Invia per email"
        '
        'dteAData
        '
        Me.dteAData.EditValue = Nothing
        Me.dteAData.Location = New System.Drawing.Point(313, 48)
        Me.dteAData.Name = "dteAData"
        Me.dteAData.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dteAData.Properties.Appearance.Options.UseFont = True
        Me.dteAData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteAData.Size = New System.Drawing.Size(213, 24)
        Me.dteAData.StyleController = Me.LayoutControl1
        Me.dteAData.TabIndex = 7
        '
        'dteDaData
        '
        Me.dteDaData.EditValue = Nothing
        Me.dteDaData.Location = New System.Drawing.Point(62, 48)
        Me.dteDaData.Name = "dteDaData"
        Me.dteDaData.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.dteDaData.Properties.Appearance.Options.UseFont = True
        Me.dteDaData.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDaData.Properties.CalendarTimeProperties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.dteDaData.Size = New System.Drawing.Size(205, 24)
        Me.dteDaData.StyleController = Me.LayoutControl1
        Me.dteDaData.TabIndex = 6
        '
        'cmdPrint
        '
        Me.cmdPrint.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdPrint.Appearance.Options.UseFont = True
        Me.cmdPrint.Image = LocalizedResources.ResourceImage095
        Me.cmdPrint.Location = New System.Drawing.Point(183, 135)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(187, 38)
        Me.cmdPrint.StyleController = Me.LayoutControl1
        Me.cmdPrint.TabIndex = 5
        Me.cmdPrint.Text = "Stampa"
        '
        'cmdChiudi
        '
        Me.cmdChiudi.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdChiudi.Appearance.Options.UseFont = True
        Me.cmdChiudi.Image = LocalizedResources.ResourceImage020
        Me.cmdChiudi.Location = New System.Drawing.Point(12, 135)
        Me.cmdChiudi.Name = "cmdChiudi"
        Me.cmdChiudi.Size = New System.Drawing.Size(167, 38)
        Me.cmdChiudi.StyleController = Me.LayoutControl1
        Me.cmdChiudi.TabIndex = 4
        Me.cmdChiudi.Text = "Chiudi"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layExit, Me.lblTitle, Me.layPrint, Me.layDaData, Me.layAData, Me.EmptySpaceItem1, Me.layInviaPerEmail})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(538, 185)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layExit
        '
        Me.layExit.Control = Me.cmdChiudi
        Me.layExit.CustomizationFormText = "layExit"
        Me.layExit.Location = New System.Drawing.Point(0, 123)
        Me.layExit.Name = "layExit"
        Me.layExit.Size = New System.Drawing.Size(171, 42)
        Me.layExit.Text = "layExit"
        Me.layExit.TextSize = New System.Drawing.Size(0, 0)
        Me.layExit.TextToControlDistance = 0
        Me.layExit.TextVisible = False
        '
        'lblTitle
        '
        Me.lblTitle.AllowHotTrack = False
        Me.lblTitle.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblTitle.AppearanceItemCaption.Options.UseFont = True
        Me.lblTitle.CustomizationFormText = "Report giornaliero:"
        Me.lblTitle.Image = LocalizedResources.ResourceImage012
        Me.lblTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(518, 36)
        Me.lblTitle.Text = "Report giornaliero:"
        Me.lblTitle.TextSize = New System.Drawing.Size(201, 32)
        '
        'layPrint
        '
        Me.layPrint.Control = Me.cmdPrint
        Me.layPrint.CustomizationFormText = "layPrint"
        Me.layPrint.Location = New System.Drawing.Point(171, 123)
        Me.layPrint.Name = "layPrint"
        Me.layPrint.Size = New System.Drawing.Size(191, 42)
        Me.layPrint.Text = "layPrint"
        Me.layPrint.TextSize = New System.Drawing.Size(0, 0)
        Me.layPrint.TextToControlDistance = 0
        Me.layPrint.TextVisible = False
        '
        'layDaData
        '
        Me.layDaData.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.layDaData.AppearanceItemCaption.Options.UseFont = True
        Me.layDaData.Control = Me.dteDaData
        Me.layDaData.CustomizationFormText = "Da data"
        Me.layDaData.Location = New System.Drawing.Point(0, 36)
        Me.layDaData.Name = "layDaData"
        Me.layDaData.Size = New System.Drawing.Size(259, 28)
        Me.layDaData.Text = "Da data"
        Me.layDaData.TextSize = New System.Drawing.Size(47, 17)
        '
        'layAData
        '
        Me.layAData.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.layAData.AppearanceItemCaption.Options.UseFont = True
        Me.layAData.Control = Me.dteAData
        Me.layAData.CustomizationFormText = "A data"
        Me.layAData.Location = New System.Drawing.Point(259, 36)
        Me.layAData.Name = "layAData"
        Me.layAData.Size = New System.Drawing.Size(259, 28)
        Me.layAData.Text = "A data"
        Me.layAData.TextSize = New System.Drawing.Size(39, 17)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 64)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(518, 59)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'layInviaPerEmail
        '
        Me.layInviaPerEmail.Control = Me.cmdInviaPerEmail
        Me.layInviaPerEmail.CustomizationFormText = "layInviaPerEmail"
        Me.layInviaPerEmail.Location = New System.Drawing.Point(362, 123)
        Me.layInviaPerEmail.Name = "layInviaPerEmail"
        Me.layInviaPerEmail.Size = New System.Drawing.Size(156, 42)
        Me.layInviaPerEmail.Text = "layInviaPerEmail"
        Me.layInviaPerEmail.TextSize = New System.Drawing.Size(0, 0)
        Me.layInviaPerEmail.TextToControlDistance = 0
        Me.layInviaPerEmail.TextVisible = False
        '
        'frmReportGiornaliero
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(538, 185)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmReportGiornaliero"
        Me.Text = "Report giornaliero"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.dteAData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteAData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDaData.Properties.CalendarTimeProperties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dteDaData.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layExit, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrint, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDaData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAData, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layInviaPerEmail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdPrint As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdChiudi As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layExit As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblTitle As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents layPrint As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents dteAData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents dteDaData As DevExpress.XtraEditors.DateEdit
    Friend WithEvents layDaData As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layAData As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents cmdInviaPerEmail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents layInviaPerEmail As DevExpress.XtraLayout.LayoutControlItem

End Class
