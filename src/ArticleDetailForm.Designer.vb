<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleDetailForm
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.xpcDipartimenti = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcIVA = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.UcTastierinoNumerico1 = New NumericKeypad()
        Me.cboDipartimento = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtQta = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrezzoIvato = New DevExpress.XtraEditors.TextEdit()
        Me.txtPrezzoNetto = New DevExpress.XtraEditors.TextEdit()
        Me.cboIva = New DevExpress.XtraEditors.LookUpEdit()
        Me.txtDescrizione = New DevExpress.XtraEditors.TextEdit()
        Me.cmdConferma = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.MemoEdit1 = New DevExpress.XtraEditors.MemoEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.TabbedControlGroup1 = New DevExpress.XtraLayout.TabbedControlGroup()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layDescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPrezzoNetto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layPrezzoIvato = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layQuantità = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layDipartimento = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layIVA = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layTesto = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.xpcDipartimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcIVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.cboDipartimento.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtQta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrezzoIvato.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPrezzoNetto.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboIva.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrezzoNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layPrezzoIvato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layQuantità, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layDipartimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layIVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTesto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xpcDipartimenti
        '
        Me.xpcDipartimenti.ObjectType = GetType(synoTro.dradeTor.repartoCassa)
        Me.xpcDipartimenti.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'XpCollection1
        '
        Me.XpCollection1.LoadingEnabled = False
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.articolo)
        '
        'xpcIVA
        '
        Me.xpcIVA.ObjectType = GetType(synoTro.dradeTor.codiceIVA)
        Me.xpcIVA.Session = Me.Session1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.UcTastierinoNumerico1)
        Me.LayoutControl1.Controls.Add(Me.cboDipartimento)
        Me.LayoutControl1.Controls.Add(Me.txtQta)
        Me.LayoutControl1.Controls.Add(Me.txtPrezzoIvato)
        Me.LayoutControl1.Controls.Add(Me.txtPrezzoNetto)
        Me.LayoutControl1.Controls.Add(Me.cboIva)
        Me.LayoutControl1.Controls.Add(Me.txtDescrizione)
        Me.LayoutControl1.Controls.Add(Me.cmdConferma)
        Me.LayoutControl1.Controls.Add(Me.cmdAnnulla)
        Me.LayoutControl1.Controls.Add(Me.MemoEdit1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-621, 242, 436, 642)
        Me.LayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(824, 421)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'UcTastierinoNumerico1
        '
        Me.UcTastierinoNumerico1.SetMaintenance(False)
        Me.UcTastierinoNumerico1.Location = New System.Drawing.Point(12, 148)
        Me.UcTastierinoNumerico1.Name = "UcTastierinoNumerico1"
        Me.UcTastierinoNumerico1.Size = New System.Drawing.Size(800, 219)
        Me.UcTastierinoNumerico1.TabIndex = 12
        Me.UcTastierinoNumerico1.TabStop = False
        '
        'cboDipartimento
        '
        Me.cboDipartimento.EnterMoveNextControl = True
        Me.cboDipartimento.Location = New System.Drawing.Point(108, 106)
        Me.cboDipartimento.Margin = New System.Windows.Forms.Padding(0)
        Me.cboDipartimento.Name = "cboDipartimento"
        Me.cboDipartimento.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.cboDipartimento.Properties.Appearance.Options.UseFont = True
        Me.cboDipartimento.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboDipartimento.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gCodice", "CODICE CASSA", 127, DevExpress.Utils.FormatType.DateTime, "n0", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("disCassa", "DESCRIZIONE CASSA", 154, DevExpress.Utils.FormatType.DateTime, "n0", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gid", "gid", 32, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("disDescrizione", "DESCRIZIONE", 120, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("disNumeroCodiceFinanziario", "disNumeroCodiceFinanziario", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("disConto", "CONTO", 76, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboDipartimento.Properties.DataSource = Me.xpcDipartimenti
        Me.cboDipartimento.Properties.DisplayMember = "disNumeroCodiceFinanziario"
        Me.cboDipartimento.Properties.NullText = "Seleziona repato"
        Me.cboDipartimento.Properties.ValueMember = "gid"
        Me.cboDipartimento.Size = New System.Drawing.Size(302, 26)
        Me.cboDipartimento.StyleController = Me.LayoutControl1
        Me.cboDipartimento.TabIndex = 10
        '
        'txtQta
        '
        Me.txtQta.EditValue = "1"
        Me.txtQta.EnterMoveNextControl = True
        Me.txtQta.Location = New System.Drawing.Point(677, 76)
        Me.txtQta.Name = "txtQta"
        Me.txtQta.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtQta.Properties.Appearance.Options.UseFont = True
        Me.txtQta.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtQta.Size = New System.Drawing.Size(123, 26)
        Me.txtQta.StyleController = Me.LayoutControl1
        Me.txtQta.TabIndex = 9
        '
        'txtPrezzoIvato
        '
        Me.txtPrezzoIvato.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "listinoIvato", True))
        Me.txtPrezzoIvato.EnterMoveNextControl = True
        Me.txtPrezzoIvato.Location = New System.Drawing.Point(401, 76)
        Me.txtPrezzoIvato.Name = "txtPrezzoIvato"
        Me.txtPrezzoIvato.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtPrezzoIvato.Properties.Appearance.Options.UseFont = True
        Me.txtPrezzoIvato.Properties.DisplayFormat.FormatString = "c2"
        Me.txtPrezzoIvato.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrezzoIvato.Properties.EditFormat.FormatString = "n2"
        Me.txtPrezzoIvato.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrezzoIvato.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrezzoIvato.Size = New System.Drawing.Size(188, 26)
        Me.txtPrezzoIvato.StyleController = Me.LayoutControl1
        Me.txtPrezzoIvato.TabIndex = 8
        '
        'txtPrezzoNetto
        '
        Me.txtPrezzoNetto.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "listinoNetto", True))
        Me.txtPrezzoNetto.EnterMoveNextControl = True
        Me.txtPrezzoNetto.Location = New System.Drawing.Point(108, 76)
        Me.txtPrezzoNetto.Name = "txtPrezzoNetto"
        Me.txtPrezzoNetto.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtPrezzoNetto.Properties.Appearance.Options.UseFont = True
        Me.txtPrezzoNetto.Properties.DisplayFormat.FormatString = "c2"
        Me.txtPrezzoNetto.Properties.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrezzoNetto.Properties.EditFormat.FormatString = "n2"
        Me.txtPrezzoNetto.Properties.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtPrezzoNetto.Properties.Mask.MaskType = DevExpress.XtraEditors.Mask.MaskType.Numeric
        Me.txtPrezzoNetto.Size = New System.Drawing.Size(205, 26)
        Me.txtPrezzoNetto.StyleController = Me.LayoutControl1
        Me.txtPrezzoNetto.TabIndex = 7
        '
        'cboIva
        '
        Me.cboIva.EnterMoveNextControl = True
        Me.cboIva.Location = New System.Drawing.Point(498, 106)
        Me.cboIva.MinimumSize = New System.Drawing.Size(200, 0)
        Me.cboIva.Name = "cboIva"
        Me.cboIva.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.cboIva.Properties.Appearance.Options.UseFont = True
        Me.cboIva.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.cboIva.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gCodice", "CODICE CASSA", 127, DevExpress.Utils.FormatType.DateTime, "n0", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("disCassa", "DESCRIZIONE CASSA", 154, DevExpress.Utils.FormatType.DateTime, "n0", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("gid", "gid", 32, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("disNumeroCodiceFinanziario", "disNumeroCodiceFinanziario", 88, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379109722), StringDecoder.GetString(1379109542), 52, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379109557), StringDecoder.GetString(1379109557), 91, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("disConto", "CONTO", 76, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("percentuale", "percentuale", 35, DevExpress.Utils.FormatType.None, "", False, DevExpress.Utils.HorzAlignment.Near)})
        Me.cboIva.Properties.DataSource = Me.xpcIVA
        Me.cboIva.Properties.DisplayMember = "disNumeroCodiceFinanziario"
        Me.cboIva.Properties.NullText = "Seleziona repato"
        Me.cboIva.Properties.ValueMember = "gid"
        Me.cboIva.Size = New System.Drawing.Size(302, 26)
        Me.cboIva.StyleController = Me.LayoutControl1
        Me.cboIva.TabIndex = 11
        '
        'txtDescrizione
        '
        Me.txtDescrizione.EnterMoveNextControl = True
        Me.txtDescrizione.Location = New System.Drawing.Point(108, 46)
        Me.txtDescrizione.Name = "txtDescrizione"
        Me.txtDescrizione.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtDescrizione.Properties.Appearance.Options.UseFont = True
        Me.txtDescrizione.Properties.MaxLength = 50
        Me.txtDescrizione.Size = New System.Drawing.Size(692, 26)
        Me.txtDescrizione.StyleController = Me.LayoutControl1
        Me.txtDescrizione.TabIndex = 1
        '
        'cmdConferma
        '
        Me.cmdConferma.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdConferma.Appearance.Options.UseFont = True
        Me.cmdConferma.Image = LocalizedResources.ResourceImage008
        Me.cmdConferma.Location = New System.Drawing.Point(399, 371)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(413, 38)
        Me.cmdConferma.StyleController = Me.LayoutControl1
        Me.cmdConferma.TabIndex = 6
        Me.cmdConferma.Text = "Conferma"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdAnnulla.Appearance.Options.UseFont = True
        Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAnnulla.Image = LocalizedResources.ResourceImage020
        Me.cmdAnnulla.Location = New System.Drawing.Point(12, 371)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(383, 38)
        Me.cmdAnnulla.StyleController = Me.LayoutControl1
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.TabStop = False
        Me.cmdAnnulla.Text = "Annulla"
        '
        'MemoEdit1
        '
        Me.MemoEdit1.Location = New System.Drawing.Point(24, 66)
        Me.MemoEdit1.Name = "MemoEdit1"
        Me.MemoEdit1.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.MemoEdit1.Properties.Appearance.Options.UseFont = True
        Me.MemoEdit1.Properties.MaxLength = 255
        Me.MemoEdit1.Size = New System.Drawing.Size(776, 66)
        Me.MemoEdit1.StyleController = Me.LayoutControl1
        Me.MemoEdit1.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Immissione Importi"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem2, Me.LayoutControlItem3, Me.TabbedControlGroup1, Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(824, 421)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdAnnulla
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 359)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(387, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdConferma
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(387, 359)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(417, 42)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'TabbedControlGroup1
        '
        Me.TabbedControlGroup1.CustomizationFormText = "TabbedControlGroup1"
        Me.TabbedControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.TabbedControlGroup1.Name = "TabbedControlGroup1"
        Me.TabbedControlGroup1.SelectedTabPage = Me.LayoutControlGroup3
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Me.TabbedControlGroup1.Size = New System.Drawing.Size(804, 136)
        Me.TabbedControlGroup1.TabPages.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup3, Me.LayoutControlGroup2})
        Me.TabbedControlGroup1.Text = "TabbedControlGroup1"
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layDescrizione, Me.layPrezzoNetto, Me.layPrezzoIvato, Me.layQuantità, Me.layDipartimento, Me.layIVA})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignModeGroup.AlignLocal
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(780, 90)
        Me.LayoutControlGroup3.Text = "Dati Prestazione"
        '
        'layDescrizione
        '
        Me.layDescrizione.Control = Me.txtDescrizione
        Me.layDescrizione.CustomizationFormText = "Dati Testo"
        Me.layDescrizione.Location = New System.Drawing.Point(0, 0)
        Me.layDescrizione.Name = "layDescrizione"
        Me.layDescrizione.Size = New System.Drawing.Size(780, 30)
        Me.layDescrizione.Text = "Dati Testo"
        Me.layDescrizione.TextSize = New System.Drawing.Size(81, 13)
        '
        'layPrezzoNetto
        '
        Me.layPrezzoNetto.Control = Me.txtPrezzoNetto
        Me.layPrezzoNetto.CustomizationFormText = "descrizione"
        Me.layPrezzoNetto.Location = New System.Drawing.Point(0, 30)
        Me.layPrezzoNetto.Name = "layPrezzoNetto"
        Me.layPrezzoNetto.Size = New System.Drawing.Size(293, 30)
        Me.layPrezzoNetto.Text = "P. Netto :"
        Me.layPrezzoNetto.TextSize = New System.Drawing.Size(81, 13)
        '
        'layPrezzoIvato
        '
        Me.layPrezzoIvato.Control = Me.txtPrezzoIvato
        Me.layPrezzoIvato.CustomizationFormText = "imposta"
        Me.layPrezzoIvato.Location = New System.Drawing.Point(293, 30)
        Me.layPrezzoIvato.Name = "layPrezzoIvato"
        Me.layPrezzoIvato.Size = New System.Drawing.Size(276, 30)
        Me.layPrezzoIvato.Text = "P. Ivato :"
        Me.layPrezzoIvato.TextSize = New System.Drawing.Size(81, 13)
        '
        'layQuantità
        '
        Me.layQuantità.Control = Me.txtQta
        Me.layQuantità.CustomizationFormText = "layPrezzoIvato"
        Me.layQuantità.Location = New System.Drawing.Point(569, 30)
        Me.layQuantità.Name = "layQuantità"
        Me.layQuantità.Size = New System.Drawing.Size(211, 30)
        Me.layQuantità.Text = "Quantità :"
        Me.layQuantità.TextSize = New System.Drawing.Size(81, 13)
        '
        'layDipartimento
        '
        Me.layDipartimento.Control = Me.cboDipartimento
        Me.layDipartimento.CustomizationFormText = "Dipartimento"
        Me.layDipartimento.Location = New System.Drawing.Point(0, 60)
        Me.layDipartimento.Name = "layDipartimento"
        Me.layDipartimento.Size = New System.Drawing.Size(390, 30)
        Me.layDipartimento.Text = "Dipartimento :"
        Me.layDipartimento.TextSize = New System.Drawing.Size(81, 13)
        '
        'layIVA
        '
        Me.layIVA.Control = Me.cboIva
        Me.layIVA.CustomizationFormText = "Iva"
        Me.layIVA.Location = New System.Drawing.Point(390, 60)
        Me.layIVA.Name = "layIVA"
        Me.layIVA.Size = New System.Drawing.Size(390, 30)
        Me.layIVA.Text = "Iva :"
        Me.layIVA.TextSize = New System.Drawing.Size(81, 13)
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layTesto})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(780, 90)
        Me.LayoutControlGroup2.Text = "Immissione Libera"
        '
        'layTesto
        '
        Me.layTesto.AppearanceItemCaption.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.layTesto.AppearanceItemCaption.Options.UseFont = True
        Me.layTesto.Control = Me.MemoEdit1
        Me.layTesto.CustomizationFormText = "Dati Testo"
        Me.layTesto.Location = New System.Drawing.Point(0, 0)
        Me.layTesto.Name = "layTesto"
        Me.layTesto.Size = New System.Drawing.Size(780, 90)
        Me.layTesto.Text = "Dati Testo"
        Me.layTesto.TextLocation = DevExpress.Utils.Locations.Top
        Me.layTesto.TextSize = New System.Drawing.Size(154, 17)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.UcTastierinoNumerico1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 136)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(804, 223)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'ArticleDetailForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(824, 421)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ArticleDetailForm"
        Me.Text = "Dati Prestazione"
        CType(Me.xpcDipartimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcIVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.cboDipartimento.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtQta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrezzoIvato.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPrezzoNetto.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboIva.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDescrizione.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MemoEdit1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TabbedControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrezzoNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layPrezzoIvato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layQuantità, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layDipartimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layIVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTesto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdConferma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents MemoEdit1 As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents TabbedControlGroup1 As DevExpress.XtraLayout.TabbedControlGroup
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layTesto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDescrizione As DevExpress.XtraEditors.TextEdit
    Friend WithEvents layDescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents xpcIVA As DevExpress.Xpo.XPCollection
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcDipartimenti As DevExpress.Xpo.XPCollection
    Friend WithEvents cboDipartimento As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents txtQta As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrezzoIvato As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPrezzoNetto As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cboIva As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents layDipartimento As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layQuantità As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layPrezzoIvato As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layPrezzoNetto As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layIVA As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents UcTastierinoNumerico1 As NumericKeypad
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
End Class
