<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmModificaStampe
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
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.ModifyButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.RootGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.DesignerItem = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DesignerItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl
        '
        Me.LayoutControl.Controls.Add(Me.ModifyButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.RootGroup
        Me.LayoutControl.Size = New System.Drawing.Size(488, 251)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'ModifyButton
        '
        Me.ModifyButton.Image = LocalizedResources.ResourceImage049
        Me.ModifyButton.Location = New System.Drawing.Point(246, 201)
        Me.ModifyButton.Name = "cmdModifica"
        Me.ModifyButton.Size = New System.Drawing.Size(230, 38)
        Me.ModifyButton.StyleController = Me.LayoutControl
        Me.ModifyButton.TabIndex = 6
        Me.ModifyButton.Text = "Modifica"
        '
        'CancelButton
        '
        Me.CancelButton.Image = LocalizedResources.ResourceImage020
        Me.CancelButton.Location = New System.Drawing.Point(12, 201)
        Me.CancelButton.Name = "cmdAnnulla"
        Me.CancelButton.Size = New System.Drawing.Size(230, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Annulla"
        '
        'GridControl
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.Size = New System.Drawing.Size(464, 185)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView
        '
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        '
        'RootGroup
        '
        Me.RootGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.RootGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.RootGroup.GroupBordersVisible = False
        Me.RootGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.CancelItem, Me.DesignerItem})
        Me.RootGroup.Location = New System.Drawing.Point(0, 0)
        Me.RootGroup.Name = "LayoutControlGroup1"
        Me.RootGroup.Size = New System.Drawing.Size(488, 251)
        Me.RootGroup.Text = "LayoutControlGroup1"
        Me.RootGroup.TextVisible = False
        '
        'GridItem
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "layGrid"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "layGrid"
        Me.GridItem.Size = New System.Drawing.Size(468, 189)
        Me.GridItem.Text = "layGrid"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'CancelItem
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "layAnnulla"
        Me.CancelItem.Location = New System.Drawing.Point(0, 189)
        Me.CancelItem.Name = "layAnnulla"
        Me.CancelItem.Size = New System.Drawing.Size(234, 42)
        Me.CancelItem.Text = "layAnnulla"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'DesignerItem
        '
        Me.DesignerItem.Control = Me.ModifyButton
        Me.DesignerItem.CustomizationFormText = "layApriDesigner"
        Me.DesignerItem.Location = New System.Drawing.Point(234, 189)
        Me.DesignerItem.Name = "layApriDesigner"
        Me.DesignerItem.Size = New System.Drawing.Size(234, 42)
        Me.DesignerItem.Text = "layApriDesigner"
        Me.DesignerItem.TextSize = New System.Drawing.Size(0, 0)
        Me.DesignerItem.TextToControlDistance = 0
        Me.DesignerItem.TextVisible = False
        '
        'frmModificaStampe
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(488, 251)
        Me.Controls.Add(Me.LayoutControl)
        Me.Name = "frmModificaStampe"
        Me.Text = "Modifica stampe"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RootGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DesignerItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents RootGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ModifyButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents DesignerItem As DevExpress.XtraLayout.LayoutControlItem
End Class
