<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial NotInheritable Class ItemSelectionDialog
    Inherits CenteredForm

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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LayoutControl = New DevExpress.XtraLayout.LayoutControl()
        Me.OkButton = New DevExpress.XtraEditors.SimpleButton()
        Me.CancelButton = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl = New DevExpress.XtraGrid.GridControl()
        Me.GridView = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.LayoutControlGroup = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.GridItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.CancelItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.OkItem = New DevExpress.XtraLayout.LayoutControlItem()
        Me.FirstGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.SecondGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ThirdGridColumn = New DevExpress.XtraGrid.Columns.GridColumn()
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl.SuspendLayout()
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl.Controls.Add(Me.OkButton)
        Me.LayoutControl.Controls.Add(Me.CancelButton)
        Me.LayoutControl.Controls.Add(Me.GridControl)
        Me.LayoutControl.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl.Name = "LayoutControl1"
        Me.LayoutControl.Root = Me.LayoutControlGroup
        Me.LayoutControl.Size = New System.Drawing.Size(731, 341)
        Me.LayoutControl.TabIndex = 0
        Me.LayoutControl.Text = "LayoutControl1"
        '
        'cmdOK
        '
        Me.OkButton.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.OkButton.Image = LocalizedResources.ResourceImage008
        Me.OkButton.Location = New System.Drawing.Point(367, 291)
        Me.OkButton.Name = "cmdOK"
        Me.OkButton.Size = New System.Drawing.Size(352, 38)
        Me.OkButton.StyleController = Me.LayoutControl
        Me.OkButton.TabIndex = 6
        Me.OkButton.Text = "OK (ALT+O)"
        '
        'cmdCancel
        '
        Me.CancelButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CancelButton.Image = LocalizedResources.ResourceImage020
        Me.CancelButton.Location = New System.Drawing.Point(12, 291)
        Me.CancelButton.Name = "cmdCancel"
        Me.CancelButton.Size = New System.Drawing.Size(351, 38)
        Me.CancelButton.StyleController = Me.LayoutControl
        Me.CancelButton.TabIndex = 5
        Me.CancelButton.Text = "Annulla (ESC)"
        '
        'GridControl1
        '
        Me.GridControl.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl.Location = New System.Drawing.Point(12, 12)
        Me.GridControl.MainView = Me.GridView
        Me.GridControl.Name = "GridControl1"
        Me.GridControl.Size = New System.Drawing.Size(707, 275)
        Me.GridControl.TabIndex = 4
        Me.GridControl.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView})
        '
        'GridView1
        '
        Me.GridView.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.FirstGridColumn, Me.SecondGridColumn, Me.ThirdGridColumn})
        Me.GridView.GridControl = Me.GridControl
        Me.GridView.Name = "GridView1"
        Me.GridView.OptionsView.ShowGroupPanel = False
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup.GroupBordersVisible = False
        Me.LayoutControlGroup.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.GridItem, Me.CancelItem, Me.OkItem})
        Me.LayoutControlGroup.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup.Size = New System.Drawing.Size(731, 341)
        Me.LayoutControlGroup.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.GridItem.Control = Me.GridControl
        Me.GridItem.CustomizationFormText = "LayoutControlItem1"
        Me.GridItem.Location = New System.Drawing.Point(0, 0)
        Me.GridItem.Name = "LayoutControlItem1"
        Me.GridItem.Size = New System.Drawing.Size(711, 279)
        Me.GridItem.Text = "LayoutControlItem1"
        Me.GridItem.TextSize = New System.Drawing.Size(0, 0)
        Me.GridItem.TextToControlDistance = 0
        Me.GridItem.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.CancelItem.Control = Me.CancelButton
        Me.CancelItem.CustomizationFormText = "LayoutControlItem2"
        Me.CancelItem.Location = New System.Drawing.Point(0, 279)
        Me.CancelItem.Name = "LayoutControlItem2"
        Me.CancelItem.Size = New System.Drawing.Size(355, 42)
        Me.CancelItem.Text = "LayoutControlItem2"
        Me.CancelItem.TextSize = New System.Drawing.Size(0, 0)
        Me.CancelItem.TextToControlDistance = 0
        Me.CancelItem.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.OkItem.Control = Me.OkButton
        Me.OkItem.CustomizationFormText = "LayoutControlItem3"
        Me.OkItem.Location = New System.Drawing.Point(355, 279)
        Me.OkItem.Name = "LayoutControlItem3"
        Me.OkItem.Size = New System.Drawing.Size(356, 42)
        Me.OkItem.Text = "LayoutControlItem3"
        Me.OkItem.TextSize = New System.Drawing.Size(0, 0)
        Me.OkItem.TextToControlDistance = 0
        Me.OkItem.TextVisible = False
        '
        'GridColumn1
        '
        Me.FirstGridColumn.Caption = "Articolo"
        Me.FirstGridColumn.FieldName = "NomeAZaccess"
        Me.FirstGridColumn.Name = "GridColumn1"
        Me.FirstGridColumn.Visible = True
        Me.FirstGridColumn.VisibleIndex = 0
        Me.FirstGridColumn.Width = 83
        '
        'GridColumn2
        '
        Me.SecondGridColumn.Caption = "Note"
        Me.SecondGridColumn.FieldName = "Note"
        Me.SecondGridColumn.Name = "GridColumn2"
        Me.SecondGridColumn.Visible = True
        Me.SecondGridColumn.VisibleIndex = 1
        Me.SecondGridColumn.Width = 376
        '
        'GridColumn3
        '
        Me.ThirdGridColumn.Caption = "Esito"
        Me.ThirdGridColumn.FieldName = "Mese"
        Me.ThirdGridColumn.Name = "GridColumn3"
        Me.ThirdGridColumn.Visible = True
        Me.ThirdGridColumn.VisibleIndex = 2
        Me.ThirdGridColumn.Width = 230
        '
        'Appearance
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(731, 341)
        Me.Controls.Add(Me.LayoutControl)
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.Name = "Fatture_Selezione"
        Me.Text = "Selezione Fatture da Stampare"
        CType(Me.LayoutControl, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl.ResumeLayout(False)
        CType(Me.GridControl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CancelItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.OkItem, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents OkButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents CancelButton As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents CancelItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents OkItem As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents FirstGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents SecondGridColumn As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ThirdGridColumn As DevExpress.XtraGrid.Columns.GridColumn
End Class
