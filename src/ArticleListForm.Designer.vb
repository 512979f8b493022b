<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleListForm
    Inherits DataGridPanel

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
        Me.xpcArticoli = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizioneCassa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colIdProduttore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueProduttore = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcProduttori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueFornitore = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcFornitori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colcodiceFornitore = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCodiceIVA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueIVA = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcCodiciIVA = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colRepartoECR = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueDipartimento = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcDipartimenti = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colMerceologica = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueMerceologica = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcMerceologiche = New DevExpress.Xpo.XPCollection(Me.components)
        Me.collistinoNetto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ritListinoVendita = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.collistinoIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ritListinoIvato = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colprezzoAcquisto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ritPrezzoAcquisto = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colprezzoAcquistoIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.ritAcquistoIvato = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colmovimentaMagazzino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colfuoriAssortimento = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colminimoRiordino = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizioneEstesa = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colmodoUso = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colconsigli = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colscortaMinima = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colesistenza = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataCreazione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataUltimaModifica = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colminuti = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvsCat = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueVSCat = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcVSCat = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueProduttore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueFornitore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcFornitori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueIVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcCodiciIVA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueDipartimento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcDipartimenti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueMerceologica, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ritListinoVendita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ritListinoIvato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ritPrezzoAcquisto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ritAcquistoIvato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueVSCat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcVSCat, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'xpcArticoli
        '
        Me.xpcArticoli.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.xpcArticoli.Session = Me.Session1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(861, 263, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.xpcArticoli
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lueProduttore, Me.lueFornitore, Me.lueIVA, Me.lueDipartimento, Me.lueMerceologica, Me.ritListinoVendita, Me.ritListinoIvato, Me.ritPrezzoAcquisto, Me.ritAcquistoIvato, Me.lueVSCat})
        Me.GridControl1.Size = New System.Drawing.Size(845, 341)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldescrizione, Me.colidArticolo, Me.coldescrizioneCassa, Me.colIdProduttore, Me.colFornitore, Me.colcodiceFornitore, Me.colCodiceIVA, Me.colRepartoECR, Me.colMerceologica, Me.collistinoNetto, Me.collistinoIvato, Me.colprezzoAcquisto, Me.colprezzoAcquistoIvato, Me.colmovimentaMagazzino, Me.colfuoriAssortimento, Me.colminimoRiordino, Me.coldescrizioneEstesa, Me.colmodoUso, Me.colconsigli, Me.colscortaMinima, Me.colesistenza, Me.coldataCreazione, Me.coldataUltimaModifica, Me.colgid, Me.colminuti, Me.colvsCat})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.Visible = True
        Me.coldescrizione.VisibleIndex = 1
        '
        'colidArticolo
        '
        Me.colidArticolo.FieldName = "idArticolo"
        Me.colidArticolo.Name = "colidArticolo"
        Me.colidArticolo.Visible = True
        Me.colidArticolo.VisibleIndex = 0
        '
        'coldescrizioneCassa
        '
        Me.coldescrizioneCassa.FieldName = "descrizioneCassa"
        Me.coldescrizioneCassa.Name = "coldescrizioneCassa"
        '
        'colIdProduttore
        '
        Me.colIdProduttore.Caption = "Produttore"
        Me.colIdProduttore.ColumnEdit = Me.lueProduttore
        Me.colIdProduttore.FieldName = "Produttore"
        Me.colIdProduttore.Name = "colIdProduttore"
        Me.colIdProduttore.Visible = True
        Me.colIdProduttore.VisibleIndex = 3
        '
        'lueProduttore
        '
        Me.lueProduttore.AutoHeight = False
        Me.lueProduttore.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueProduttore.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("codiceAlfa", "codiceAlfa", 73, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idProduttore", "idProduttore", 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueProduttore.DataSource = Me.xpcProduttori
        Me.lueProduttore.DisplayMember = "descrizione"
        Me.lueProduttore.Name = "lueProduttore"
        Me.lueProduttore.NullText = StringDecoder.GetString(1379036380)
        Me.lueProduttore.ValueMember = "gid"
        '
        'xpcProduttori
        '
        Me.xpcProduttori.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.xpcProduttori.Session = Me.Session1
        '
        'colFornitore
        '
        Me.colFornitore.Caption = "Fornitore"
        Me.colFornitore.ColumnEdit = Me.lueFornitore
        Me.colFornitore.FieldName = "Fornitore"
        Me.colFornitore.Name = "colFornitore"
        Me.colFornitore.Visible = True
        Me.colFornitore.VisibleIndex = 4
        '
        'lueFornitore
        '
        Me.lueFornitore.AutoHeight = False
        Me.lueFornitore.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueFornitore.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idFornitore", "idFornitore", 65, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueFornitore.DataSource = Me.xpcFornitori
        Me.lueFornitore.DisplayMember = "descrizione"
        Me.lueFornitore.Name = "lueFornitore"
        Me.lueFornitore.NullText = StringDecoder.GetString(1379036380)
        Me.lueFornitore.ValueMember = "gid"
        '
        'xpcFornitori
        '
        Me.xpcFornitori.ObjectType = GetType(synoTro.dradeTor.fornitore)
        Me.xpcFornitori.Session = Me.Session1
        '
        'colcodiceFornitore
        '
        Me.colcodiceFornitore.FieldName = "codiceFornitore"
        Me.colcodiceFornitore.Name = "colcodiceFornitore"
        '
        'colCodiceIVA
        '
        Me.colCodiceIVA.Caption = "Codice IVA"
        Me.colCodiceIVA.ColumnEdit = Me.lueIVA
        Me.colCodiceIVA.FieldName = "codiceIVA"
        Me.colCodiceIVA.Name = "colCodiceIVA"
        Me.colCodiceIVA.Visible = True
        Me.colCodiceIVA.VisibleIndex = 5
        '
        'lueIVA
        '
        Me.lueIVA.AutoHeight = False
        Me.lueIVA.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueIVA.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idCodiceIVA", "idCodiceIVA", 73, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("percentuale", "percentuale", 67, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far)})
        Me.lueIVA.DataSource = Me.xpcCodiciIVA
        Me.lueIVA.DisplayMember = "descrizione"
        Me.lueIVA.Name = "lueIVA"
        Me.lueIVA.NullText = StringDecoder.GetString(1379036380)
        Me.lueIVA.ValueMember = "gid"
        '
        'xpcCodiciIVA
        '
        Me.xpcCodiciIVA.ObjectType = GetType(synoTro.dradeTor.codiceIVA)
        Me.xpcCodiciIVA.Session = Me.Session1
        '
        'colRepartoECR
        '
        Me.colRepartoECR.Caption = "Reparto Cassa"
        Me.colRepartoECR.ColumnEdit = Me.lueDipartimento
        Me.colRepartoECR.FieldName = "repartoCassa"
        Me.colRepartoECR.Name = "colRepartoECR"
        '
        'lueDipartimento
        '
        Me.lueDipartimento.AutoHeight = False
        Me.lueDipartimento.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueDipartimento.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idRepartoCassa", "idRepartoCassa", 92, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueDipartimento.DataSource = Me.xpcDipartimenti
        Me.lueDipartimento.DisplayMember = "descrizione"
        Me.lueDipartimento.Name = "lueDipartimento"
        Me.lueDipartimento.NullText = StringDecoder.GetString(1379036380)
        Me.lueDipartimento.ValueMember = "gid"
        '
        'xpcDipartimenti
        '
        Me.xpcDipartimenti.ObjectType = GetType(synoTro.dradeTor.repartoCassa)
        Me.xpcDipartimenti.Session = Me.Session1
        '
        'colMerceologica
        '
        Me.colMerceologica.Caption = "Merceologica"
        Me.colMerceologica.ColumnEdit = Me.lueMerceologica
        Me.colMerceologica.FieldName = "merceologica"
        Me.colMerceologica.Name = "colMerceologica"
        Me.colMerceologica.Visible = True
        Me.colMerceologica.VisibleIndex = 2
        '
        'lueMerceologica
        '
        Me.lueMerceologica.AutoHeight = False
        Me.lueMerceologica.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueMerceologica.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo("idMerceologica", "idMerceologica", 83, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueMerceologica.DataSource = Me.xpcMerceologiche
        Me.lueMerceologica.DisplayMember = "descrizione"
        Me.lueMerceologica.Name = "lueMerceologica"
        Me.lueMerceologica.NullText = StringDecoder.GetString(1379036380)
        Me.lueMerceologica.ValueMember = "gid"
        '
        'xpcMerceologiche
        '
        Me.xpcMerceologiche.ObjectType = GetType(synoTro.dradeTor.merceologica)
        Me.xpcMerceologiche.Session = Me.Session1
        '
        'collistinoNetto
        '
        Me.collistinoNetto.ColumnEdit = Me.ritListinoVendita
        Me.collistinoNetto.DisplayFormat.FormatString = StringDecoder.GetString(1379116306)
        Me.collistinoNetto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.collistinoNetto.FieldName = "listinoNetto"
        Me.collistinoNetto.Name = "collistinoNetto"
        Me.collistinoNetto.Visible = True
        Me.collistinoNetto.VisibleIndex = 6
        '
        'ritListinoVendita
        '
        Me.ritListinoVendita.AutoHeight = False
        Me.ritListinoVendita.DisplayFormat.FormatString = "c"
        Me.ritListinoVendita.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ritListinoVendita.EditFormat.FormatString = "n2"
        Me.ritListinoVendita.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ritListinoVendita.Name = "ritListinoVendita"
        '
        'collistinoIvato
        '
        Me.collistinoIvato.ColumnEdit = Me.ritListinoIvato
        Me.collistinoIvato.DisplayFormat.FormatString = StringDecoder.GetString(1379116306)
        Me.collistinoIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.collistinoIvato.FieldName = "listinoIvato"
        Me.collistinoIvato.Name = "collistinoIvato"
        Me.collistinoIvato.Visible = True
        Me.collistinoIvato.VisibleIndex = 7
        '
        'ritListinoIvato
        '
        Me.ritListinoIvato.AutoHeight = False
        Me.ritListinoIvato.DisplayFormat.FormatString = "c"
        Me.ritListinoIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ritListinoIvato.EditFormat.FormatString = "n2"
        Me.ritListinoIvato.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ritListinoIvato.Name = "ritListinoIvato"
        '
        'colprezzoAcquisto
        '
        Me.colprezzoAcquisto.ColumnEdit = Me.ritPrezzoAcquisto
        Me.colprezzoAcquisto.DisplayFormat.FormatString = "c"
        Me.colprezzoAcquisto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colprezzoAcquisto.FieldName = "prezzoAcquisto"
        Me.colprezzoAcquisto.Name = "colprezzoAcquisto"
        Me.colprezzoAcquisto.Visible = True
        Me.colprezzoAcquisto.VisibleIndex = 9
        '
        'ritPrezzoAcquisto
        '
        Me.ritPrezzoAcquisto.AutoHeight = False
        Me.ritPrezzoAcquisto.DisplayFormat.FormatString = "c"
        Me.ritPrezzoAcquisto.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ritPrezzoAcquisto.EditFormat.FormatString = "n2"
        Me.ritPrezzoAcquisto.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ritPrezzoAcquisto.Name = "ritPrezzoAcquisto"
        '
        'colprezzoAcquistoIvato
        '
        Me.colprezzoAcquistoIvato.ColumnEdit = Me.ritAcquistoIvato
        Me.colprezzoAcquistoIvato.DisplayFormat.FormatString = "c"
        Me.colprezzoAcquistoIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colprezzoAcquistoIvato.FieldName = "prezzoAcquistoIvato"
        Me.colprezzoAcquistoIvato.Name = "colprezzoAcquistoIvato"
        '
        'ritAcquistoIvato
        '
        Me.ritAcquistoIvato.AutoHeight = False
        Me.ritAcquistoIvato.DisplayFormat.FormatString = "c"
        Me.ritAcquistoIvato.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ritAcquistoIvato.EditFormat.FormatString = "n2"
        Me.ritAcquistoIvato.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.ritAcquistoIvato.Name = "ritAcquistoIvato"
        '
        'colmovimentaMagazzino
        '
        Me.colmovimentaMagazzino.FieldName = "movimentaMagazzino"
        Me.colmovimentaMagazzino.Name = "colmovimentaMagazzino"
        '
        'colfuoriAssortimento
        '
        Me.colfuoriAssortimento.FieldName = "fuoriAssortimento"
        Me.colfuoriAssortimento.Name = "colfuoriAssortimento"
        '
        'colminimoRiordino
        '
        Me.colminimoRiordino.FieldName = "minimoRiordino"
        Me.colminimoRiordino.Name = "colminimoRiordino"
        '
        'coldescrizioneEstesa
        '
        Me.coldescrizioneEstesa.FieldName = "descrizioneEstesa"
        Me.coldescrizioneEstesa.Name = "coldescrizioneEstesa"
        '
        'colmodoUso
        '
        Me.colmodoUso.FieldName = "modoUso"
        Me.colmodoUso.Name = "colmodoUso"
        '
        'colconsigli
        '
        Me.colconsigli.FieldName = "consigli"
        Me.colconsigli.Name = "colconsigli"
        '
        'colscortaMinima
        '
        Me.colscortaMinima.FieldName = "scortaMinima"
        Me.colscortaMinima.Name = "colscortaMinima"
        '
        'colesistenza
        '
        Me.colesistenza.FieldName = "esistenza"
        Me.colesistenza.Name = "colesistenza"
        Me.colesistenza.OptionsColumn.ReadOnly = True
        Me.colesistenza.Visible = True
        Me.colesistenza.VisibleIndex = 8
        '
        'coldataCreazione
        '
        Me.coldataCreazione.FieldName = "dataCreazione"
        Me.coldataCreazione.Name = "coldataCreazione"
        '
        'coldataUltimaModifica
        '
        Me.coldataUltimaModifica.FieldName = "dataUltimaModifica"
        Me.coldataUltimaModifica.Name = "coldataUltimaModifica"
        '
        'colgid
        '
        Me.colgid.FieldName = "gid"
        Me.colgid.Name = "colgid"
        '
        'colminuti
        '
        Me.colminuti.FieldName = "minuti"
        Me.colminuti.Name = "colminuti"
        '
        'colvsCat
        '
        Me.colvsCat.Caption = "Virtual Store Cat"
        Me.colvsCat.ColumnEdit = Me.lueVSCat
        Me.colvsCat.FieldName = "vsCat"
        Me.colvsCat.Name = "colvsCat"
        '
        'lueVSCat
        '
        Me.lueVSCat.AutoHeight = False
        Me.lueVSCat.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueVSCat.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379091074), StringDecoder.GetString(1379091092), 68, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo("descrizione", "descrizione", 63, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueVSCat.DataSource = Me.xpcVSCat
        Me.lueVSCat.DisplayMember = "descrizione"
        Me.lueVSCat.Name = "lueVSCat"
        Me.lueVSCat.ValueMember = "gid"
        '
        'xpcVSCat
        '
        Me.xpcVSCat.ObjectType = GetType(synoTro.dradeTor.SalesCategory)
        Me.xpcVSCat.Session = Me.Session1
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.CustomizationFormText = "LayoutControlItem1"
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = "LayoutControlItem1"
        Me.LayoutControlItem1.Size = New System.Drawing.Size(849, 345)
        Me.LayoutControlItem1.Text = "LayoutControlItem1"
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'ArticleListForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ArticleListForm"
        Me.Controls.SetChildIndex(Me.UcGridCommands1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl1, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueProduttore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueFornitore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcFornitori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueIVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcCodiciIVA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueDipartimento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcDipartimenti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueMerceologica, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ritListinoVendita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ritListinoIvato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ritPrezzoAcquisto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ritAcquistoIvato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueVSCat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcVSCat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents xpcArticoli As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizioneCassa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colIdProduttore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colFornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcodiceFornitore As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCodiceIVA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colRepartoECR As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colMerceologica As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoNetto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprezzoAcquisto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmovimentaMagazzino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colfuoriAssortimento As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colminimoRiordino As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizioneEstesa As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colmodoUso As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colconsigli As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colscortaMinima As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colesistenza As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataCreazione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataUltimaModifica As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcMerceologiche As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcProduttori As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcCodiciIVA As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcDipartimenti As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcFornitori As DevExpress.Xpo.XPCollection
    Friend WithEvents lueProduttore As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lueFornitore As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lueIVA As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lueDipartimento As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents lueMerceologica As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents ritListinoVendita As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ritListinoIvato As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents ritPrezzoAcquisto As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colprezzoAcquistoIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents ritAcquistoIvato As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colgid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colminuti As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvsCat As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents xpcVSCat As DevExpress.Xpo.XPCollection
    Friend WithEvents lueVSCat As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
End Class
