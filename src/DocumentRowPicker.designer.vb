<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentRowPicker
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
	  Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentRowPicker))
	  Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
	  Me.cmdConferma = New DevExpress.XtraEditors.SimpleButton()
	  Me.cmdAnnulla = New DevExpress.XtraEditors.SimpleButton()
	  Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
	  Me.xpcTempDoc = New DevExpress.Xpo.XPCollection(Me.components)
	  Me.sessionTmp = New DevExpress.Xpo.Session(Me.components)
	  Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
	  Me.colidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
	  Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
	  Me.colpercIva = New DevExpress.XtraGrid.Columns.GridColumn()
	  Me.colqta = New DevExpress.XtraGrid.Columns.GridColumn()
	  Me.collistinoIvato = New DevExpress.XtraGrid.Columns.GridColumn()
	  Me.coltotRigoIvato = New DevExpress.XtraGrid.Columns.GridColumn()
	  Me.colsconto = New DevExpress.XtraGrid.Columns.GridColumn()
	  Me.colOid = New DevExpress.XtraGrid.Columns.GridColumn()
	  Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
	  Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
	  Me.LayoutControlItem2 = New DevExpress.XtraLayout.LayoutControlItem()
	  Me.LayoutControlItem3 = New DevExpress.XtraLayout.LayoutControlItem()
	  Me.lblInfo = New DevExpress.XtraLayout.SimpleLabelItem()
	  CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
	  Me.LayoutControl1.SuspendLayout()
	  CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
	  CType(Me.xpcTempDoc, System.ComponentModel.ISupportInitialize).BeginInit()
	  CType(Me.sessionTmp, System.ComponentModel.ISupportInitialize).BeginInit()
	  CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
	  CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
	  CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
	  CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).BeginInit()
	  CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).BeginInit()
	  CType(Me.lblInfo, System.ComponentModel.ISupportInitialize).BeginInit()
	  Me.SuspendLayout()
	  '
	  'LayoutControl1
	  '
	  Me.LayoutControl1.Controls.Add(Me.cmdConferma)
	  Me.LayoutControl1.Controls.Add(Me.cmdAnnulla)
	  Me.LayoutControl1.Controls.Add(Me.GridControl1)
	  Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
	  Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
	  Me.LayoutControl1.Name = "LayoutControl1"
	  Me.LayoutControl1.Root = Me.LayoutControlGroup1
	  Me.LayoutControl1.Size = New System.Drawing.Size(997, 321)
	  Me.LayoutControl1.TabIndex = 0
	  Me.LayoutControl1.Text = "LayoutControl1"
	  '
	  'cmdConferma
	  '
	  Me.cmdConferma.Image = CType(resources.GetObject("cmdConferma.Image"), System.Drawing.Image)
	  Me.cmdConferma.Location = New System.Drawing.Point(500, 271)
	  Me.cmdConferma.Name = "cmdConferma"
	  Me.cmdConferma.Size = New System.Drawing.Size(485, 38)
	  Me.cmdConferma.StyleController = Me.LayoutControl1
	  Me.cmdConferma.TabIndex = 6
	  Me.cmdConferma.Text = "Conferma"
	  '
	  'cmdAnnulla
	  '
	  Me.cmdAnnulla.DialogResult = System.Windows.Forms.DialogResult.Cancel
	  Me.cmdAnnulla.Image = CType(resources.GetObject("cmdAnnulla.Image"), System.Drawing.Image)
	  Me.cmdAnnulla.Location = New System.Drawing.Point(12, 271)
	  Me.cmdAnnulla.Name = "cmdAnnulla"
	  Me.cmdAnnulla.Size = New System.Drawing.Size(484, 38)
	  Me.cmdAnnulla.StyleController = Me.LayoutControl1
	  Me.cmdAnnulla.TabIndex = 5
	  Me.cmdAnnulla.TabStop = False
	  Me.cmdAnnulla.Text = "Annulla"
	  '
	  'GridControl1
	  '
	  Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
	  Me.GridControl1.DataSource = Me.xpcTempDoc
	  Me.GridControl1.Location = New System.Drawing.Point(12, 35)
	  Me.GridControl1.MainView = Me.GridView1
	  Me.GridControl1.Name = "GridControl1"
	  Me.GridControl1.Size = New System.Drawing.Size(973, 232)
	  Me.GridControl1.TabIndex = 4
	  Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
	  '
	  'xpcTempDoc
	  '
	  Me.xpcTempDoc.ObjectType = GetType(synoTro.tmp.tmpDoc)
	  Me.xpcTempDoc.Session = Me.sessionTmp
	  '
	  'sessionTmp
	  '
	  Me.sessionTmp.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
	  Me.sessionTmp.TrackPropertiesModifications = False
	  '
	  'GridView1
	  '
	  Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colidArticolo, Me.coldescrizione, Me.colpercIva, Me.colqta, Me.collistinoIvato, Me.coltotRigoIvato, Me.colsconto, Me.colOid})
	  Me.GridView1.GridControl = Me.GridControl1
	  Me.GridView1.Name = "GridView1"
	  Me.GridView1.OptionsSelection.MultiSelect = True
	  Me.GridView1.OptionsSelection.MultiSelectMode = DevExpress.XtraGrid.Views.Grid.GridMultiSelectMode.CheckBoxRowSelect
	  Me.GridView1.OptionsView.ShowGroupPanel = False
	  Me.GridView1.SortInfo.AddRange(New DevExpress.XtraGrid.Columns.GridColumnSortInfo() {New DevExpress.XtraGrid.Columns.GridColumnSortInfo(Me.colOid, DevExpress.Data.ColumnSortOrder.Ascending)})
	  '
	  'colidArticolo
	  '
	  Me.colidArticolo.FieldName = "idArticolo"
	  Me.colidArticolo.Name = "colidArticolo"
	  Me.colidArticolo.OptionsColumn.AllowEdit = False
	  Me.colidArticolo.OptionsColumn.ReadOnly = True
	  Me.colidArticolo.Visible = True
	  Me.colidArticolo.VisibleIndex = 1
	  Me.colidArticolo.Width = 136
	  '
	  'coldescrizione
	  '
	  Me.coldescrizione.FieldName = "descrizione"
	  Me.coldescrizione.Name = "coldescrizione"
	  Me.coldescrizione.OptionsColumn.AllowEdit = False
	  Me.coldescrizione.OptionsColumn.ReadOnly = True
	  Me.coldescrizione.Visible = True
	  Me.coldescrizione.VisibleIndex = 2
	  Me.coldescrizione.Width = 308
	  '
	  'colpercIva
	  '
	  Me.colpercIva.Caption = "perIVA"
	  Me.colpercIva.FieldName = "percIva"
	  Me.colpercIva.Name = "colpercIva"
	  Me.colpercIva.OptionsColumn.AllowEdit = False
	  Me.colpercIva.OptionsColumn.ReadOnly = True
	  Me.colpercIva.Visible = True
	  Me.colpercIva.VisibleIndex = 3
	  Me.colpercIva.Width = 56
	  '
	  'colqta
	  '
	  Me.colqta.Caption = "qta."
	  Me.colqta.FieldName = "qta"
	  Me.colqta.Name = "colqta"
	  Me.colqta.OptionsColumn.AllowEdit = False
	  Me.colqta.OptionsColumn.ReadOnly = True
	  Me.colqta.Visible = True
	  Me.colqta.VisibleIndex = 5
	  Me.colqta.Width = 110
	  '
	  'collistinoIvato
	  '
	  Me.collistinoIvato.Caption = "importo"
	  Me.collistinoIvato.FieldName = "listinoIvato"
	  Me.collistinoIvato.Name = "collistinoIvato"
	  Me.collistinoIvato.OptionsColumn.AllowEdit = False
	  Me.collistinoIvato.OptionsColumn.ReadOnly = True
	  Me.collistinoIvato.Visible = True
	  Me.collistinoIvato.VisibleIndex = 4
	  Me.collistinoIvato.Width = 118
	  '
	  'coltotRigoIvato
	  '
	  Me.coltotRigoIvato.Caption = "totale"
	  Me.coltotRigoIvato.FieldName = "totRigoIvato"
	  Me.coltotRigoIvato.Name = "coltotRigoIvato"
	  Me.coltotRigoIvato.OptionsColumn.AllowEdit = False
	  Me.coltotRigoIvato.OptionsColumn.ReadOnly = True
	  Me.coltotRigoIvato.Visible = True
	  Me.coltotRigoIvato.VisibleIndex = 6
	  Me.coltotRigoIvato.Width = 110
	  '
	  'colsconto
	  '
	  Me.colsconto.FieldName = "sconto"
	  Me.colsconto.Name = "colsconto"
	  Me.colsconto.OptionsColumn.AllowEdit = False
	  Me.colsconto.OptionsColumn.ReadOnly = True
	  Me.colsconto.Visible = True
	  Me.colsconto.VisibleIndex = 7
	  Me.colsconto.Width = 117
	  '
	  'colOid
	  '
	  Me.colOid.FieldName = "Oid"
	  Me.colOid.Name = "colOid"
	  '
	  'LayoutControlGroup1
	  '
	  Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
	  Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
	  Me.LayoutControlGroup1.GroupBordersVisible = False
	  Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1, Me.LayoutControlItem2, Me.LayoutControlItem3, Me.lblInfo})
	  Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
	  Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
	  Me.LayoutControlGroup1.Size = New System.Drawing.Size(997, 321)
	  Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
	  Me.LayoutControlGroup1.TextVisible = False
	  '
	  'LayoutControlItem1
	  '
	  Me.LayoutControlItem1.Control = Me.GridControl1
	  Me.LayoutControlItem1.CustomizationFormText = "GridControl1"
	  Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 23)
	  Me.LayoutControlItem1.Name = "GridControl1"
	  Me.LayoutControlItem1.Size = New System.Drawing.Size(977, 236)
	  Me.LayoutControlItem1.Text = "GridControl1"
	  Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
	  Me.LayoutControlItem1.TextToControlDistance = 0
	  Me.LayoutControlItem1.TextVisible = False
	  '
	  'LayoutControlItem2
	  '
	  Me.LayoutControlItem2.Control = Me.cmdAnnulla
	  Me.LayoutControlItem2.CustomizationFormText = "LayoutControlItem2"
	  Me.LayoutControlItem2.Location = New System.Drawing.Point(0, 259)
	  Me.LayoutControlItem2.Name = "LayoutControlItem2"
	  Me.LayoutControlItem2.Size = New System.Drawing.Size(488, 42)
	  Me.LayoutControlItem2.Text = "LayoutControlItem2"
	  Me.LayoutControlItem2.TextSize = New System.Drawing.Size(0, 0)
	  Me.LayoutControlItem2.TextToControlDistance = 0
	  Me.LayoutControlItem2.TextVisible = False
	  '
	  'LayoutControlItem3
	  '
	  Me.LayoutControlItem3.Control = Me.cmdConferma
	  Me.LayoutControlItem3.CustomizationFormText = "LayoutControlItem3"
	  Me.LayoutControlItem3.Location = New System.Drawing.Point(488, 259)
	  Me.LayoutControlItem3.Name = "LayoutControlItem3"
	  Me.LayoutControlItem3.Size = New System.Drawing.Size(489, 42)
	  Me.LayoutControlItem3.Text = "LayoutControlItem3"
	  Me.LayoutControlItem3.TextSize = New System.Drawing.Size(0, 0)
	  Me.LayoutControlItem3.TextToControlDistance = 0
	  Me.LayoutControlItem3.TextVisible = False
	  '
	  'lblInfo
	  '
	  Me.lblInfo.AllowHotTrack = False
	  Me.lblInfo.AppearanceItemCaption.FontSizeDelta = 4
	  Me.lblInfo.AppearanceItemCaption.Options.UseFont = True
	  Me.lblInfo.CustomizationFormText = "lblInfo"
	  Me.lblInfo.Location = New System.Drawing.Point(0, 0)
	  Me.lblInfo.Name = "lblInfo"
	  Me.lblInfo.Size = New System.Drawing.Size(977, 23)
	  Me.lblInfo.Text = "lblInfo"
	  Me.lblInfo.TextSize = New System.Drawing.Size(240, 19)
	  '
	  'imListinoNonDefinito
	  '
	  Me.Appearance.Options.UseFont = True
	  Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
	  Me.ClientSize = New System.Drawing.Size(997, 321)
	  Me.Controls.Add(Me.LayoutControl1)
	  Me.Name = "imListinoNonDefinito"
	  Me.Text = "imListinoNonDefinito"
	  CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.LayoutControl1.ResumeLayout(False)
	  CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.xpcTempDoc, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.sessionTmp, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.LayoutControlItem2, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.LayoutControlItem3, System.ComponentModel.ISupportInitialize).EndInit()
	  CType(Me.lblInfo, System.ComponentModel.ISupportInitialize).EndInit()
	  Me.ResumeLayout(False)

	End Sub
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents cmdConferma As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdAnnulla As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents LayoutControlItem3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents sessionTmp As DevExpress.Xpo.Session
    Friend WithEvents xpcTempDoc As DevExpress.Xpo.XPCollection
    Friend WithEvents colidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpercIva As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colqta As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coltotRigoIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblInfo As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents colOid As DevExpress.XtraGrid.Columns.GridColumn
End Class
