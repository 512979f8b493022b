<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRicercaArticoli
    Inherits DevExpress.XtraEditors.XtraForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRicercaArticoli))
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collistinoVenditaIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcodiceFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtRicerca = New DevExpress.XtraEditors.TextEdit()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.lueStaff = New DevExpress.XtraEditors.LookUpEdit()
        Me.xpcStaff = New DevExpress.Xpo.XPCollection(Me.components)
        Me.chkFraseEsatta = New DevExpress.XtraEditors.CheckEdit()
        Me.chkSoloServizi = New DevExpress.XtraEditors.CheckEdit()
        Me.cmdConferma = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layTxtRicerca = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layStaff = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRicerca.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.lueStaff.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcStaff, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkFraseEsatta.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkSoloServizi.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layTxtRicerca, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStaff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Location = New System.Drawing.Point(3, 79)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(809, 279)
        Me.GridControl1.TabIndex = 1
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.XpCollection1.Session = Me.Session1
        '
        'GridView1
        '
        Me.GridView1.Appearance.HeaderPanel.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView1.Appearance.HeaderPanel.Options.UseFont = True
        Me.GridView1.Appearance.Row.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.GridView1.Appearance.Row.Options.UseFont = True
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colidArticolo, Me.coldescrizione, Me.collistinoVenditaIvato, Me.colcodiceFornitore})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.GridView1.OptionsBehavior.Editable = False
        Me.GridView1.OptionsDetail.EnableMasterViewMode = False
        Me.GridView1.OptionsView.HeaderFilterButtonShowMode = DevExpress.XtraEditors.Controls.FilterButtonShowMode.Button
        Me.GridView1.OptionsView.ShowAutoFilterRow = True
        Me.GridView1.OptionsView.ShowGroupPanel = False
        Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colidArticolo, DevExpress.Data.ColumnSortOrder.Ascending)})
        '
        'colidArticolo
        '
        Me.colidArticolo.FieldName = "idArticolo"
        Me.colidArticolo.Name = "colidArticolo"
        Me.colidArticolo.OptionsColumn.ReadOnly = True
        Me.colidArticolo.Visible = True
        Me.colidArticolo.VisibleIndex = 0
        Me.colidArticolo.Width = 125
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.OptionsColumn.ReadOnly = True
        Me.coldescrizione.Visible = True
        Me.coldescrizione.VisibleIndex = 1
        Me.coldescrizione.Width = 425
        '
        'collistinoVenditaIvato
        '
        Me.collistinoVenditaIvato.Caption = "Listino"
        Me.collistinoVenditaIvato.DisplayFormat.FormatString = "c"
        Me.collistinoVenditaIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.collistinoVenditaIvato.FieldName = "listinoVenditaIvato"
        Me.collistinoVenditaIvato.Name = "collistinoVenditaIvato"
        Me.collistinoVenditaIvato.OptionsColumn.ReadOnly = True
        Me.collistinoVenditaIvato.Visible = True
        Me.collistinoVenditaIvato.VisibleIndex = 3
        Me.collistinoVenditaIvato.Width = 117
        '
        'colcodiceFornitore
        '
        Me.colcodiceFornitore.FieldName = "codiceFornitore"
        Me.colcodiceFornitore.Name = "colcodiceFornitore"
        Me.colcodiceFornitore.Visible = True
        Me.colcodiceFornitore.VisibleIndex = 2
        Me.colcodiceFornitore.Width = 124
        '
        'txtRicerca
        '
        Me.txtRicerca.Location = New System.Drawing.Point(3, 2)
        Me.txtRicerca.Name = "txtRicerca"
        Me.txtRicerca.Properties.Appearance.Font = New System.Drawing.Font("Tahoma", 12.0!)
        Me.txtRicerca.Properties.Appearance.Options.UseFont = True
        Me.txtRicerca.Size = New System.Drawing.Size(809, 26)
        Me.txtRicerca.StyleController = Me.LayoutControl1
        Me.txtRicerca.TabIndex = 0
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.lueStaff)
        Me.LayoutControl1.Controls.Add(Me.chkFraseEsatta)
        Me.LayoutControl1.Controls.Add(Me.chkSoloServizi)
        Me.LayoutControl1.Controls.Add(Me.cmdConferma)
        Me.LayoutControl1.Controls.Add(Me.cmdAnnulla)
        Me.LayoutControl1.Controls.Add(Me.txtRicerca)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1105, 208, 250, 350)
        Me.LayoutControl1.OptionsView.HighlightFocusedItem = True
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(815, 403)
        Me.LayoutControl1.TabIndex = 2
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'lueStaff
        '
        Me.lueStaff.Location = New System.Drawing.Point(31, 55)
        Me.lueStaff.Name = "lueStaff"
        Me.lueStaff.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueStaff.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codiceFiscale", "codiceFiscale", 36, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("nominativo", "nominativo", 94, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueStaff.Properties.DataSource = Me.xpcStaff
        Me.lueStaff.Properties.DisplayMember = "nominativo"
        Me.lueStaff.Properties.ValueMember = "Oid"
        Me.lueStaff.Size = New System.Drawing.Size(781, 20)
        Me.lueStaff.StyleController = Me.LayoutControl1
        Me.lueStaff.TabIndex = 9
        '
        'xpcStaff
        '
        Me.xpcStaff.ObjectType = GetType(synoTro.dradeTor.staff)
        Me.xpcStaff.Session = Me.Session1
        '
        'chkFraseEsatta
        '
        Me.chkFraseEsatta.Location = New System.Drawing.Point(409, 32)
        Me.chkFraseEsatta.Name = "chkFraseEsatta"
        Me.chkFraseEsatta.Properties.Caption = "solo frase esatta"
        Me.chkFraseEsatta.Size = New System.Drawing.Size(403, 19)
        Me.chkFraseEsatta.StyleController = Me.LayoutControl1
        Me.chkFraseEsatta.TabIndex = 8
        '
        'chkSoloServizi
        '
        Me.chkSoloServizi.Location = New System.Drawing.Point(3, 32)
        Me.chkSoloServizi.Name = "chkSoloServizi"
        Me.chkSoloServizi.Properties.Caption = "solo servizi"
        Me.chkSoloServizi.Size = New System.Drawing.Size(402, 19)
        Me.chkSoloServizi.StyleController = Me.LayoutControl1
        Me.chkSoloServizi.TabIndex = 7
        '
        'cmdConferma
        '
        Me.cmdConferma.Image = CType(resources.GetObject("cmdConferma.Image"), System.Drawing.Image)
        Me.cmdConferma.Location = New System.Drawing.Point(409, 362)
        Me.cmdConferma.Name = "cmdConferma"
        Me.cmdConferma.Size = New System.Drawing.Size(403, 38)
        Me.cmdConferma.StyleController = Me.LayoutControl1
        Me.cmdConferma.TabIndex = 6
        Me.cmdConferma.Text = "Conferma"
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Image = LocalizedResources.ResourceImage020
        Me.cmdAnnulla.Location = New System.Drawing.Point(3, 362)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(402, 38)
        Me.cmdAnnulla.StyleController = Me.LayoutControl1
        Me.cmdAnnulla.TabIndex = 5
        Me.cmdAnnulla.Text = "Annulla"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layTxtRicerca, Me.layGrid, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.LayoutControlItem4, Me.layStaff})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Padding = New DevExpress.XtraLayout.Utils.Padding(1, 1, 1, 1)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(815, 403)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layTxtRicerca
        '
        Me.layTxtRicerca.Control = Me.txtRicerca
        Me.layTxtRicerca.CustomizationFormText = "layTxtRicerca"
        Me.layTxtRicerca.Location = New System.Drawing.Point(0, 0)
        Me.layTxtRicerca.Name = "layTxtRicerca"
        Me.layTxtRicerca.Padding = New DevExpress.XtraLayout.Utils.Padding(2, 2, 1, 2)
        Me.layTxtRicerca.Size = New System.Drawing.Size(813, 29)
        Me.layTxtRicerca.Text = "layTxtRicerca"
        Me.layTxtRicerca.TextSize = New System.Drawing.Size(0, 0)
        Me.layTxtRicerca.TextToControlDistance = 0
        Me.layTxtRicerca.TextVisible = False
        '
        'layGrid
        '
        Me.layGrid.Control = Me.GridControl1
        Me.layGrid.CustomizationFormText = "layGrid"
        Me.layGrid.Location = New System.Drawing.Point(0, 76)
        Me.layGrid.Name = "layGrid"
        Me.layGrid.Size = New System.Drawing.Size(813, 283)
        Me.layGrid.Text = "layGrid"
        Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid.TextToControlDistance = 0
        Me.layGrid.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdAnnulla
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 359)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(406, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdConferma
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(406, 359)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(407, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.chkSoloServizi
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 29)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(406, 23)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.chkFraseEsatta
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(406, 29)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(407, 23)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'layStaff
        '
        Me.layStaff.Control = Me.lueStaff
        Me.layStaff.CustomizationFormText = "Staff:"
        Me.layStaff.Location = New System.Drawing.Point(0, 52)
        Me.layStaff.Name = "layStaff"
        Me.layStaff.Size = New System.Drawing.Size(813, 24)
        Me.layStaff.Text = "Staff:"
        Me.layStaff.TextSize = New System.Drawing.Size(25, 13)
        '
        'frmRicercaArticoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(815, 403)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRicercaArticoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ricerca Articoli"
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRicerca.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.lueStaff.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcStaff, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkFraseEsatta.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkSoloServizi.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layTxtRicerca, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStaff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoVenditaIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtRicerca As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layTxtRicerca As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents cmdConferma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colcodiceFornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents chkFraseEsatta As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSoloServizi As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcStaff As DevExpress.Xpo.XPCollection
    Friend WithEvents lueStaff As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents layStaff As DevExpress.XtraLayout.LayoutControlItem
End Class
