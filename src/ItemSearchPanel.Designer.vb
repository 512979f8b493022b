<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ItemSearchPanel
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
        Me.SimpleButton1 = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdEliminaRiga = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdRicercaPerDescrizione = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdVisualSearch = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layQta = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layF8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layVisualSerch = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layELiminaRiga = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layQta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layF8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layVisualSerch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layELiminaRiga, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'SimpleButton1
        '
        Me.SimpleButton1.Appearance.Font = New System.Drawing.Font("Tahoma", 16.0!, System.Drawing.FontStyle.Bold)
        Me.SimpleButton1.Appearance.Options.UseFont = True
        Me.SimpleButton1.Location = New System.Drawing.Point(12, 12)
        Me.SimpleButton1.MinimumSize = New System.Drawing.Size(0, 54)
        Me.SimpleButton1.Name = "cmdEliminaRiga"
        Me.SimpleButton1.Size = New System.Drawing.Size(110, 57)
        Me.SimpleButton1.StyleController = Me.LayoutControl1
        Me.SimpleButton1.TabIndex = 22
        Me.SimpleButton1.Text = "Elimina Riga"
        '
        'cmdEliminaRiga
        '
        Me.cmdEliminaRiga.AllowFocus = False
        Me.cmdEliminaRiga.Image = LocalizedResources.ResourceImage046
        Me.cmdEliminaRiga.Location = New System.Drawing.Point(506, 12)
        Me.cmdEliminaRiga.Name = "SimpleButton1"
        Me.cmdEliminaRiga.Size = New System.Drawing.Size(173, 57)
        Me.cmdEliminaRiga.StyleController = Me.LayoutControl1
        Me.cmdEliminaRiga.TabIndex = 25
        Me.cmdEliminaRiga.Text = "SimpleButton1 F3"
        '
        'cmdRicercaPerDescrizione
        '
        Me.cmdRicercaPerDescrizione.AllowFocus = False
        Me.cmdRicercaPerDescrizione.Appearance.Options.UseTextOptions = True
        Me.cmdRicercaPerDescrizione.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.cmdRicercaPerDescrizione.Image = LocalizedResources.ResourceImage110
        Me.cmdRicercaPerDescrizione.Location = New System.Drawing.Point(126, 12)
        Me.cmdRicercaPerDescrizione.Name = "cmdRicercaPerDescrizione"
        Me.cmdRicercaPerDescrizione.Size = New System.Drawing.Size(172, 57)
        Me.cmdRicercaPerDescrizione.StyleController = Me.LayoutControl1
        Me.cmdRicercaPerDescrizione.TabIndex = 24
        Me.cmdRicercaPerDescrizione.Text = "Ricerca Articoli F4"
        '
        'cmdVisualSearch
        '
        Me.cmdVisualSearch.Image = LocalizedResources.ResourceImage002
        Me.cmdVisualSearch.Location = New System.Drawing.Point(302, 12)
        Me.cmdVisualSearch.Name = "cmdVisualSearch"
        Me.cmdVisualSearch.Size = New System.Drawing.Size(200, 57)
        Me.cmdVisualSearch.StyleController = Me.LayoutControl1
        Me.cmdVisualSearch.TabIndex = 23
        Me.cmdVisualSearch.Text = "Visual Search F5"
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.SimpleButton1)
        Me.LayoutControl1.Controls.Add(Me.cmdEliminaRiga)
        Me.LayoutControl1.Controls.Add(Me.cmdRicercaPerDescrizione)
        Me.LayoutControl1.Controls.Add(Me.cmdVisualSearch)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(691, 81)
        Me.LayoutControl1.TabIndex = 26
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layQta, Me.layF8, Me.layVisualSerch, Me.layELiminaRiga})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(691, 81)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layQta
        '
        Me.layQta.BestFitWeight = 25
        Me.layQta.Control = Me.SimpleButton1
        Me.layQta.CustomizationFormText = "Elimina Riga"
        Me.layQta.Location = New System.Drawing.Point(0, 0)
        Me.layQta.MinSize = New System.Drawing.Size(50, 58)
        Me.layQta.Name = "Elimina Riga"
        Me.layQta.Size = New System.Drawing.Size(114, 61)
        Me.layQta.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layQta.Text = "Elimina Riga"
        Me.layQta.TextSize = New System.Drawing.Size(0, 0)
        Me.layQta.TextToControlDistance = 0
        Me.layQta.TextVisible = False
        '
        'layF8
        '
        Me.layF8.BestFitWeight = 25
        Me.layF8.Control = Me.cmdRicercaPerDescrizione
        Me.layF8.CustomizationFormText = "SimpleButton1"
        Me.layF8.Location = New System.Drawing.Point(114, 0)
        Me.layF8.MinSize = New System.Drawing.Size(176, 58)
        Me.layF8.Name = "SimpleButton1"
        Me.layF8.Size = New System.Drawing.Size(176, 61)
        Me.layF8.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layF8.Text = "SimpleButton1"
        Me.layF8.TextSize = New System.Drawing.Size(0, 0)
        Me.layF8.TextToControlDistance = 0
        Me.layF8.TextVisible = False
        '
        'layVisualSerch
        '
        Me.layVisualSerch.BestFitWeight = 25
        Me.layVisualSerch.Control = Me.cmdVisualSearch
        Me.layVisualSerch.CustomizationFormText = "Visual Search"
        Me.layVisualSerch.Location = New System.Drawing.Point(290, 0)
        Me.layVisualSerch.MinSize = New System.Drawing.Size(137, 58)
        Me.layVisualSerch.Name = "Visual Search"
        Me.layVisualSerch.Size = New System.Drawing.Size(204, 61)
        Me.layVisualSerch.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layVisualSerch.Text = "Visual Search"
        Me.layVisualSerch.TextSize = New System.Drawing.Size(0, 0)
        Me.layVisualSerch.TextToControlDistance = 0
        Me.layVisualSerch.TextVisible = False
        '
        'layELiminaRiga
        '
        Me.layELiminaRiga.BestFitWeight = 25
        Me.layELiminaRiga.Control = Me.cmdEliminaRiga
        Me.layELiminaRiga.CustomizationFormText = "LayoutControlItem1"
        Me.layELiminaRiga.Location = New System.Drawing.Point(494, 0)
        Me.layELiminaRiga.MinSize = New System.Drawing.Size(106, 42)
        Me.layELiminaRiga.Name = "LayoutControlItem1"
        Me.layELiminaRiga.Size = New System.Drawing.Size(177, 61)
        Me.layELiminaRiga.SizeConstraintsType = DevExpress.XtraLayout.SizeConstraintsType.Custom
        Me.layELiminaRiga.Text = "LayoutControlItem1"
        Me.layELiminaRiga.TextSize = New System.Drawing.Size(0, 0)
        Me.layELiminaRiga.TextToControlDistance = 0
        Me.layELiminaRiga.TextVisible = False
        '
        'ItemSearchPanel
        '
        Me.Appearance.Options.UseTextOptions = True
        Me.Appearance.TextOptions.WordWrap = DevExpress.Utils.WordWrap.Wrap
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "campagne"
        Me.Size = New System.Drawing.Size(691, 81)
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layQta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layF8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layVisualSerch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layELiminaRiga, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdEliminaRiga As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SimpleButton1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdRicercaPerDescrizione As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdVisualSearch As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layQta As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layF8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layVisualSerch As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layELiminaRiga As DevExpress.XtraLayout.LayoutControlItem
End Class
