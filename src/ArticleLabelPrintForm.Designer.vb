<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArticleLabelPrintForm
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
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.xpcArticoli = New DevExpress.Xpo.XPCollection(Me.components)
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.txtSkip = New DevExpress.XtraEditors.SpinEdit()
        Me.cmdStampa = New DevExpress.XtraEditors.SimpleButton()
        Me.cmdCancel = New DevExpress.XtraEditors.SimpleButton()
        Me.GridControl2 = New DevExpress.XtraGrid.GridControl()
        Me.grvReports = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.colOid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colidArticolo = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldescrizione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collistinoNetto = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.collistinoIvato = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colpromozione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colnEtichette = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcampoLibero1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcampoLibero2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colcampoLiberoMax = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.layGrid = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layGridReport = New DevExpress.XtraLayout.LayoutControlItem()
        Me.SplitterItem1 = New DevExpress.XtraLayout.SplitterItem()
        Me.layAnnulla = New DevExpress.XtraLayout.LayoutControlItem()
        Me.layStampa = New DevExpress.XtraLayout.LayoutControlItem()
        Me.laySkip = New DevExpress.XtraLayout.LayoutControlItem()
        Me.xpcReports = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.txtSkip.Properties, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grvReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layGridReport, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layAnnulla, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.layStampa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.laySkip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcReports, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = CType(Nothing, System.Nullable(Of Boolean))
        Me.Session1.TrackPropertiesModifications = False
        '
        'xpcArticoli
        '
        Me.xpcArticoli.ObjectType = GetType(synoTro.dati.stampaArticoli)
        Me.xpcArticoli.Session = Me.Session1
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.txtSkip)
        Me.LayoutControl1.Controls.Add(Me.cmdStampa)
        Me.LayoutControl1.Controls.Add(Me.cmdCancel)
        Me.LayoutControl1.Controls.Add(Me.GridControl2)
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControl1.Name = "LayoutControl1"
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(85, 571, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(952, 382)
        Me.LayoutControl1.TabIndex = 0
        Me.LayoutControl1.Text = "LayoutControl1"
        '
        'txtSkip
        '
        Me.txtSkip.EditValue = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSkip.Location = New System.Drawing.Point(791, 308)
        Me.txtSkip.Name = "spBlankLabel"
        Me.txtSkip.Properties.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.txtSkip.Size = New System.Drawing.Size(149, 20)
        Me.txtSkip.StyleController = Me.LayoutControl1
        Me.txtSkip.TabIndex = 8
        '
        'cmdStampa
        '
        Me.cmdStampa.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdStampa.Appearance.Options.UseFont = True
        Me.cmdStampa.Image = LocalizedResources.ResourceImage095
        Me.cmdStampa.Location = New System.Drawing.Point(799, 332)
        Me.cmdStampa.Name = "cmdStampa"
        Me.cmdStampa.Size = New System.Drawing.Size(141, 38)
        Me.cmdStampa.StyleController = Me.LayoutControl1
        Me.cmdStampa.TabIndex = 7
        Me.cmdStampa.Text = "Stampa"
        '
        'cmdCancel
        '
        Me.cmdCancel.Appearance.Font = New System.Drawing.Font("Tahoma", 10.0!)
        Me.cmdCancel.Appearance.Options.UseFont = True
        Me.cmdCancel.Image = LocalizedResources.ResourceImage020
        Me.cmdCancel.Location = New System.Drawing.Point(654, 332)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(141, 38)
        Me.cmdCancel.StyleController = Me.LayoutControl1
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Annulla"
        '
        'GridControl2
        '
        Me.GridControl2.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl2.Location = New System.Drawing.Point(654, 12)
        Me.GridControl2.MainView = Me.grvReports
        Me.GridControl2.Name = "GridControl2"
        Me.GridControl2.Size = New System.Drawing.Size(286, 292)
        Me.GridControl2.TabIndex = 5
        Me.GridControl2.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.grvReports})
        '
        'grvReports
        '
        Me.grvReports.GridControl = Me.GridControl2
        Me.grvReports.Name = "grvReports"
        Me.grvReports.OptionsBehavior.ReadOnly = True
        Me.grvReports.OptionsView.ShowGroupPanel = False
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.xpcArticoli
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = "GridControl1"
        Me.GridControl1.Size = New System.Drawing.Size(633, 358)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.colOid, Me.colidArticolo, Me.coldescrizione, Me.collistinoNetto, Me.collistinoIvato, Me.colpromozione, Me.colnEtichette, Me.colcampoLibero1, Me.colcampoLibero2, Me.colcampoLiberoMax})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = "GridView1"
        Me.GridView1.OptionsView.ShowGroupPanel = False
        '
        'colOid
        '
        Me.colOid.FieldName = "Oid"
        Me.colOid.Name = "colOid"
        '
        'colidArticolo
        '
        Me.colidArticolo.FieldName = "idArticolo"
        Me.colidArticolo.Name = "colidArticolo"
        Me.colidArticolo.Visible = True
        Me.colidArticolo.VisibleIndex = 0
        Me.colidArticolo.Width = 153
        '
        'coldescrizione
        '
        Me.coldescrizione.FieldName = "descrizione"
        Me.coldescrizione.Name = "coldescrizione"
        Me.coldescrizione.Visible = True
        Me.coldescrizione.VisibleIndex = 1
        Me.coldescrizione.Width = 221
        '
        'collistinoNetto
        '
        Me.collistinoNetto.FieldName = "listinoNetto"
        Me.collistinoNetto.Name = "collistinoNetto"
        '
        'collistinoIvato
        '
        Me.collistinoIvato.FieldName = "listinoIvato"
        Me.collistinoIvato.Name = "collistinoIvato"
        Me.collistinoIvato.Visible = True
        Me.collistinoIvato.VisibleIndex = 2
        Me.collistinoIvato.Width = 119
        '
        'colpromozione
        '
        Me.colpromozione.FieldName = "promozione"
        Me.colpromozione.Name = "colpromozione"
        '
        'colnEtichette
        '
        Me.colnEtichette.FieldName = "nEtichette"
        Me.colnEtichette.Name = "colnEtichette"
        Me.colnEtichette.Visible = True
        Me.colnEtichette.VisibleIndex = 3
        Me.colnEtichette.Width = 122
        '
        'colcampoLibero1
        '
        Me.colcampoLibero1.FieldName = "campoLibero1"
        Me.colcampoLibero1.Name = "colcampoLibero1"
        '
        'colcampoLibero2
        '
        Me.colcampoLibero2.FieldName = "campoLibero2"
        Me.colcampoLibero2.Name = "colcampoLibero2"
        '
        'colcampoLiberoMax
        '
        Me.colcampoLiberoMax.FieldName = "campoLiberoMax"
        Me.colcampoLiberoMax.Name = "colcampoLiberoMax"
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = "LayoutControlGroup1"
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.layGrid, Me.layGridReport, Me.SplitterItem1, Me.layAnnulla, Me.layStampa, Me.laySkip})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = "LayoutControlGroup1"
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(952, 382)
        Me.LayoutControlGroup1.Text = "LayoutControlGroup1"
        Me.LayoutControlGroup1.TextVisible = False
        '
        'layGrid
        '
        Me.layGrid.Control = Me.GridControl1
        Me.layGrid.CustomizationFormText = "layGrid"
        Me.layGrid.Location = New System.Drawing.Point(0, 0)
        Me.layGrid.Name = "layGrid"
        Me.layGrid.Size = New System.Drawing.Size(637, 362)
        Me.layGrid.Text = "layGrid"
        Me.layGrid.TextSize = New System.Drawing.Size(0, 0)
        Me.layGrid.TextToControlDistance = 0
        Me.layGrid.TextVisible = False
        '
        'layGridReport
        '
        Me.layGridReport.Control = Me.GridControl2
        Me.layGridReport.CustomizationFormText = "layGridReport"
        Me.layGridReport.Location = New System.Drawing.Point(642, 0)
        Me.layGridReport.Name = "layGridReport"
        Me.layGridReport.Size = New System.Drawing.Size(290, 296)
        Me.layGridReport.Text = "layGridReport"
        Me.layGridReport.TextSize = New System.Drawing.Size(0, 0)
        Me.layGridReport.TextToControlDistance = 0
        Me.layGridReport.TextVisible = False
        '
        'SplitterItem1
        '
        Me.SplitterItem1.AllowHotTrack = True
        Me.SplitterItem1.CustomizationFormText = "SplitterItem1"
        Me.SplitterItem1.Location = New System.Drawing.Point(637, 0)
        Me.SplitterItem1.Name = "SplitterItem1"
        Me.SplitterItem1.Size = New System.Drawing.Size(5, 362)
        '
        'layAnnulla
        '
        Me.layAnnulla.Control = Me.cmdCancel
        Me.layAnnulla.CustomizationFormText = "layAnnulla"
        Me.layAnnulla.Location = New System.Drawing.Point(642, 320)
        Me.layAnnulla.Name = "layAnnulla"
        Me.layAnnulla.Size = New System.Drawing.Size(145, 42)
        Me.layAnnulla.Text = "layAnnulla"
        Me.layAnnulla.TextSize = New System.Drawing.Size(0, 0)
        Me.layAnnulla.TextToControlDistance = 0
        Me.layAnnulla.TextVisible = False
        '
        'layStampa
        '
        Me.layStampa.Control = Me.cmdStampa
        Me.layStampa.CustomizationFormText = "layStampa"
        Me.layStampa.Location = New System.Drawing.Point(787, 320)
        Me.layStampa.Name = "layStampa"
        Me.layStampa.Size = New System.Drawing.Size(145, 42)
        Me.layStampa.Text = "layStampa"
        Me.layStampa.TextSize = New System.Drawing.Size(0, 0)
        Me.layStampa.TextToControlDistance = 0
        Me.layStampa.TextVisible = False
        '
        'laySkip
        '
        Me.laySkip.Control = Me.txtSkip
        Me.laySkip.CustomizationFormText = "Etichette da Saltare"
        Me.laySkip.Location = New System.Drawing.Point(642, 296)
        Me.laySkip.Name = "LayoutControlItem1"
        Me.laySkip.Size = New System.Drawing.Size(290, 24)
        Me.laySkip.Text = "Etichette da Saltare"
        Me.laySkip.TextSize = New System.Drawing.Size(134, 13)
        '
        'xpcReports
        '
        Me.xpcReports.ObjectType = GetType(synoTro.dati.reports)
        Me.xpcReports.Session = Me.Session1
        '
        'ArticleLabelPrintForm
        '
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.ClientSize = New System.Drawing.Size(952, 382)
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = "ArticleLabelPrintForm"
        Me.Text = "Stampa Articoli ed Layout"
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.txtSkip.Properties, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grvReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layGridReport, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SplitterItem1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layAnnulla, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.layStampa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.laySkip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcReports, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents xpcArticoli As DevExpress.Xpo.XPCollection
    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cmdStampa As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cmdCancel As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents GridControl2 As DevExpress.XtraGrid.GridControl
    Friend WithEvents grvReports As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents layGrid As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layGridReport As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents SplitterItem1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents layAnnulla As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents layStampa As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xpcReports As DevExpress.Xpo.XPCollection
    Friend WithEvents colOid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colidArticolo As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldescrizione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoNetto As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents collistinoIvato As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colpromozione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colnEtichette As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcampoLibero1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcampoLibero2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colcampoLiberoMax As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSkip As DevExpress.XtraEditors.SpinEdit
    Friend WithEvents laySkip As DevExpress.XtraLayout.LayoutControlItem

End Class
