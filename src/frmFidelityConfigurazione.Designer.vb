<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFidelityConfigurazione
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
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtDaPromo = New DevExpress.XtraEditors.TextEdit()
        Me.ToggleSwitch1 = New DevExpress.XtraEditors.ToggleSwitch()
        Me.cmdApply = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.txtNuovoSaldo = New DevExpress.XtraEditors.TextEdit()
        Me.txtPuntiUtilizzati = New DevExpress.XtraEditors.TextEdit()
        Me.txtNuoviSuSpesa = New DevExpress.XtraEditors.TextEdit()
        Me.txtSaldoPrecedente = New DevExpress.XtraEditors.TextEdit()
        Me.txtTitolo = New DevExpress.XtraEditors.TextEdit()
        Me.cmdFidelityHelp = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridColumn1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ritTipoCliente = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpunti = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coleuro = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.cmdDel = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAdd = New DevExpress.XtraEditors.SimpleButton()
        Me.chkSoloConTessera = New DevExpress.XtraEditors.CheckEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem2 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem6 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem7 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem8 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem9 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem10 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem14 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem11 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem12 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem13 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtDaPromo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ToggleSwitch1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNuovoSaldo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPuntiUtilizzati.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNuoviSuSpesa.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaldoPrecedente.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTitolo.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ritTipoCliente, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoloConTessera.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtDaPromo)
        Me.LayoutControl1.Controls.Add(Me.ToggleSwitch1)
        Me.LayoutControl1.Controls.Add(Me.cmdApply)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.txtNuovoSaldo)
        Me.LayoutControl1.Controls.Add(Me.txtPuntiUtilizzati)
        Me.LayoutControl1.Controls.Add(Me.txtNuoviSuSpesa)
        Me.LayoutControl1.Controls.Add(Me.txtSaldoPrecedente)
        Me.LayoutControl1.Controls.Add(Me.txtTitolo)
        Me.LayoutControl1.Controls.Add(Me.cmdFidelityHelp)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Controls.Add(Me.cmdDel)
        Me.LayoutControl1.Controls.Add(Me.cmdAdd)
        Me.LayoutControl1.Controls.Add(Me.chkSoloConTessera)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(633, 586)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtDaPromo
        '
        Me.txtDaPromo.Location = New System.Drawing.Point(111, 166)
        Me.txtDaPromo.Name = "txtDaPromo"
        Me.txtDaPromo.Size = New System.Drawing.Size(498, 20)
        Me.txtDaPromo.StyleController = Me.LayoutControl1
        Me.txtDaPromo.TabIndex = 17
        '
        'ToggleSwitch1
        '
        Me.ToggleSwitch1.Location = New System.Drawing.Point(99, 12)
        Me.ToggleSwitch1.Name = "ToggleSwitch1"
        Me.ToggleSwitch1.Properties.AllowHtmlDraw = DevExpress.Utils.DefaultBoolean.[False]
        Me.ToggleSwitch1.Properties.Appearance.FontStyleDelta = System.Drawing.FontStyle.Bold
        Me.ToggleSwitch1.Properties.Appearance.Options.UseFont = True
        Me.ToggleSwitch1.Properties.OffText = "PROGRAMMA FEDELTA non in uso"
        Me.ToggleSwitch1.Properties.OnText = "PROGRAMMA FEDELTA in uso"
        Me.ToggleSwitch1.Size = New System.Drawing.Size(522, 24)
        Me.ToggleSwitch1.StyleController = Me.LayoutControl1
        Me.ToggleSwitch1.TabIndex = 16
        '
        'cmdApply
        '
        Me.cmdApply.Image = LocalizedResources.ResourceImage008
        Me.cmdApply.Location = New System.Drawing.Point(318, 536)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(303, 38)
        Me.cmdApply.StyleController = Me.LayoutControl1
        Me.cmdApply.TabIndex = 15
        Me.cmdApply.Text = "Conferma"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Image = LocalizedResources.ResourceImage020
        Me.cmdCancel.Location = New System.Drawing.Point(12, 536)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(302, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 14
        Me.cmdCancel.Text = "Chiudi"
        '
        'txtNuovoSaldo
        '
        Me.txtNuovoSaldo.Location = New System.Drawing.Point(111, 214)
        Me.txtNuovoSaldo.Name = "txtNuovoSaldo"
        Me.txtNuovoSaldo.Size = New System.Drawing.Size(498, 20)
        Me.txtNuovoSaldo.StyleController = Me.LayoutControl1
        Me.txtNuovoSaldo.TabIndex = 13
        '
        'txtPuntiUtilizzati
        '
        Me.txtPuntiUtilizzati.Location = New System.Drawing.Point(111, 190)
        Me.txtPuntiUtilizzati.Name = "txtPuntiUtilizzati"
        Me.txtPuntiUtilizzati.Size = New System.Drawing.Size(498, 20)
        Me.txtPuntiUtilizzati.StyleController = Me.LayoutControl1
        Me.txtPuntiUtilizzati.TabIndex = 12
        '
        'txtNuoviSuSpesa
        '
        Me.txtNuoviSuSpesa.Location = New System.Drawing.Point(111, 142)
        Me.txtNuoviSuSpesa.Name = "txtNuoviSuSpesa"
        Me.txtNuoviSuSpesa.Size = New System.Drawing.Size(498, 20)
        Me.txtNuoviSuSpesa.StyleController = Me.LayoutControl1
        Me.txtNuoviSuSpesa.TabIndex = 11
        '
        'txtSaldoPrecedente
        '
        Me.txtSaldoPrecedente.Location = New System.Drawing.Point(111, 118)
        Me.txtSaldoPrecedente.Name = "txtSaldoPrecedente"
        Me.txtSaldoPrecedente.Size = New System.Drawing.Size(498, 20)
        Me.txtSaldoPrecedente.StyleController = Me.LayoutControl1
        Me.txtSaldoPrecedente.TabIndex = 10
        '
        'txtTitolo
        '
        Me.txtTitolo.Location = New System.Drawing.Point(111, 94)
        Me.txtTitolo.Name = "txtTitolo"
        Me.txtTitolo.Size = New System.Drawing.Size(498, 20)
        Me.txtTitolo.StyleController = Me.LayoutControl1
        Me.txtTitolo.TabIndex = 9
        '
        'cmdFidelityHelp
        '
        Me.cmdFidelityHelp.Image = LocalizedResources.ResourceImage071
        Me.cmdFidelityHelp.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdFidelityHelp.Location = New System.Drawing.Point(578, 270)
        Me.cmdFidelityHelp.Name = "cmdFidelityHelp"
        Me.cmdFidelityHelp.Size = New System.Drawing.Size(43, 38)
        Me.cmdFidelityHelp.StyleController = Me.LayoutControl1
        Me.cmdFidelityHelp.TabIndex = 8
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Location = New System.Drawing.Point(12, 312)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.ritTipoCliente})
        Me.GridControl1.Size = New System.Drawing.Size(609, 220)
        Me.GridControl1.TabIndex = 7
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.fidelityPuntiTipoCliente)
        Me.XpCollection1.Session = Me.Session1
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.GridColumn1, Me.GridColumn2, Me.colpunti, Me.coleuro})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'GridColumn1
        '
        Me.GridColumn1.Caption = "Tipo di Cliente"
        Me.GridColumn1.ColumnEdit = Me.ritTipoCliente
        Me.GridColumn1.FieldName = "tipoCliente"
        Me.GridColumn1.Name = "GridColumn1"
        Me.GridColumn1.Visible = True
        Me.GridColumn1.VisibleIndex = 0
        '
        'ritTipoCliente
        '
        Me.ritTipoCliente.AutoHeight = False
        Me.ritTipoCliente.Name = "ritTipoCliente"
        Me.ritTipoCliente.NullText = "Seleziona un tipo di cliente"
        '
        'GridColumn2
        '
        Me.GridColumn2.FieldName = "gid"
        Me.GridColumn2.Name = "GridColumn2"
        '
        'colpunti
        '
        Me.colpunti.Caption = "Punti"
        Me.colpunti.FieldName = "punti"
        Me.colpunti.Name = "colpunti"
        Me.colpunti.Visible = True
        Me.colpunti.VisibleIndex = 1
        '
        'coleuro
        '
        Me.coleuro.Caption = "Spesa (in Euro)"
        Me.coleuro.DisplayFormat.FormatString = "c"
        Me.coleuro.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.coleuro.FieldName = "euro"
        Me.coleuro.Name = "coleuro"
        Me.coleuro.Visible = True
        Me.coleuro.VisibleIndex = 2
        '
        'cmdDel
        '
        Me.cmdDel.Image = LocalizedResources.ResourceImage046
        Me.cmdDel.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdDel.Location = New System.Drawing.Point(64, 270)
        Me.cmdDel.Name = "cmdDel"
        Me.cmdDel.Size = New System.Drawing.Size(45, 38)
        Me.cmdDel.StyleController = Me.LayoutControl1
        Me.cmdDel.TabIndex = 6
        '
        'cmdAdd
        '
        Me.cmdAdd.Image = LocalizedResources.ResourceImage093
        Me.cmdAdd.ImageLocation = DevExpress.XtraEditors.ImageLocation.MiddleCenter
        Me.cmdAdd.Location = New System.Drawing.Point(12, 270)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(48, 38)
        Me.cmdAdd.StyleController = Me.LayoutControl1
        Me.cmdAdd.TabIndex = 5
        '
        'chkSoloConTessera
        '
        Me.chkSoloConTessera.Location = New System.Drawing.Point(12, 40)
        Me.chkSoloConTessera.Name = "chkSoloConTessera"
        Me.chkSoloConTessera.Properties.Caption = "Aggiorna le tessere fedelta solo per clienti di dradeTor Manager+ (non esenteremo l" & _
    "'invio degli SMS)"
        Me.chkSoloConTessera.Size = New System.Drawing.Size(609, 19)
        Me.chkSoloConTessera.StyleController = Me.LayoutControl1
        Me.chkSoloConTessera.TabIndex = 4
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[False]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.EmptySpaceItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.EmptySpaceItem2, Me.LayoutControlItem4, Me.LayoutControlItem5, Me.LayoutControlGroup2, Me.LayoutControlItem11, Me.LayoutControlItem12, Me.LayoutControlItem13})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(633, 586)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.chkSoloConTessera
        Me.LayoutControlItem1.CustomizationFormText = "chkSoloConTessera"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 28)
        Me.LayoutControlItem1.Name = "chkSoloConTessera"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(613, 23)
        Me.LayoutControlItem1.Text = "chkSoloConTessera"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(0, 238)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(613, 20)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdAdd
        Me.LayoutControlItem2.CustomizationFormText = "cmdAdd"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 258)
        Me.LayoutControlItem2.Name = "cmdAdd"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(52, 42)
        Me.LayoutControlItem2.Text = "cmdAdd"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdDel
        Me.LayoutControlItem3.CustomizationFormText = "cmdDel"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(52, 258)
        Me.LayoutControlItem3.Name = "cmdDel"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(49, 42)
        Me.LayoutControlItem3.Text = "cmdDel"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'EmptySpaceItem2
        '
        Me.EmptySpaceItem2.AllowHotTrack = False
        Me.EmptySpaceItem2.CustomizationFormText = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Location = New System.Drawing.Point(101, 258)
        Me.EmptySpaceItem2.Name = "EmptySpaceItem2"
        Me.EmptySpaceItem2.Size = New System.Drawing.Size(465, 42)
        Me.EmptySpaceItem2.Text = "EmptySpaceItem2"
        Me.EmptySpaceItem2.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.GridControl1
        Me.LayoutControlItem4.CustomizationFormText = "GridControl1"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(0, 300)
        Me.LayoutControlItem4.Name = "GridControl1"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(613, 224)
        Me.LayoutControlItem4.Text = "GridControl1"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmdFidelityHelp
        Me.LayoutControlItem5.CustomizationFormText = "cmdFidelityHelp"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(566, 258)
        Me.LayoutControlItem5.Name = "cmdFidelityHelp"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(47, 42)
        Me.LayoutControlItem5.Text = "cmdFidelityHelp"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.CustomizationFormText = "Campo da aggiornare"
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem6, Me.LayoutControlItem7, Me.LayoutControlItem8, Me.LayoutControlItem9, Me.LayoutControlItem10, Me.LayoutControlItem14})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 51)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(613, 187)
        Me.LayoutControlGroup2.Text = "Punti fedelta da erogare"
        '
        'LayoutControlItem6
        '
        Me.LayoutControlItem6.Control = Me.txtTitolo
        Me.LayoutControlItem6.CustomizationFormText = "Titolo"
        Me.LayoutControlItem6.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem6.Name = "txtTitolo"
        Me.LayoutControlItem6.Size = New System.Drawing.Size(589, 24)
        Me.LayoutControlItem6.Text = "Titolo"
        Me.LayoutControlItem6.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem7
        '
        Me.LayoutControlItem7.Control = Me.txtSaldoPrecedente
        Me.LayoutControlItem7.CustomizationFormText = "Saldo precedente"
        Me.LayoutControlItem7.Location = New System.Drawing.Point(0, 24)
        Me.LayoutControlItem7.Name = "txtSaldoPrecedente"
        Me.LayoutControlItem7.Size = New System.Drawing.Size(589, 24)
        Me.LayoutControlItem7.Text = "Saldo precedente"
        Me.LayoutControlItem7.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem8
        '
        Me.LayoutControlItem8.Control = Me.txtNuoviSuSpesa
        Me.LayoutControlItem8.CustomizationFormText = "Punti del tipo"
        Me.LayoutControlItem8.Location = New System.Drawing.Point(0, 48)
        Me.LayoutControlItem8.Name = "txtNuoviSuSpesa"
        Me.LayoutControlItem8.Size = New System.Drawing.Size(589, 24)
        Me.LayoutControlItem8.Text = "Punti del tipo"
        Me.LayoutControlItem8.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem9
        '
        Me.LayoutControlItem9.Control = Me.txtPuntiUtilizzati
        Me.LayoutControlItem9.CustomizationFormText = "Punti utilizzati"
        Me.LayoutControlItem9.Location = New System.Drawing.Point(0, 96)
        Me.LayoutControlItem9.Name = "txtPuntiUtilizzati"
        Me.LayoutControlItem9.Size = New System.Drawing.Size(589, 24)
        Me.LayoutControlItem9.Text = "Punti utilizzati"
        Me.LayoutControlItem9.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem10
        '
        Me.LayoutControlItem10.Control = Me.txtNuovoSaldo
        Me.LayoutControlItem10.CustomizationFormText = "Saldo prossima scadenze"
        Me.LayoutControlItem10.Location = New System.Drawing.Point(0, 120)
        Me.LayoutControlItem10.Name = "txtNuovoSaldo"
        Me.LayoutControlItem10.Size = New System.Drawing.Size(589, 24)
        Me.LayoutControlItem10.Text = "Saldo prossima scadenze"
        Me.LayoutControlItem10.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem14
        '
        Me.LayoutControlItem14.Control = Me.txtDaPromo
        Me.LayoutControlItem14.CustomizationFormText = "Da promozione"
        Me.LayoutControlItem14.Location = New System.Drawing.Point(0, 72)
        Me.LayoutControlItem14.Name = "txtDaPromo"
        Me.LayoutControlItem14.Size = New System.Drawing.Size(589, 24)
        Me.LayoutControlItem14.Text = "Da promozione"
        Me.LayoutControlItem14.TextSize = New System.Drawing.Size(84, 13)
        '
        'LayoutControlItem11
        '
        Me.LayoutControlItem11.Control = Me.cmdCancel
        Me.LayoutControlItem11.CustomizationFormText = "cmdCancel"
        Me.LayoutControlItem11.Location = New System.Drawing.Point(0, 524)
        Me.LayoutControlItem11.Name = "cmdCancel"
        Me.LayoutControlItem11.Size = New System.Drawing.Size(306, 42)
        Me.LayoutControlItem11.Text = "cmdCancel"
        Me.LayoutControlItem11.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem11.TextToControlDistance = 0
        Me.LayoutControlItem11.TextVisible = False
        '
        'LayoutControlItem12
        '
        Me.LayoutControlItem12.Control = Me.cmdApply
        Me.LayoutControlItem12.CustomizationFormText = "cmdApply"
        Me.LayoutControlItem12.Location = New System.Drawing.Point(306, 524)
        Me.LayoutControlItem12.Name = "cmdApply"
        Me.LayoutControlItem12.Size = New System.Drawing.Size(307, 42)
        Me.LayoutControlItem12.Text = "cmdApply"
        Me.LayoutControlItem12.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem12.TextToControlDistance = 0
        Me.LayoutControlItem12.TextVisible = False
        '
        'LayoutControlItem13
        '
        Me.LayoutControlItem13.Control = Me.ToggleSwitch1
        Me.LayoutControlItem13.CustomizationFormText = "ToggleSwitch1"
        Me.LayoutControlItem13.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem13.Name = "ToggleSwitch1"
        Me.LayoutControlItem13.Size = New System.Drawing.Size(613, 28)
        Me.LayoutControlItem13.Text = "ToggleSwitch1"
        Me.LayoutControlItem13.TextSize = New System.Drawing.Size(84, 13)
        '
        'frmFidelityConfigurazione
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(633, 586)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "frmFidelityConfigurazione"
        Me.Text = "Impostazione programma fedelta"
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtDaPromo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ToggleSwitch1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNuovoSaldo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPuntiUtilizzati.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNuoviSuSpesa.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaldoPrecedente.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTitolo.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ritTipoCliente, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoloConTessera.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents cmdDel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAdd As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents chkSoloConTessera As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents cmdFidelityHelp As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents GridColumn1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ritTipoCliente As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpunti As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coleuro As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtNuovoSaldo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtPuntiUtilizzati As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtNuoviSuSpesa As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSaldoPrecedente As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTitolo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem6 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem7 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem8 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem9 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem10 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents cmdApply As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem11 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem12 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ToggleSwitch1 As DevExpress.XtraEditors.ToggleSwitch
    Friend WithEvents LayoutControlItem13 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents txtDaPromo As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControlItem14 As DevExpress.XtraLayout.LayoutControlItem
End Class
