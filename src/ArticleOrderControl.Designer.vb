<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleOrderControl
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
    'Non modificarla nella finestra dell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim SuperToolTip1 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem1 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem1 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim SuperToolTip3 As DevExpress.Utils.SuperToolTip = New DevExpress.Utils.SuperToolTip()
        Dim ToolTipTitleItem2 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim ToolTipItem2 As DevExpress.Utils.ToolTipItem = New DevExpress.Utils.ToolTipItem()
        Dim ToolTipTitleItem3 As DevExpress.Utils.ToolTipTitleItem = New DevExpress.Utils.ToolTipTitleItem()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ArticleOrderControl))
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.ctlArticoli = New DevExpress.XtraGrid.GridControl()
        Me.XpServerCollectionSource1 = New DevExpress.Xpo.XPServerCollectionSource(Me.components)
        Me.grdArticoli = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldataCreazione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataUltimaModifica = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizioneCassa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidProduttore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidCodiceIVA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidDipartimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidMerceologica = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collistinoVendita = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collistinoVenditaIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprezzoAcquisto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcarico = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colscarico = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgiacenza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colscortaMinima = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcodiceFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmovimentaMagazzino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colConsiglio = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colesi = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colOrdersTotal = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.cmdOrdina = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdOrdinaQtaConsigliata = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdConfermaOrdine = New DevExpress.XtraEditors.SimpleButton()
        Me.SearchControl1 = New DevExpress.XtraEditors.SearchControl()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.xpcTmpOrdine = New DevExpress.Xpo.XPCollection(Me.components)
        Me.sessionTmp = New DevExpress.Xpo.Session(Me.components)
        Me.grdOrdine = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidArticolo1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgidFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcodiceFornitore1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colqta = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueFornitore = New DevExpress.XtraEditors.LookUpEdit()
        Me.xpcFornitori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layFornitore = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGOrdine = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layOrdine = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layArticoli = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.laySearchArticolo = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGrdArticoli = New DevExpress.XtraLayout.LayoutControlItem()
        Me.EmptySpaceItem1 = New DevExpress.XtraLayout.EmptySpaceItem()
        Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem4 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
        Me.cmdDeleteRow = New DevExpress.XtraEditors.SimpleButton()
        Me.LayoutControlItem5 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ctlArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpServerCollectionSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcTmpOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sessionTmp, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueFornitore.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcFornitori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layFornitore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layOrdine, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySearchArticolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrdArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'ctlArticoli
        '
        Me.ctlArticoli.Cursor = System.Windows.Forms.Cursors.Default
        Me.ctlArticoli.DataSource = Me.XpServerCollectionSource1
        Me.ctlArticoli.Location = New System.Drawing.Point(24, 321)
        Me.ctlArticoli.MainView = Me.grdArticoli
        Me.ctlArticoli.Name = "ctlArticoli"
        Me.ctlArticoli.Size = New System.Drawing.Size(738, 128)
        Me.ctlArticoli.TabIndex = 0
        Me.ctlArticoli.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdArticoli})
        '
        'XpServerCollectionSource1
        '
        Me.XpServerCollectionSource1.FixedFilterString = "isnull(esaurito)"
        Me.XpServerCollectionSource1.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.XpServerCollectionSource1.Session = Me.Session1
        '
        'grdArticoli
        '
        Me.grdArticoli.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldataCreazione, Me.coldataUltimaModifica, Me.colgid, Me.coldescrizione, Me.colidArticolo, Me.coldescrizioneCassa, Me.colidProduttore, Me.colidCodiceIVA, Me.colidDipartimento, Me.colidMerceologica, Me.collistinoVendita, Me.collistinoVenditaIvato, Me.colprezzoAcquisto, Me.colcarico, Me.colscarico, Me.colgiacenza, Me.colscortaMinima, Me.colcodiceFornitore, Me.colfornitore, Me.colmovimentaMagazzino, Me.colConsiglio, Me.colesi, Me.colOrdersTotal})
        Me.grdArticoli.GridControl = Me.ctlArticoli
        Me.grdArticoli.Name = "grdArticoli"
        Me.grdArticoli.OptionsBehavior.AllowAddRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdArticoli.OptionsBehavior.AllowDeleteRows = DevExpress.Utils.DefaultBoolean.[False]
        Me.grdArticoli.OptionsBehavior.Editable = False
        Me.grdArticoli.OptionsBehavior.ReadOnly = True
        Me.grdArticoli.OptionsDetail.EnableMasterViewMode = False
        Me.grdArticoli.OptionsFind.FindFilterColumns = "idArticolo;descrizione"
        Me.grdArticoli.OptionsView.ShowGroupPanel = False
        '
        'coldataCreazione
        '
        Me.coldataCreazione.FieldName = "dataCreazione"
        Me.coldataCreazione.Name = "coldataCreazione"
        Me.coldataCreazione.OptionsColumn.ReadOnly = True
        '
        'coldataUltimaModifica
        '
        Me.coldataUltimaModifica.FieldName = "dataUltimaModifica"
        Me.coldataUltimaModifica.Name = "coldataUltimaModifica"
        Me.coldataUltimaModifica.OptionsColumn.ReadOnly = True
        '
        'colgid
        '
        Me.colgid.FieldName = "gid"
        Me.colgid.Name = "colgid"
        Me.colgid.OptionsColumn.ReadOnly = True
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.OptionsColumn.ReadOnly = True
        Me.coldescrizione.Visible = True
        Me.coldescrizione.VisibleIndex = 1
        Me.coldescrizione.Width = 359
        '
        'colidArticolo
        '
        Me.colidArticolo.FieldName = "idArticolo"
        Me.colidArticolo.Name = "colidArticolo"
        Me.colidArticolo.OptionsColumn.ReadOnly = True
        Me.colidArticolo.Visible = True
        Me.colidArticolo.VisibleIndex = 0
        Me.colidArticolo.Width = 68
        '
        'coldescrizioneCassa
        '
        Me.coldescrizioneCassa.FieldName = "descrizioneCassa"
        Me.coldescrizioneCassa.Name = "coldescrizioneCassa"
        Me.coldescrizioneCassa.OptionsColumn.ReadOnly = True
        '
        'colidProduttore
        '
        Me.colidProduttore.FieldName = "idProduttore"
        Me.colidProduttore.Name = "colidProduttore"
        Me.colidProduttore.OptionsColumn.ReadOnly = True
        '
        'colidCodiceIVA
        '
        Me.colidCodiceIVA.FieldName = "idCodiceIVA"
        Me.colidCodiceIVA.Name = "colidCodiceIVA"
        Me.colidCodiceIVA.OptionsColumn.ReadOnly = True
        '
        'colidDipartimento
        '
        Me.colidDipartimento.FieldName = "idDipartimento"
        Me.colidDipartimento.Name = "colidDipartimento"
        Me.colidDipartimento.OptionsColumn.ReadOnly = True
        '
        'colidMerceologica
        '
        Me.colidMerceologica.FieldName = "idMerceologica"
        Me.colidMerceologica.Name = "colidMerceologica"
        Me.colidMerceologica.OptionsColumn.ReadOnly = True
        '
        'collistinoVendita
        '
        Me.collistinoVendita.FieldName = "listinoNetto"
        Me.collistinoVendita.Name = "collistinoVendita"
        Me.collistinoVendita.OptionsColumn.ReadOnly = True
        '
        'collistinoVenditaIvato
        '
        Me.collistinoVenditaIvato.FieldName = "listinoIvato"
        Me.collistinoVenditaIvato.Name = "collistinoVenditaIvato"
        Me.collistinoVenditaIvato.OptionsColumn.ReadOnly = True
        '
        'colprezzoAcquisto
        '
        Me.colprezzoAcquisto.FieldName = "prezzoAcquisto"
        Me.colprezzoAcquisto.Name = "colprezzoAcquisto"
        Me.colprezzoAcquisto.OptionsColumn.ReadOnly = True
        '
        'colcarico
        '
        Me.colcarico.FieldName = "carico"
        Me.colcarico.Name = "colcarico"
        Me.colcarico.OptionsColumn.ReadOnly = True
        '
        'colscarico
        '
        Me.colscarico.FieldName = "scarico"
        Me.colscarico.Name = "colscarico"
        Me.colscarico.OptionsColumn.ReadOnly = True
        '
        'colgiacenza
        '
        Me.colgiacenza.FieldName = "giacenza"
        Me.colgiacenza.Name = "colgiacenza"
        Me.colgiacenza.OptionsColumn.ReadOnly = True
        '
        'colscortaMinima
        '
        Me.colscortaMinima.FieldName = "scortaMinima"
        Me.colscortaMinima.Name = "colscortaMinima"
        Me.colscortaMinima.OptionsColumn.ReadOnly = True
        Me.colscortaMinima.Visible = True
        Me.colscortaMinima.VisibleIndex = 2
        Me.colscortaMinima.Width = 78
        '
        'colcodiceFornitore
        '
        Me.colcodiceFornitore.FieldName = "codiceFornitore"
        Me.colcodiceFornitore.Name = "colcodiceFornitore"
        Me.colcodiceFornitore.OptionsColumn.ReadOnly = True
        '
        'colfornitore
        '
        Me.colfornitore.FieldName = "fornitore"
        Me.colfornitore.Name = "colfornitore"
        Me.colfornitore.OptionsColumn.ReadOnly = True
        '
        'colmovimentaMagazzino
        '
        Me.colmovimentaMagazzino.FieldName = "movimentaMagazzino"
        Me.colmovimentaMagazzino.Name = "colmovimentaMagazzino"
        Me.colmovimentaMagazzino.OptionsColumn.ReadOnly = True
        '
        'colConsiglio
        '
        Me.colConsiglio.Caption = "Consiglio"
        Me.colConsiglio.FieldName = "colConsiglio"
        Me.colConsiglio.Name = "colConsiglio"
        Me.colConsiglio.OptionsColumn.ReadOnly = True
        Me.colConsiglio.UnboundExpression = "iif([giacenza] + [carico] - [scarico] <= [scortaMinima], true(), false())"
        Me.colConsiglio.UnboundType = DevExpress.Data.UnboundColumnType.[Boolean]
        Me.colConsiglio.Visible = True
        Me.colConsiglio.VisibleIndex = 5
        Me.colConsiglio.Width = 68
        '
        'colesi
        '
        Me.colesi.FieldName = "esi"
        Me.colesi.Name = "colesi"
        Me.colesi.OptionsColumn.AllowSort = DevExpress.Utils.DefaultBoolean.[True]
        Me.colesi.Visible = True
        Me.colesi.VisibleIndex = 4
        Me.colesi.Width = 78
        '
        'colOrdersTotal
        '
        Me.colOrdersTotal.Caption = "Ordini"
        Me.colOrdersTotal.FieldName = "descrizionefornitore"
        Me.colOrdersTotal.Name = "colOrdersTotal"
        Me.colOrdersTotal.Visible = True
        Me.colOrdersTotal.VisibleIndex = 3
        Me.colOrdersTotal.Width = 69
        '
        'XpCollection1
        '
        Me.XpCollection1.CriteriaString = "isnull(esaurito)"
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.XpCollection1.Session = Me.Session1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.cmdDeleteRow)
        Me.LayoutControl1.Controls.Add(Me.cmdOrdina)
        Me.LayoutControl1.Controls.Add(Me.cmdOrdinaQtaConsigliata)
        Me.LayoutControl1.Controls.Add(Me.cmdAnnulla)
        Me.LayoutControl1.Controls.Add(Me.cmdConfermaOrdine)
        Me.LayoutControl1.Controls.Add(Me.SearchControl1)
        Me.LayoutControl1.Controls.Add(Me.ctlArticoli)
        Me.LayoutControl1.Controls.Add(Me.GridControl2)
        Me.LayoutControl1.Controls.Add(Me.lueFornitore)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(1170, 216, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(786, 515)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'cmdOrdina
        '
        Me.cmdOrdina.Image = LocalizedResources.ResourceImage084
        Me.cmdOrdina.Location = New System.Drawing.Point(126, 295)
        Me.cmdOrdina.Name = "cmdOrdina"
        Me.cmdOrdina.Size = New System.Drawing.Size(88, 22)
        Me.cmdOrdina.StyleController = Me.LayoutControl1
        ToolTipTitleItem1.Text = "Dati ordine"
        ToolTipItem1.LeftIndent = 6
        ToolTipItem1.Text = "Aggiunge l'<b>articolo selezionato</b> alla lista dell'ordine, impostando la quant" & _
    "ità a quella <b>consigliata</b>."
        SuperToolTip1.Items.Add(ToolTipTitleItem1)
        SuperToolTip1.Items.Add(ToolTipItem1)
        Me.cmdOrdina.SuperTip = SuperToolTip3
        Me.cmdOrdina.TabIndex = 10
        Me.cmdOrdina.Text = "Ordina"
        '
        'cmdOrdinaQtaConsigliata
        '
        Me.cmdOrdinaQtaConsigliata.Image = LocalizedResources.ResourceImage084
        Me.cmdOrdinaQtaConsigliata.Location = New System.Drawing.Point(24, 295)
        Me.cmdOrdinaQtaConsigliata.Name = "cmdOrdinaQtaConsigliata"
        Me.cmdOrdinaQtaConsigliata.Size = New System.Drawing.Size(98, 22)
        Me.cmdOrdinaQtaConsigliata.StyleController = Me.LayoutControl1
        ToolTipTitleItem2.Text = "Dati ordine"
        ToolTipItem2.LeftIndent = 6
        ToolTipItem2.Text = "Aggiunge l'<b>articolo selezionato</b> alla lista dell'ordine, lasciando la quantit" & _
    "à <b>vuota</b>."
        ToolTipTitleItem3.LeftIndent = 6
        ToolTipTitleItem3.Text = "Registrazione su database"
        SuperToolTip3.Items.Add(ToolTipTitleItem2)
        SuperToolTip3.Items.Add(ToolTipItem2)
        SuperToolTip3.Items.Add(ToolTipTitleItem3)
        Me.cmdOrdinaQtaConsigliata.SuperTip = SuperToolTip1
        Me.cmdOrdinaQtaConsigliata.TabIndex = 9
        '
        'cmdAnnulla
        '
        Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
        Me.cmdAnnulla.Location = New System.Drawing.Point(12, 465)
        Me.cmdAnnulla.Name = "cmdAnnulla"
        Me.cmdAnnulla.Size = New System.Drawing.Size(187, 38)
        Me.cmdAnnulla.StyleController = Me.LayoutControl1
        Me.cmdAnnulla.TabIndex = 8
        Me.cmdAnnulla.Text = "ANNULLA ORDINE"
        '
        'cmdConfermaOrdine
        '
        Me.cmdConfermaOrdine.Image = CType(resources.GetObject("cmdConfermaOrdine.Image"), System.Drawing.Image)
        Me.cmdConfermaOrdine.Location = New System.Drawing.Point(395, 465)
        Me.cmdConfermaOrdine.Name = "cmdConfermaOrdine"
        Me.cmdConfermaOrdine.Size = New System.Drawing.Size(379, 38)
        Me.cmdConfermaOrdine.StyleController = Me.LayoutControl1
        Me.cmdConfermaOrdine.TabIndex = 7
        Me.cmdConfermaOrdine.Text = "CONFERMA ORDINE"
        '
        'SearchControl1
        '
        Me.SearchControl1.Client = Me.ctlArticoli
        Me.SearchControl1.Location = New System.Drawing.Point(400, 295)
        Me.SearchControl1.Name = "SearchControl1"
        Me.SearchControl1.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Repository.ClearButton(), New DevExpress.XtraEditors.Repository.SearchButton()})
        Me.SearchControl1.Properties.Client = Me.ctlArticoli
        Me.SearchControl1.Properties.NullValuePrompt = "Filtra articoli..."
        Me.SearchControl1.Size = New System.Drawing.Size(362, 20)
        Me.SearchControl1.StyleController = Me.LayoutControl1
        Me.SearchControl1.TabIndex = 6
        '
        'GridControl2
        '
        Me.GridControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl2.DataSource = Me.xpcTmpOrdine
        Me.GridControl2.Location = New System.Drawing.Point(24, 67)
        Me.GridControl2.MainView = Me.grdOrdine
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(738, 176)
        Me.GridControl2.TabIndex = 5
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grdOrdine})
        '
        'xpcTmpOrdine
        '
        Me.xpcTmpOrdine.ObjectType = GetType(synoTro.tmp.ordine)
        Me.xpcTmpOrdine.Session = Me.sessionTmp
        '
        'sessionTmp
        '
        Me.sessionTmp.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.sessionTmp.TrackPropertiesModifications = False
        '
        'grdOrdine
        '
        Me.grdOrdine.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOid, Me.colgidArticolo, Me.colidArticolo1, Me.coldescrizione1, Me.colgidFornitore, Me.colcodiceFornitore1, Me.colqta})
        Me.grdOrdine.GridControl = Me.GridControl2
        Me.grdOrdine.Name = "grdOrdine"
        Me.grdOrdine.OptionsNavigation.AutoFocusNewRow = True
        Me.grdOrdine.OptionsView.ShowGroupPanel = False
        '
        'colOid
        '
        Me.colOid.FieldName = "oid"
        Me.colOid.Name = "colOid"
        '
        'colgidArticolo
        '
        Me.colgidArticolo.FieldName = "gidArticolo"
        Me.colgidArticolo.Name = "colgidArticolo"
        '
        'colidArticolo1
        '
        Me.colidArticolo1.FieldName = "idArticolo"
        Me.colidArticolo1.Name = "colidArticolo1"
        Me.colidArticolo1.OptionsColumn.AllowEdit = False
        Me.colidArticolo1.Visible = True
        Me.colidArticolo1.VisibleIndex = 0
        Me.colidArticolo1.Width = 88
        '
        'coldescrizione1
        '
        Me.coldescrizione1.FieldName = "descrizione"
        Me.coldescrizione1.Name = "coldescrizione1"
        Me.coldescrizione1.OptionsColumn.AllowEdit = False
        Me.coldescrizione1.Visible = True
        Me.coldescrizione1.VisibleIndex = 1
        Me.coldescrizione1.Width = 511
        '
        'colgidFornitore
        '
        Me.colgidFornitore.FieldName = "gidFornitore"
        Me.colgidFornitore.Name = "colgidFornitore"
        '
        'colcodiceFornitore1
        '
        Me.colcodiceFornitore1.FieldName = "codiceFornitore"
        Me.colcodiceFornitore1.Name = "colcodiceFornitore1"
        '
        'colqta
        '
        Me.colqta.FieldName = "qta"
        Me.colqta.Name = "colqta"
        Me.colqta.Visible = True
        Me.colqta.VisibleIndex = 2
        Me.colqta.Width = 121
        '
        'lueFornitore
        '
        Me.lueFornitore.Location = New System.Drawing.Point(59, 12)
        Me.lueFornitore.Name = "lueFornitore"
        Me.lueFornitore.Properties.AllowNullInput = DevExpress.Utils.DefaultBoolean.[True]
        Me.lueFornitore.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo), New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Delete)})
        Me.lueFornitore.Properties.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codiceFornitore", "codice", 65, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueFornitore.Properties.DataSource = Me.xpcFornitori
        Me.lueFornitore.Properties.DisplayMember = "descrizione"
        Me.lueFornitore.Properties.NullText = "<nessuno>"
        Me.lueFornitore.Properties.TextEditStyle = DevExpress.XtraEditors.Controls.TextEditStyles.Standard
        Me.lueFornitore.Properties.ValueMember = "gid"
        Me.lueFornitore.Size = New System.Drawing.Size(715, 20)
        Me.lueFornitore.StyleController = Me.LayoutControl1
        Me.lueFornitore.TabIndex = 4
        '
        'xpcFornitori
        '
        Me.xpcFornitori.ObjectType = GetType(synoTro.dradeTor.fornitore)
        Me.xpcFornitori.Session = Me.Session1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "Root"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layFornitore, Me.layGOrdine, Me.layArticoli, Me.SplitterItem1, Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem5})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "Root"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(786, 515)
        Me.LayoutControlGroup1.Text = "Root"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layFornitore
        '
        Me.layFornitore.Control = Me.lueFornitore
        Me.layFornitore.CustomizationFormText = "Fornitore"
        Me.layFornitore.Location = New System.Drawing.Point(0, 0)
        Me.layFornitore.Name = "layFornitore"
        Me.layFornitore.Size = New System.Drawing.Size(766, 24)
        Me.layFornitore.Text = "Fornitore"
        Me.layFornitore.TextSize = New System.Drawing.Size(44, 13)
        '
        'layGOrdine
        '
        Me.layGOrdine.CustomizationFormText = "Ordine"
        Me.layGOrdine.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layOrdine})
        Me.layGOrdine.Location = New System.Drawing.Point(0, 24)
        Me.layGOrdine.Name = "layGOrdine"
        Me.layGOrdine.Size = New System.Drawing.Size(766, 223)
        Me.layGOrdine.Text = "Ordine"
        '
        'layOrdine
        '
        Me.layOrdine.Control = Me.GridControl2
        Me.layOrdine.CustomizationFormText = "layOrdine"
        Me.layOrdine.Location = New System.Drawing.Point(0, 0)
        Me.layOrdine.Name = "layOrdine"
        Me.layOrdine.Size = New System.Drawing.Size(742, 180)
        Me.layOrdine.Text = "layOrdine"
        Me.layOrdine.TextSize = New System.Drawing.Size(0, 0)
        Me.layOrdine.TextToControlDistance = 0
        Me.layOrdine.TextVisible = False
        '
        'layArticoli
        '
        Me.layArticoli.CustomizationFormText = "Articoli"
        Me.layArticoli.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.laySearchArticolo, Me.layGrdArticoli, Me.EmptySpaceItem1, Me.LayoutControlItem3, Me.LayoutControlItem4})
        Me.layArticoli.Location = New System.Drawing.Point(0, 252)
        Me.layArticoli.Name = "layArticoli"
        Me.layArticoli.Size = New System.Drawing.Size(766, 201)
        Me.layArticoli.Text = "Articoli"
        '
        'laySearchArticolo
        '
        Me.laySearchArticolo.Control = Me.SearchControl1
        Me.laySearchArticolo.CustomizationFormText = "laySearchArticolo"
        Me.laySearchArticolo.Location = New System.Drawing.Point(376, 0)
        Me.laySearchArticolo.Name = "laySearchArticolo"
        Me.laySearchArticolo.Size = New System.Drawing.Size(366, 26)
        Me.laySearchArticolo.Text = "laySearchArticolo"
        Me.laySearchArticolo.TextSize = New System.Drawing.Size(0, 0)
        Me.laySearchArticolo.TextToControlDistance = 0
        Me.laySearchArticolo.TextVisible = False
        '
        'layGrdArticoli
        '
        Me.layGrdArticoli.Control = Me.ctlArticoli
        Me.layGrdArticoli.CustomizationFormText = "layGrdArticoli"
        Me.layGrdArticoli.Location = New System.Drawing.Point(0, 26)
        Me.layGrdArticoli.Name = "layGrdArticoli"
        Me.layGrdArticoli.Size = New System.Drawing.Size(742, 132)
        Me.layGrdArticoli.Text = "layGrdArticoli"
        Me.layGrdArticoli.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrdArticoli.TextToControlDistance = 0
        Me.layGrdArticoli.TextVisible = False
        '
        'EmptySpaceItem1
        '
        Me.EmptySpaceItem1.AllowHotTrack = False
        Me.EmptySpaceItem1.CustomizationFormText = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Location = New System.Drawing.Point(194, 0)
        Me.EmptySpaceItem1.Name = "EmptySpaceItem1"
        Me.EmptySpaceItem1.Size = New System.Drawing.Size(182, 26)
        Me.EmptySpaceItem1.Text = "EmptySpaceItem1"
        Me.EmptySpaceItem1.TextSize = New System.Drawing.Size(0, 0)
        '
        'LayoutControlItem3
        '
        Me.LayoutControlItem3.Control = Me.cmdOrdinaQtaConsigliata
        Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
        Me.LayoutControlItem3.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem3.Name = "LayoutControlItem3"
        Me.LayoutControlItem3.Size = New System.Drawing.Size(102, 26)
        Me.LayoutControlItem3.Text = "LayoutControlItem3"
        Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem3.TextToControlDistance = 0
        Me.LayoutControlItem3.TextVisible = False
        '
        'LayoutControlItem4
        '
        Me.LayoutControlItem4.Control = Me.cmdOrdina
        Me.LayoutControlItem4.CustomizationFormText = "LayoutControlItem4"
        Me.LayoutControlItem4.Location = New System.Drawing.Point(102, 0)
        Me.LayoutControlItem4.Name = "LayoutControlItem4"
        Me.LayoutControlItem4.Size = New System.Drawing.Size(92, 26)
        Me.LayoutControlItem4.Text = "LayoutControlItem4"
        Me.LayoutControlItem4.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem4.TextToControlDistance = 0
        Me.LayoutControlItem4.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(0, 247)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(766, 5)
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.cmdConfermaOrdine
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(383, 453)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(383, 42)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'LayoutControlItem2
        '
        Me.LayoutControlItem2.Control = Me.cmdAnnulla
        Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
        Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 453)
        Me.LayoutControlItem2.Name = "LayoutControlItem2"
        Me.LayoutControlItem2.Size = New System.Drawing.Size(191, 42)
        Me.LayoutControlItem2.Text = "LayoutControlItem2"
        Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem2.TextToControlDistance = 0
        Me.LayoutControlItem2.TextVisible = False
        '
        'cmdDeleteRow
        '
        Me.cmdDeleteRow.Image = CType(resources.GetObject("cmdDeleteRow.Image"), System.Drawing.Image)
        Me.cmdDeleteRow.Location = New System.Drawing.Point(203, 465)
        Me.cmdDeleteRow.Name = "cmdDeleteRow"
        Me.cmdDeleteRow.Size = New System.Drawing.Size(188, 38)
        Me.cmdDeleteRow.StyleController = Me.LayoutControl1
        Me.cmdDeleteRow.TabIndex = 11
        Me.cmdDeleteRow.Text = "Elimina riga"
        '
        'LayoutControlItem5
        '
        Me.LayoutControlItem5.Control = Me.cmdDeleteRow
        Me.LayoutControlItem5.CustomizationFormText = "LayoutControlItem5"
        Me.LayoutControlItem5.Location = New System.Drawing.Point(191, 453)
        Me.LayoutControlItem5.Name = "LayoutControlItem5"
        Me.LayoutControlItem5.Size = New System.Drawing.Size(192, 42)
        Me.LayoutControlItem5.Text = "LayoutControlItem5"
        Me.LayoutControlItem5.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem5.TextToControlDistance = 0
        Me.LayoutControlItem5.TextVisible = False
        '
        'ArticleOrderControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ArticleOrderControl"
        Me.Size = New System.Drawing.Size(786, 515)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ctlArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpServerCollectionSource1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.SearchControl1.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcTmpOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sessionTmp, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueFornitore.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcFornitori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layFornitore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layOrdine, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySearchArticolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrdArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EmptySpaceItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents ctlArticoli As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdArticoli As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldataCreazione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataUltimaModifica As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizioneCassa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidProduttore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidCodiceIVA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidDipartimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidMerceologica As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoVendita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoVenditaIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprezzoAcquisto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcarico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colscarico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgiacenza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colscortaMinima As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcodiceFornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmovimentaMagazzino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colConsiglio As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colesi As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents colOrdersTotal As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grdOrdine As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents lueFornitore As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layFornitore As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layGOrdine As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layOrdine As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sessionTmp As DevExpress.Xpo.Session
    Friend WithEvents xpcTmpOrdine As DevExpress.Xpo.XPCollection
    Friend WithEvents SearchControl1 As DevExpress.XtraEditors.SearchControl
    Friend WithEvents layArticoli As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents laySearchArticolo As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layGrdArticoli As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents colOid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidArticolo1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgidFornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcodiceFornitore1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colqta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdConfermaOrdine As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcFornitori As DevExpress.Xpo.XPCollection
    Friend WithEvents cmdOrdina As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdOrdinaQtaConsigliata As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem4 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpServerCollectionSource1 As DevExpress.Xpo.XPServerCollectionSource
    Friend WithEvents cmdDeleteRow As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents LayoutControlItem5 As DevExpress.XtraLayout.LayoutControlItem

End Class
