<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClientsForm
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
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colgid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataCreazione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataUltimaModifica = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidCliente = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colNomeCognome = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltessera = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colvia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnCivico = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colzip = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcity = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colprovincia = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coltelefono = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcellulare = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsesso = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colPIVA = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colCF = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataNascita = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colultimaVisita = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnote = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colemail = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsospeso = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(936, 219, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(845, 341)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.cliente)
        Me.XpCollection1.Session = Me.Session1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colgid, Me.coldataCreazione, Me.coldataUltimaModifica, Me.colidCliente, Me.colNomeCognome, Me.coldescrizione, Me.coldescrizione1, Me.coltessera, Me.colvia, Me.colnCivico, Me.colzip, Me.colcity, Me.colprovincia, Me.coltelefono, Me.colcellulare, Me.colsesso, Me.colPIVA, Me.colCF, Me.coldataNascita, Me.colultimaVisita, Me.colnote, Me.colemail, Me.colsospeso})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colgid
        '
        Me.colgid.FieldName = "gid"
        Me.colgid.Name = "colgid"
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
        'colidCliente
        '
        Me.colidCliente.FieldName = "idCliente"
        Me.colidCliente.Name = "colidCliente"
        Me.colidCliente.Visible = True
        Me.colidCliente.VisibleIndex = 0
        '
        'colNomeCognome
        '
        Me.colNomeCognome.Caption = StringDecoder.GetString(1379106751)
        Me.colNomeCognome.FieldName = "NomeCognome"
        Me.colNomeCognome.Name = "colNomeCognome"
        Me.colNomeCognome.Visible = True
        Me.colNomeCognome.VisibleIndex = 1
        '
        'coldescrizione
        '
        Me.coldescrizione.Caption = "Cognome"
        Me.coldescrizione.FieldName = "Cognome"
        Me.coldescrizione.Name = "coldescrizione"
        '
        'coldescrizione1
        '
        Me.coldescrizione1.Caption = "Nome"
        Me.coldescrizione1.FieldName = "Nome"
        Me.coldescrizione1.Name = "coldescrizione1"
        '
        'coltessera
        '
        Me.coltessera.FieldName = "Referente"
        Me.coltessera.Name = "coltessera"
        '
        'colvia
        '
        Me.colvia.Caption = StringDecoder.GetString(1379039674)
        Me.colvia.FieldName = "via"
        Me.colvia.Name = "colvia"
        '
        'colnCivico
        '
        Me.colnCivico.FieldName = "nCivico"
        Me.colnCivico.Name = "colnCivico"
        '
        'colzip
        '
        Me.colzip.Caption = StringDecoder.GetString(1379075444)
        Me.colzip.FieldName = "zip"
        Me.colzip.Name = "colzip"
        '
        'colcity
        '
        Me.colcity.Caption = StringDecoder.GetString(1379075197)
        Me.colcity.FieldName = "city"
        Me.colcity.Name = "colcity"
        Me.colcity.Visible = True
        Me.colcity.VisibleIndex = 2
        '
        'colprovincia
        '
        Me.colprovincia.Caption = StringDecoder.GetString(1379016290)
        Me.colprovincia.FieldName = "prov"
        Me.colprovincia.Name = "colprovincia"
        '
        'coltelefono
        '
        Me.coltelefono.FieldName = "telefono"
        Me.coltelefono.Name = "coltelefono"
        Me.coltelefono.Visible = True
        Me.coltelefono.VisibleIndex = 3
        '
        'colcellulare
        '
        Me.colcellulare.FieldName = "cellulare"
        Me.colcellulare.Name = "colcellulare"
        Me.colcellulare.Visible = True
        Me.colcellulare.VisibleIndex = 4
        '
        'colsesso
        '
        Me.colsesso.FieldName = "sesso"
        Me.colsesso.Name = "colsesso"
        '
        'colPIVA
        '
        Me.colPIVA.FieldName = "PIVA"
        Me.colPIVA.Name = "colPIVA"
        '
        'colCF
        '
        Me.colCF.FieldName = "CF"
        Me.colCF.Name = "colCF"
        '
        'coldataNascita
        '
        Me.coldataNascita.FieldName = "dataNascita"
        Me.coldataNascita.Name = "coldataNascita"
        Me.coldataNascita.Visible = True
        Me.coldataNascita.VisibleIndex = 5
        '
        'colultimaVisita
        '
        Me.colultimaVisita.FieldName = "ultimaVisita"
        Me.colultimaVisita.Name = "colultimaVisita"
        Me.colultimaVisita.Visible = True
        Me.colultimaVisita.VisibleIndex = 6
        '
        'colnote
        '
        Me.colnote.FieldName = "note"
        Me.colnote.Name = "colnote"
        '
        'colemail
        '
        Me.colemail.FieldName = "email"
        Me.colemail.Name = "colemail"
        Me.colemail.Visible = True
        Me.colemail.VisibleIndex = 7
        '
        'colsospeso
        '
        Me.colsospeso.Caption = "Sospeso"
        Me.colsospeso.DisplayFormat.FormatString = "C2"
        Me.colsospeso.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.colsospeso.FieldName = "sospeso"
        Me.colsospeso.Name = "colsospeso"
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
        'ClientsForm
        '
        Me.Appearance.Font = New System.Drawing.Font("Calibri", 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ClientsForm"
        Me.Controls.SetChildIndex(Me.UcGridCommands1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl1, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colgid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataCreazione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataUltimaModifica As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidCliente As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltessera As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colvia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnCivico As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colzip As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcity As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colprovincia As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltelefono As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcellulare As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsesso As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colPIVA As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colCF As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataNascita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colultimaVisita As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnote As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents colNomeCognome As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents colemail As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsospeso As DevExpress.XtraGrid.Columns.GridColumn
End Class
