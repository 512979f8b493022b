<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SmsCounterControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.LabelStatus = New DevExpress.XtraEditors.LabelControl()
        Me.ProgressBar = New DevExpress.XtraEditors.ProgressBarControl()
        Me.MessageMemo = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutTextItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layProgressBar = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutLabelItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MessageMemo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutTextItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layProgressBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutLabelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.LabelStatus)
        Me.LayoutControl.Controls.Add(Me.ProgressBar)
        Me.LayoutControl.Controls.Add(Me.MessageMemo)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1088, 154, 250, 350)
        Me.LayoutControl.Root = Me.LayoutGroup
        Me.LayoutControl.Size = New System.Drawing.Size(503, 279)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSizeMode = DevExpress.XtraEditors.LabelAutoSizeMode.Horizontal
        Me.LabelStatus.Location = New System.Drawing.Point(12, 253)
        Me.LabelStatus.Name = "LabelControl1"
        Me.LabelStatus.Size = New System.Drawing.Size(375, 13)
        Me.LabelStatus.StyleController = Me.LayoutControl
        Me.LabelStatus.TabIndex = 6
        Me.LabelStatus.Text = "LabelControl1"
        '
        'ProgressBar
        '
        Me.ProgressBar.Location = New System.Drawing.Point(391, 253)
        Me.ProgressBar.MaximumSize = New System.Drawing.Size(100, 0)
        Me.ProgressBar.Name = "ProgressBarControl1"
        Me.ProgressBar.Size = New System.Drawing.Size(100, 14)
        Me.ProgressBar.StyleController = Me.LayoutControl
        Me.ProgressBar.TabIndex = 5
        '
        'MessageMemo
        '
        Me.MessageMemo.Location = New System.Drawing.Point(12, 28)
        Me.MessageMemo.Name = "txtMessaggio"
        Me.MessageMemo.Size = New System.Drawing.Size(479, 221)
        Me.MessageMemo.StyleController = Me.LayoutControl
        Me.MessageMemo.TabIndex = 4
        '
        'LayoutGroup
        '
        Me.LayoutGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutGroup.GroupBordersVisible = False
        Me.LayoutGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutTextItem, Me.layProgressBar, Me.LayoutLabelItem})
        Me.LayoutGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutGroup.Name = "LayoutControlGroup1"
        Me.LayoutGroup.Size = New System.Drawing.Size(503, 279)
        Me.LayoutGroup.Text = "LayoutControlGroup1"
        Me.LayoutGroup.TextVisible = False
        '
        'LayoutTextItem
        '
        Me.LayoutTextItem.Control = Me.MessageMemo
        Me.LayoutTextItem.CustomizationFormText = "Messaggio"
        Me.LayoutTextItem.Location = New System.Drawing.Point(0, 0)
        Me.LayoutTextItem.Name = "layText"
        Me.LayoutTextItem.Size = New System.Drawing.Size(483, 241)
        Me.LayoutTextItem.Text = "Messaggio"
        Me.LayoutTextItem.TextLocation = DevExpress.Utils.Locations.Top
        Me.LayoutTextItem.TextSize = New System.Drawing.Size(97, 13)
        '
        'layProgressBar
        '
        Me.layProgressBar.Control = Me.ProgressBar
        Me.layProgressBar.CustomizationFormText = "layProgressBar"
        Me.layProgressBar.Location = New System.Drawing.Point(379, 241)
        Me.layProgressBar.Name = "layProgressBar"
        Me.layProgressBar.Size = New System.Drawing.Size(104, 18)
        Me.layProgressBar.Text = "layProgressBar"
        Me.layProgressBar.TextSize = New System.Drawing.Size(0, 0)
        Me.layProgressBar.TextToControlDistance = 0
        Me.layProgressBar.TextVisible = False
        '
        'LayoutLabelItem
        '
        Me.LayoutLabelItem.Control = Me.LabelStatus
        Me.LayoutLabelItem.CustomizationFormText = "layLabel"
        Me.LayoutLabelItem.Location = New System.Drawing.Point(0, 241)
        Me.LayoutLabelItem.Name = "layLabel"
        Me.LayoutLabelItem.Size = New System.Drawing.Size(379, 18)
        Me.LayoutLabelItem.Text = "layLabel"
        Me.LayoutLabelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutLabelItem.TextToControlDistance = 0
        Me.LayoutLabelItem.TextVisible = False
        '
        'SmsCounterControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "MessaggioProgresso"
        Me.Size = New System.Drawing.Size(503, 279)
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.ProgressBar.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MessageMemo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutTextItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layProgressBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutLabelItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LabelStatus As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ProgressBar As DevExpress.XtraEditors.ProgressBarControl
    Friend WithEvents MessageMemo As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutTextItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layProgressBar As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutLabelItem As DevExpress.XtraLayout.LayoutControlItem
End Class
