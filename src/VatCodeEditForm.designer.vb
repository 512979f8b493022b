<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class VatCodeEditForm
    Inherits SalonEditForm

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

    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.isDefaultCheckEdit = New DevExpress.XtraEditors.CheckEdit()
        Me.idCodiceIVASpinEdit = New DevExpress.XtraEditors.TextEdit()
        Me.percentualeSpinEdit = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForpercentuale = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForisDefault = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForidCodiceIVA = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        CType(Me.GetSession, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.isDefaultCheckEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.idCodiceIVASpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.percentualeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForpercentuale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForisDefault, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForidCodiceIVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.codiceIVA)
        Me.XpCollection1.Session = Me.GetSession
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.isDefaultCheckEdit)
        Me.DataLayoutControl1.Controls.Add(Me.idCodiceIVASpinEdit)
        Me.DataLayoutControl1.Controls.Add(Me.percentualeSpinEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 55)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsFocus.AllowFocusControlOnLabelClick = True
        Me.DataLayoutControl1.OptionsFocus.AllowFocusReadonlyEditors = False
        Me.DataLayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(727, 249)
        Me.DataLayoutControl1.TabIndex = 5
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", True))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(78, 36)
        Me.descrizioneTextEdit.MenuManager = Me.GetBarManager
        Me.descrizioneTextEdit.Name = "descrizioneTextEdit"
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(637, 20)
        Me.descrizioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.descrizioneTextEdit.TabIndex = 4
        '
        'isDefaultCheckEdit
        '
        Me.isDefaultCheckEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "isDefault", True))
        Me.isDefaultCheckEdit.Location = New System.Drawing.Point(78, 84)
        Me.isDefaultCheckEdit.MenuManager = Me.GetBarManager
        Me.isDefaultCheckEdit.Name = "isDefaultCheckEdit"
        Me.isDefaultCheckEdit.Properties.Caption = String.Empty
        Me.isDefaultCheckEdit.Size = New System.Drawing.Size(637, 19)
        Me.isDefaultCheckEdit.StyleController = Me.DataLayoutControl1
        Me.isDefaultCheckEdit.TabIndex = 7
        '
        'idCodiceIVASpinEdit
        '
        Me.idCodiceIVASpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "idCodiceIVA", True))
        Me.idCodiceIVASpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.idCodiceIVASpinEdit.Location = New System.Drawing.Point(78, 12)
        Me.idCodiceIVASpinEdit.MenuManager = Me.GetBarManager
        Me.idCodiceIVASpinEdit.Name = "idCodiceIVASpinEdit"
        Me.idCodiceIVASpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.idCodiceIVASpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.idCodiceIVASpinEdit.Size = New System.Drawing.Size(101, 20)
        Me.idCodiceIVASpinEdit.StyleController = Me.DataLayoutControl1
        Me.idCodiceIVASpinEdit.TabIndex = 5
        '
        'percentualeSpinEdit
        '
        Me.percentualeSpinEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "percentuale", True))
        Me.percentualeSpinEdit.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.percentualeSpinEdit.Location = New System.Drawing.Point(78, 60)
        Me.percentualeSpinEdit.MenuManager = Me.GetBarManager
        Me.percentualeSpinEdit.Name = "percentualeSpinEdit"
        Me.percentualeSpinEdit.Properties.EditValueChangedFiringMode = DevExpress.XtraEditors.Controls.EditValueChangedFiringMode.Buffered
        Me.percentualeSpinEdit.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.percentualeSpinEdit.Size = New System.Drawing.Size(101, 20)
        Me.percentualeSpinEdit.StyleController = Me.DataLayoutControl1
        Me.percentualeSpinEdit.TabIndex = 6
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(727, 249)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.ItemForpercentuale, Me.ItemForisDefault, Me.ItemForidCodiceIVA, Me.EmptySpaceItem1, Me.EmptySpaceItem2})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(707, 229)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.CustomizationFormText = "descrizione"
        Me.ItemFordescrizione.Location = New System.Drawing.Point(0, 24)
        Me.ItemFordescrizione.Name = "itemForDescrizione"
        Me.ItemFordescrizione.Size = New System.Drawing.Size(707, 24)
        Me.ItemFordescrizione.Text = "descrizione"
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(63, 13)
        '
        'ItemForpercentuale
        '
        Me.ItemForpercentuale.Control = Me.percentualeSpinEdit
        Me.ItemForpercentuale.CustomizationFormText = "percentuale"
        Me.ItemForpercentuale.Location = New System.Drawing.Point(0, 48)
        Me.ItemForpercentuale.Name = "itemForQuantita"
        Me.ItemForpercentuale.Size = New System.Drawing.Size(171, 24)
        Me.ItemForpercentuale.Text = "percentuale"
        Me.ItemForpercentuale.TextSize = New System.Drawing.Size(63, 13)
        '
        'ItemForisDefault
        '
        Me.ItemForisDefault.Control = Me.isDefaultCheckEdit
        Me.ItemForisDefault.CustomizationFormText = "Matricola"
        Me.ItemForisDefault.Location = New System.Drawing.Point(0, 72)
        Me.ItemForisDefault.Name = "itemForMatricola"
        Me.ItemForisDefault.Size = New System.Drawing.Size(707, 157)
        Me.ItemForisDefault.Text = "Predefinito"
        Me.ItemForisDefault.TextSize = New System.Drawing.Size(63, 13)
        '
        'ItemForidCodiceIVA
        '
        Me.ItemForidCodiceIVA.Control = Me.idCodiceIVASpinEdit
        Me.ItemForidCodiceIVA.CustomizationFormText = "item0"
        Me.ItemForidCodiceIVA.Location = New System.Drawing.Point(0, 0)
        Me.ItemForidCodiceIVA.Name = "itemForCodice"
        Me.ItemForidCodiceIVA.Size = New System.Drawing.Size(171, 24)
        Me.ItemForidCodiceIVA.Text = "Codice"
        Me.ItemForidCodiceIVA.TextSize = New System.Drawing.Size(63, 13)
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(171, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(536, 24)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(171, 48)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(536, 24)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'Appearance
        '
        Me.Appearance.Options.UseFont = True
        '
        'VatCodeEditForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(727, 329)
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Name = "VatCodeEditForm"
        Me.Text = "VatCodeEditForm"
        Me.Controls.SetChildIndex(Me.DataLayoutControl1, 0)
        CType(Me.GetSession, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.isDefaultCheckEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.idCodiceIVASpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.percentualeSpinEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForpercentuale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForisDefault, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForidCodiceIVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents isDefaultCheckEdit As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForpercentuale As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForisDefault As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForidCodiceIVA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents idCodiceIVASpinEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents percentualeSpinEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
End Class
