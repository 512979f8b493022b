<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FiscalPrinterControl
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FiscalPrinterControl))
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdAzzeramentoFiscaleGiornalieroBreve = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdLetturaGiornalieraBreve = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdApriCassetto = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdAzzeramentoFiscaleGiornalieroBreve)
        Me.LayoutControl1.Controls.Add(Me.cmdLetturaGiornalieraBreve)
        Me.LayoutControl1.Controls.Add(Me.cmdApriCassetto)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(663, 143)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdAzzeramentoFiscaleGiornalieroBreve
        '
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.Appearance.Options.UseFont = True
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.Image = CType(resources.GetObject("cmdAzzeramentoFiscaleGiornalieroBreve.Image"), System.Drawing.Image)
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.Location = New System.Drawing.Point(372, 12)
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.Name = "cmdAzzeramentoFiscaleGiornalieroBreve"
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.Size = New System.Drawing.Size(279, 113)
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.StyleController = Me.LayoutControl1
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.TabIndex = 6
        Me.cmdAzzeramentoFiscaleGiornalieroBreve.Text = "Chiusura Giornliera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " Cassa (Z1)"
        '
        'cmdLetturaGiornalieraBreve
        '
        Me.cmdLetturaGiornalieraBreve.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdLetturaGiornalieraBreve.Appearance.Options.UseFont = True
        Me.cmdLetturaGiornalieraBreve.Image = CType(resources.GetObject("cmdLetturaGiornalieraBreve.Image"), System.Drawing.Image)
        Me.cmdLetturaGiornalieraBreve.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdLetturaGiornalieraBreve.Location = New System.Drawing.Point(187, 12)
        Me.cmdLetturaGiornalieraBreve.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdLetturaGiornalieraBreve.Name = "cmdLetturaGiornalieraBreve"
        Me.cmdLetturaGiornalieraBreve.Size = New System.Drawing.Size(181, 113)
        Me.cmdLetturaGiornalieraBreve.StyleController = Me.LayoutControl1
        Me.cmdLetturaGiornalieraBreve.TabIndex = 5
        Me.cmdLetturaGiornalieraBreve.Text = "Lettura Giornaliera" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Periodica (X)"
        '
        'cmdApriCassetto
        '
        Me.cmdApriCassetto.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdApriCassetto.Appearance.Options.UseFont = True
        Me.cmdApriCassetto.Image = CType(resources.GetObject("cmdApriCassetto.Image"), System.Drawing.Image)
        Me.cmdApriCassetto.ImageLocation = DevExpress.XtraEditors.ImageLocation.TopCenter
        Me.cmdApriCassetto.Location = New System.Drawing.Point(12, 12)
        Me.cmdApriCassetto.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmdApriCassetto.Name = "cmdApriCassetto"
        Me.cmdApriCassetto.Size = New System.Drawing.Size(171, 113)
        Me.cmdApriCassetto.StyleController = Me.LayoutControl1
        Me.cmdApriCassetto.TabIndex = 4
        Me.cmdApriCassetto.Text = "Apri Cassetto"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(663, 143)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdApriCassetto
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(175, 123)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdLetturaGiornalieraBreve
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(175, 0)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(185, 123)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdAzzeramentoFiscaleGiornalieroBreve
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(360, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(283, 123)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'FiscalPrinterControl
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "FiscalPrinterControl"
        Me.Size = New System.Drawing.Size(663, 143)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdAzzeramentoFiscaleGiornalieroBreve As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdLetturaGiornalieraBreve As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdApriCassetto As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem

End Class
