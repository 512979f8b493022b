<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CompanyEditControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.DataLayoutControl1 = New DevExpress.XtraDataLayout.DataLayoutControl()
        Me.sitoWebText = New DevExpress.XtraEditors.TextEdit()
        Me.descrizioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.pivaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cfTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.viaTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.capTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.cityTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.provTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.nazioneTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.telTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.faxTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.emailTextEdit = New DevExpress.XtraEditors.TextEdit()
        Me.logoPictureEdit = New DevExpress.XtraEditors.PictureEdit()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlGroup2 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFordescrizione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGIndirizzo = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForvia = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcap = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcity = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForprov = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemFornazione = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup3 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemForpiva = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForcf = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup4 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.ItemFortel = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForfax = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForemail = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySitoWeb = New DevExpress.XtraLayout.LayoutControlItem()
        Me.ItemForlogo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlGroup5 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.UcSaveCancel1 = New SaveCancelPanel()
        Me.BarManager1 = New DevExpress.XtraBars.BarManager(Me.components)
        Me.Bar3 = New DevExpress.XtraBars.Bar()
        Me.lblDataCreazione = New DevExpress.XtraBars.BarStaticItem()
        Me.lblDataUltimaModifica = New DevExpress.XtraBars.BarStaticItem()
        Me.barDockControlTop = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlBottom = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlLeft = New DevExpress.XtraBars.BarDockControl()
        Me.barDockControlRight = New DevExpress.XtraBars.BarDockControl()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.DataLayoutControl1.SuspendLayout()
        CType(Me.sitoWebText.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pivaTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cfTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.viaTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.capTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cityTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.provTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nazioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.telTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logoPictureEdit.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGIndirizzo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForvia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcap, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcity, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForprov, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFornazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForpiva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForcf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemFortel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForfax, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForemail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySitoWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ItemForlogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.azienda)
        Me.XpCollection1.Session = Me.Session1
        '
        'DataLayoutControl1
        '
        Me.DataLayoutControl1.Controls.Add(Me.sitoWebText)
        Me.DataLayoutControl1.Controls.Add(Me.descrizioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.pivaTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cfTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.viaTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.capTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.cityTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.provTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.nazioneTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.telTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.faxTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.emailTextEdit)
        Me.DataLayoutControl1.Controls.Add(Me.logoPictureEdit)
        Me.DataLayoutControl1.DataSource = Me.XpCollection1
        Me.DataLayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataLayoutControl1.Location = New System.Drawing.Point(0, 71)
        Me.DataLayoutControl1.Margin = New System.Windows.Forms.Padding(5)
        Me.DataLayoutControl1.Name = "DataLayoutControl1"
        Me.DataLayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1124, 208, 250, 350)
        Me.DataLayoutControl1.OptionsItemText.TextAlignMode = DevExpress.XtraLayout.TextAlignMode.AlignInGroups
        Me.DataLayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.DataLayoutControl1.OptionsView.UseParentAutoScaleFactor = True
        Me.DataLayoutControl1.Root = Me.LayoutControlGroup1
        Me.DataLayoutControl1.Size = New System.Drawing.Size(878, 385)
        Me.DataLayoutControl1.TabIndex = 6
        Me.DataLayoutControl1.Text = "DataLayoutControl1"
        '
        'sitoWebText
        '
        Me.sitoWebText.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "sitoWeb", True))
        Me.sitoWebText.Location = New System.Drawing.Point(488, 289)
        Me.sitoWebText.Margin = New System.Windows.Forms.Padding(5)
        Me.sitoWebText.Name = "sitoWebText"
        Me.sitoWebText.Size = New System.Drawing.Size(366, 20)
        Me.sitoWebText.StyleController = Me.DataLayoutControl1
        Me.sitoWebText.TabIndex = 20
        '
        'descrizioneTextEdit
        '
        Me.descrizioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "descrizione", True))
        Me.descrizioneTextEdit.Location = New System.Drawing.Point(12, 28)
        Me.descrizioneTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.descrizioneTextEdit.Name = "descrizioneTextEdit"
        Me.descrizioneTextEdit.Size = New System.Drawing.Size(582, 20)
        Me.descrizioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.descrizioneTextEdit.TabIndex = 4
        '
        'pivaTextEdit
        '
        Me.pivaTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "piva", True))
        Me.pivaTextEdit.Location = New System.Drawing.Point(94, 198)
        Me.pivaTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.pivaTextEdit.Name = "pivaTextEdit"
        Me.pivaTextEdit.Size = New System.Drawing.Size(312, 20)
        Me.pivaTextEdit.StyleController = Me.DataLayoutControl1
        Me.pivaTextEdit.TabIndex = 5
        '
        'cfTextEdit
        '
        Me.cfTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "cf", True))
        Me.cfTextEdit.Location = New System.Drawing.Point(480, 198)
        Me.cfTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.cfTextEdit.Name = "cfTextEdit"
        Me.cfTextEdit.Size = New System.Drawing.Size(374, 20)
        Me.cfTextEdit.StyleController = Me.DataLayoutControl1
        Me.cfTextEdit.TabIndex = 6
        '
        'viaTextEdit
        '
        Me.viaTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "via", True))
        Me.viaTextEdit.Location = New System.Drawing.Point(64, 83)
        Me.viaTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.viaTextEdit.Name = "viaTextEdit"
        Me.viaTextEdit.Size = New System.Drawing.Size(518, 20)
        Me.viaTextEdit.StyleController = Me.DataLayoutControl1
        Me.viaTextEdit.TabIndex = 7
        '
        'capTextEdit
        '
        Me.capTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "cap", True))
        Me.capTextEdit.Location = New System.Drawing.Point(64, 107)
        Me.capTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.capTextEdit.Name = "capTextEdit"
        Me.capTextEdit.Size = New System.Drawing.Size(135, 20)
        Me.capTextEdit.StyleController = Me.DataLayoutControl1
        Me.capTextEdit.TabIndex = 8
        '
        'cityTextEdit
        '
        Me.cityTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "city", True))
        Me.cityTextEdit.Location = New System.Drawing.Point(243, 107)
        Me.cityTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.cityTextEdit.Name = "cityTextEdit"
        Me.cityTextEdit.Size = New System.Drawing.Size(229, 20)
        Me.cityTextEdit.StyleController = Me.DataLayoutControl1
        Me.cityTextEdit.TabIndex = 9
        '
        'provTextEdit
        '
        Me.provTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "prov", True))
        Me.provTextEdit.Location = New System.Drawing.Point(516, 107)
        Me.provTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.provTextEdit.Name = "provTextEdit"
        Me.provTextEdit.Properties.MaxLength = 4
        Me.provTextEdit.Size = New System.Drawing.Size(66, 20)
        Me.provTextEdit.StyleController = Me.DataLayoutControl1
        Me.provTextEdit.TabIndex = 10
        '
        'nazioneTextEdit
        '
        Me.nazioneTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "nazione", True))
        Me.nazioneTextEdit.Location = New System.Drawing.Point(64, 131)
        Me.nazioneTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.nazioneTextEdit.Name = "nazioneTextEdit"
        Me.nazioneTextEdit.Size = New System.Drawing.Size(518, 20)
        Me.nazioneTextEdit.StyleController = Me.DataLayoutControl1
        Me.nazioneTextEdit.TabIndex = 11
        '
        'telTextEdit
        '
        Me.telTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "tel", True))
        Me.telTextEdit.Location = New System.Drawing.Point(70, 265)
        Me.telTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.telTextEdit.Name = "telTextEdit"
        Me.telTextEdit.Size = New System.Drawing.Size(368, 20)
        Me.telTextEdit.StyleController = Me.DataLayoutControl1
        Me.telTextEdit.TabIndex = 12
        '
        'faxTextEdit
        '
        Me.faxTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "fax", True))
        Me.faxTextEdit.Location = New System.Drawing.Point(488, 265)
        Me.faxTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.faxTextEdit.Name = "faxTextEdit"
        Me.faxTextEdit.Size = New System.Drawing.Size(366, 20)
        Me.faxTextEdit.StyleController = Me.DataLayoutControl1
        Me.faxTextEdit.TabIndex = 13
        '
        'emailTextEdit
        '
        Me.emailTextEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "email", True))
        Me.emailTextEdit.Location = New System.Drawing.Point(70, 289)
        Me.emailTextEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.emailTextEdit.Name = "emailTextEdit"
        Me.emailTextEdit.Size = New System.Drawing.Size(368, 20)
        Me.emailTextEdit.StyleController = Me.DataLayoutControl1
        Me.emailTextEdit.TabIndex = 14
        '
        'logoPictureEdit
        '
        Me.logoPictureEdit.DataBindings.Add(New System.Windows.Forms.Binding("EditValue", Me.XpCollection1, "logo", True))
        Me.logoPictureEdit.Location = New System.Drawing.Point(598, 28)
        Me.logoPictureEdit.Margin = New System.Windows.Forms.Padding(5)
        Me.logoPictureEdit.Name = "logoPictureEdit"
        Me.logoPictureEdit.Properties.NullText = "Nessun logo impostato."
        Me.logoPictureEdit.Properties.SizeMode = DevExpress.XtraEditors.Controls.PictureSizeMode.Zoom
        Me.logoPictureEdit.Size = New System.Drawing.Size(268, 135)
        Me.logoPictureEdit.StyleController = Me.DataLayoutControl1
        Me.logoPictureEdit.TabIndex = 19
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlGroup2, Me.LayoutControlGroup5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(878, 385)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlGroup2
        '
        Me.LayoutControlGroup2.AllowDrawBackground = False
        Me.LayoutControlGroup2.CustomizationFormText = "LayoutControlGroup2"
        Me.LayoutControlGroup2.GroupBordersVisible = False
        Me.LayoutControlGroup2.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFordescrizione, Me.layGIndirizzo, Me.LayoutControlGroup3, Me.LayoutControlGroup4, Me.ItemForlogo})
        Me.LayoutControlGroup2.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup2.Name = "LayoutControlGroup2"
        Me.LayoutControlGroup2.Size = New System.Drawing.Size(858, 313)
        Me.LayoutControlGroup2.Text = "LayoutControlGroup2"
        '
        'ItemFordescrizione
        '
        Me.ItemFordescrizione.Control = Me.descrizioneTextEdit
        Me.ItemFordescrizione.CustomizationFormText = "descrizione"
        Me.ItemFordescrizione.Location = New System.Drawing.Point(0, 0)
        Me.ItemFordescrizione.Name = "ItemFordescrizione"
        Me.ItemFordescrizione.Size = New System.Drawing.Size(586, 40)
        Me.ItemFordescrizione.Text = "Ragione sociale:"
        Me.ItemFordescrizione.TextLocation = DevExpress.Utils.Locations.Top
        Me.ItemFordescrizione.TextSize = New System.Drawing.Size(268, 13)
        '
        'layGIndirizzo
        '
        Me.layGIndirizzo.CustomizationFormText = "Indirizzo"
        Me.layGIndirizzo.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForvia, Me.ItemForcap, Me.ItemForcity, Me.ItemForprov, Me.ItemFornazione})
        Me.layGIndirizzo.Location = New System.Drawing.Point(0, 40)
        Me.layGIndirizzo.Name = "layGIndirizzo"
        Me.layGIndirizzo.Size = New System.Drawing.Size(586, 115)
        Me.layGIndirizzo.Text = "Indirizzo"
        '
        'ItemForvia
        '
        Me.ItemForvia.Control = Me.viaTextEdit
        Me.ItemForvia.CustomizationFormText = "via"
        Me.ItemForvia.Location = New System.Drawing.Point(0, 0)
        Me.ItemForvia.Name = "ItemForvia"
        Me.ItemForvia.Size = New System.Drawing.Size(562, 24)
        Me.ItemForvia.Text = "via"
        Me.ItemForvia.TextSize = New System.Drawing.Size(37, 13)
        '
        'ItemForcap
        '
        Me.ItemForcap.Control = Me.capTextEdit
        Me.ItemForcap.CustomizationFormText = "Cap:"
        Me.ItemForcap.Location = New System.Drawing.Point(0, 24)
        Me.ItemForcap.Name = "ItemForcap"
        Me.ItemForcap.Size = New System.Drawing.Size(179, 24)
        Me.ItemForcap.Text = "Cap:"
        Me.ItemForcap.TextSize = New System.Drawing.Size(37, 13)
        '
        'ItemForcity
        '
        Me.ItemForcity.Control = Me.cityTextEdit
        Me.ItemForcity.CustomizationFormText = "city"
        Me.ItemForcity.Location = New System.Drawing.Point(179, 24)
        Me.ItemForcity.Name = "ItemForcity"
        Me.ItemForcity.Size = New System.Drawing.Size(273, 24)
        Me.ItemForcity.Text = "Citt:"
        Me.ItemForcity.TextSize = New System.Drawing.Size(37, 13)
        '
        'ItemForprov
        '
        Me.ItemForprov.Control = Me.provTextEdit
        Me.ItemForprov.CustomizationFormText = "prov"
        Me.ItemForprov.Location = New System.Drawing.Point(452, 24)
        Me.ItemForprov.Name = "ItemForprov"
        Me.ItemForprov.Size = New System.Drawing.Size(110, 24)
        Me.ItemForprov.Text = "prov"
        Me.ItemForprov.TextSize = New System.Drawing.Size(37, 13)
        '
        'ItemFornazione
        '
        Me.ItemFornazione.Control = Me.nazioneTextEdit
        Me.ItemFornazione.CustomizationFormText = "nazione"
        Me.ItemFornazione.Location = New System.Drawing.Point(0, 48)
        Me.ItemFornazione.Name = "ItemFornazione"
        Me.ItemFornazione.Size = New System.Drawing.Size(562, 24)
        Me.ItemFornazione.Text = "nazione"
        Me.ItemFornazione.TextSize = New System.Drawing.Size(37, 13)
        '
        'LayoutControlGroup3
        '
        Me.LayoutControlGroup3.CustomizationFormText = "Codici"
        Me.LayoutControlGroup3.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemForpiva, Me.ItemForcf})
        Me.LayoutControlGroup3.Location = New System.Drawing.Point(0, 155)
        Me.LayoutControlGroup3.Name = "LayoutControlGroup3"
        Me.LayoutControlGroup3.Size = New System.Drawing.Size(858, 67)
        Me.LayoutControlGroup3.Text = "Codici"
        '
        'ItemForpiva
        '
        Me.ItemForpiva.Control = Me.pivaTextEdit
        Me.ItemForpiva.CustomizationFormText = "piva"
        Me.ItemForpiva.Location = New System.Drawing.Point(0, 0)
        Me.ItemForpiva.Name = "ItemForpiva"
        Me.ItemForpiva.Size = New System.Drawing.Size(386, 24)
        Me.ItemForpiva.Text = "P.I.:"
        Me.ItemForpiva.TextSize = New System.Drawing.Size(67, 13)
        '
        'ItemForcf
        '
        Me.ItemForcf.Control = Me.cfTextEdit
        Me.ItemForcf.CustomizationFormText = "cf"
        Me.ItemForcf.Location = New System.Drawing.Point(386, 0)
        Me.ItemForcf.Name = "ItemForcf"
        Me.ItemForcf.Size = New System.Drawing.Size(448, 24)
        Me.ItemForcf.Text = "C.F.:"
        Me.ItemForcf.TextSize = New System.Drawing.Size(67, 13)
        '
        'LayoutControlGroup4
        '
        Me.LayoutControlGroup4.CustomizationFormText = "Contatti"
        Me.LayoutControlGroup4.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.ItemFortel, Me.ItemForfax, Me.ItemForemail, Me.laySitoWeb})
        Me.LayoutControlGroup4.Location = New System.Drawing.Point(0, 222)
        Me.LayoutControlGroup4.Name = "LayoutControlGroup4"
        Me.LayoutControlGroup4.Size = New System.Drawing.Size(858, 91)
        Me.LayoutControlGroup4.Text = "Contatti"
        '
        'ItemFortel
        '
        Me.ItemFortel.Control = Me.telTextEdit
        Me.ItemFortel.CustomizationFormText = "tel"
        Me.ItemFortel.Location = New System.Drawing.Point(0, 0)
        Me.ItemFortel.Name = "ItemFortel"
        Me.ItemFortel.Size = New System.Drawing.Size(418, 24)
        Me.ItemFortel.Text = "tel"
        Me.ItemFortel.TextSize = New System.Drawing.Size(43, 13)
        '
        'ItemForfax
        '
        Me.ItemForfax.Control = Me.faxTextEdit
        Me.ItemForfax.CustomizationFormText = "fax"
        Me.ItemForfax.Location = New System.Drawing.Point(418, 0)
        Me.ItemForfax.Name = "ItemForfax"
        Me.ItemForfax.Size = New System.Drawing.Size(416, 24)
        Me.ItemForfax.Text = "fax"
        Me.ItemForfax.TextSize = New System.Drawing.Size(43, 13)
        '
        'ItemForemail
        '
        Me.ItemForemail.Control = Me.emailTextEdit
        Me.ItemForemail.CustomizationFormText = "email"
        Me.ItemForemail.Location = New System.Drawing.Point(0, 24)
        Me.ItemForemail.Name = "ItemForemail"
        Me.ItemForemail.Size = New System.Drawing.Size(418, 24)
        Me.ItemForemail.Text = "email"
        Me.ItemForemail.TextSize = New System.Drawing.Size(43, 13)
        '
        'laySitoWeb
        '
        Me.laySitoWeb.Control = Me.sitoWebText
        Me.laySitoWeb.CustomizationFormText = "Sito Web:"
        Me.laySitoWeb.Location = New System.Drawing.Point(418, 24)
        Me.laySitoWeb.Name = "laySitoWeb"
        Me.laySitoWeb.Size = New System.Drawing.Size(416, 24)
        Me.laySitoWeb.Text = "Sito Web:"
        Me.laySitoWeb.TextSize = New System.Drawing.Size(43, 13)
        '
        'ItemForlogo
        '
        Me.ItemForlogo.Control = Me.logoPictureEdit
        Me.ItemForlogo.CustomizationFormText = "Logo:"
        Me.ItemForlogo.Location = New System.Drawing.Point(586, 0)
        Me.ItemForlogo.Name = "ItemForlogo"
        Me.ItemForlogo.Size = New System.Drawing.Size(272, 155)
        Me.ItemForlogo.Text = "Logo:"
        Me.ItemForlogo.TextLocation = DevExpress.Utils.Locations.Top
        Me.ItemForlogo.TextSize = New System.Drawing.Size(268, 13)
        '
        'LayoutControlGroup5
        '
        Me.LayoutControlGroup5.AllowDrawBackground = False
        Me.LayoutControlGroup5.CustomizationFormText = "LayoutControlGroup5"
        Me.LayoutControlGroup5.GroupBordersVisible = False
        Me.LayoutControlGroup5.Location = New System.Drawing.Point(0, 313)
        Me.LayoutControlGroup5.Name = "LayoutControlGroup5"
        Me.LayoutControlGroup5.Size = New System.Drawing.Size(858, 52)
        Me.LayoutControlGroup5.Text = "LayoutControlGroup5"
        '
        'UcSaveCancel1
        '
        Me.UcSaveCancel1.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.UcSaveCancel1.Appearance.Options.UseFont = True
        Me.UcSaveCancel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UcSaveCancel1.Location = New System.Drawing.Point(0, 0)
        Me.UcSaveCancel1.Margin = New System.Windows.Forms.Padding(5)
        Me.UcSaveCancel1.Name = "UcSaveCancel1"
        Me.UcSaveCancel1.Size = New System.Drawing.Size(878, 71)
        Me.UcSaveCancel1.TabIndex = 21
        '
        'BarManager1
        '
        Me.BarManager1.Bars.AddRange(New DevExpress.XtraBars.Bar() {Me.Bar3})
        Me.BarManager1.DockControls.Add(Me.barDockControlTop)
        Me.BarManager1.DockControls.Add(Me.barDockControlBottom)
        Me.BarManager1.DockControls.Add(Me.barDockControlLeft)
        Me.BarManager1.DockControls.Add(Me.barDockControlRight)
        Me.BarManager1.Form = Me
        Me.BarManager1.Items.AddRange(New DevExpress.XtraBars.BarItem() {Me.lblDataCreazione, Me.lblDataUltimaModifica})
        Me.BarManager1.MaxItemId = 2
        Me.BarManager1.StatusBar = Me.Bar3
        '
        'Bar3
        '
        Me.Bar3.BarName = "Barra di stato"
        Me.Bar3.CanDockStyle = DevExpress.XtraBars.BarCanDockStyle.Bottom
        Me.Bar3.DockCol = 0
        Me.Bar3.DockRow = 0
        Me.Bar3.DockStyle = DevExpress.XtraBars.BarDockStyle.Bottom
        Me.Bar3.LinksPersistInfo.AddRange(New DevExpress.XtraBars.LinkPersistInfo() {New DevExpress.XtraBars.LinkPersistInfo(Me.lblDataCreazione), New DevExpress.XtraBars.LinkPersistInfo(Me.lblDataUltimaModifica)})
        Me.Bar3.OptionsBar.AllowQuickCustomization = False
        Me.Bar3.OptionsBar.DrawDragBorder = False
        Me.Bar3.OptionsBar.UseWholeRow = True
        Me.Bar3.Text = "Barra di stato"
        '
        'lblDataCreazione
        '
        Me.lblDataCreazione.Id = 0
        Me.lblDataCreazione.Name = "lblDataCreazione"
        Me.lblDataCreazione.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'lblDataUltimaModifica
        '
        Me.lblDataUltimaModifica.Id = 1
        Me.lblDataUltimaModifica.Name = "lblDataUltimaModifica"
        Me.lblDataUltimaModifica.TextAlignment = System.Drawing.StringAlignment.Near
        '
        'barDockControlTop
        '
        Me.barDockControlTop.CausesValidation = False
        Me.barDockControlTop.Dock = System.Windows.Forms.DockStyle.Top
        Me.barDockControlTop.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlTop.Size = New System.Drawing.Size(878, 0)
        '
        'barDockControlBottom
        '
        Me.barDockControlBottom.CausesValidation = False
        Me.barDockControlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.barDockControlBottom.Location = New System.Drawing.Point(0, 456)
        Me.barDockControlBottom.Size = New System.Drawing.Size(878, 25)
        '
        'barDockControlLeft
        '
        Me.barDockControlLeft.CausesValidation = False
        Me.barDockControlLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me.barDockControlLeft.Location = New System.Drawing.Point(0, 0)
        Me.barDockControlLeft.Size = New System.Drawing.Size(0, 456)
        '
        'barDockControlRight
        '
        Me.barDockControlRight.CausesValidation = False
        Me.barDockControlRight.Dock = System.Windows.Forms.DockStyle.Right
        Me.barDockControlRight.Location = New System.Drawing.Point(878, 0)
        Me.barDockControlRight.Size = New System.Drawing.Size(0, 456)
        '
        'CompanyEditControl
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.DataLayoutControl1)
        Me.Controls.Add(Me.UcSaveCancel1)
        Me.Controls.Add(Me.barDockControlLeft)
        Me.Controls.Add(Me.barDockControlRight)
        Me.Controls.Add(Me.barDockControlBottom)
        Me.Controls.Add(Me.barDockControlTop)
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "AziendaControl"
        Me.Size = New System.Drawing.Size(878, 481)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.DataLayoutControl1.ResumeLayout(False)
        CType(Me.sitoWebText.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.descrizioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pivaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cfTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.viaTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.capTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cityTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.provTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nazioneTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.telTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.faxTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.emailTextEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logoPictureEdit.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFordescrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGIndirizzo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForvia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcap, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcity, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForprov, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFornazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForpiva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForcf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemFortel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForfax, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForemail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySitoWeb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ItemForlogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BarManager1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents DataLayoutControl1 As DevExpress.XtraDataLayout.DataLayoutControl
    Friend WithEvents sitoWebText As DevExpress.XtraEditors.TextEdit
    Friend WithEvents descrizioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pivaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cfTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents viaTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents capTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents cityTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents provTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents nazioneTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents telTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents faxTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents emailTextEdit As DevExpress.XtraEditors.TextEdit
    Friend WithEvents logoPictureEdit As DevExpress.XtraEditors.PictureEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFordescrizione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layGIndirizzo As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForvia As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcap As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcity As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForprov As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemFornazione As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup3 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemForpiva As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForcf As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup4 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents ItemFortel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForfax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForemail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents laySitoWeb As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents ItemForlogo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlGroup5 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents UcSaveCancel1 As SaveCancelPanel
    Friend WithEvents BarManager1 As DevExpress.XtraBars.BarManager
    Friend WithEvents Bar3 As DevExpress.XtraBars.Bar
    Friend WithEvents lblDataCreazione As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents lblDataUltimaModifica As DevExpress.XtraBars.BarStaticItem
    Friend WithEvents barDockControlTop As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlBottom As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlLeft As DevExpress.XtraBars.BarDockControl
    Friend WithEvents barDockControlRight As DevExpress.XtraBars.BarDockControl

End Class
