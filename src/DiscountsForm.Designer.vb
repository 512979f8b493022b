<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DiscountsForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.LayoutControl1 = New DevExpress.XtraLayout.LayoutControl()
        Me.GridControl1 = New DevExpress.XtraGrid.GridControl()
        Me.XpCollection1 = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridView1 = New DevExpress.XtraGrid.Views.Grid.GridView()
        Me.coldataCreazione = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.coldataUltimaModifica = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colgid = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.GridColumn2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueProduttori = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcProduttori = New DevExpress.Xpo.XPCollection(Me.components)
        Me.GridColumn4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.lueMerceologiche = New DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit()
        Me.xpcMerceologiche = New DevExpress.Xpo.XPCollection(Me.components)
        Me.colsconto1 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.txtSconto1 = New DevExpress.XtraEditors.Repository.RepositoryItemTextEdit()
        Me.colsconto2 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsconto3 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsconto4 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsconto5 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsconto6 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsconto7 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsconto8 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsconto9 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.colsconto10 = New DevExpress.XtraGrid.Columns.GridColumn()
        Me.LayoutControlGroup1 = New DevExpress.XtraLayout.LayoutControlGroup()
        Me.LayoutControlItem1 = New DevExpress.XtraLayout.LayoutControlItem()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.LayoutControl1.SuspendLayout()
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lueMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSconto1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LayoutControl1
        '
        Me.LayoutControl1.Controls.Add(Me.GridControl1)
        Me.LayoutControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LayoutControl1.Location = New System.Drawing.Point(0, 59)
        Me.LayoutControl1.Name = StringDecoder.GetString(1379106990)
        Me.LayoutControl1.OptionsCustomizationForm.DesignTimeCustomizationFormPositionAndSize = New System.Drawing.Rectangle(-409, 278, 250, 350)
        Me.LayoutControl1.Root = Me.LayoutControlGroup1
        Me.LayoutControl1.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControl1.TabIndex = 1
        Me.LayoutControl1.Text = StringDecoder.GetString(1379106990)
        '
        'GridControl1
        '
        Me.GridControl1.Cursor = System.Windows.Forms.Cursors.Default
        Me.GridControl1.DataSource = Me.XpCollection1
        Me.GridControl1.Location = New System.Drawing.Point(12, 12)
        Me.GridControl1.MainView = Me.GridView1
        Me.GridControl1.Name = StringDecoder.GetString(1379114515)
        Me.GridControl1.RepositoryItems.AddRange(New DevExpress.XtraEditors.Repository.RepositoryItem() {Me.lueProduttori, Me.lueMerceologiche, Me.txtSconto1})
        Me.GridControl1.Size = New System.Drawing.Size(845, 341)
        Me.GridControl1.TabIndex = 4
        Me.GridControl1.ViewCollection.AddRange(New DevExpress.XtraGrid.Views.Base.BaseView() {Me.GridView1})
        '
        'XpCollection1
        '
        Me.XpCollection1.ObjectType = GetType(synoTro.dradeTor.sconto)
        Me.XpCollection1.Session = Me.Session1
        '
        'GridView1
        '
        Me.GridView1.Columns.AddRange(New DevExpress.XtraGrid.Columns.GridColumn() {Me.coldataCreazione, Me.coldataUltimaModifica, Me.colgid, Me.GridColumn2, Me.GridColumn4, Me.colsconto1, Me.colsconto2, Me.colsconto3, Me.colsconto4, Me.colsconto5, Me.colsconto6, Me.colsconto7, Me.colsconto8, Me.colsconto9, Me.colsconto10})
        Me.GridView1.GridControl = Me.GridControl1
        Me.GridView1.Name = StringDecoder.GetString(1379114596)
        '
        'coldataCreazione
        '
        Me.coldataCreazione.FieldName = StringDecoder.GetString(1379102522)
        Me.coldataCreazione.Name = StringDecoder.GetString(1379081884)
        '
        'coldataUltimaModifica
        '
        Me.coldataUltimaModifica.FieldName = StringDecoder.GetString(1379102580)
        Me.coldataUltimaModifica.Name = StringDecoder.GetString(1379042255)
        '
        'colgid
        '
        Me.colgid.FieldName = StringDecoder.GetString(1379106980)
        Me.colgid.Name = StringDecoder.GetString(1379081913)
        '
        'GridColumn2
        '
        Me.GridColumn2.ColumnEdit = Me.lueProduttori
        Me.GridColumn2.FieldName = StringDecoder.GetString(1379099373)
        Me.GridColumn2.Name = StringDecoder.GetString(1379103877)
        Me.GridColumn2.OptionsColumn.AllowEdit = False
        Me.GridColumn2.Visible = True
        Me.GridColumn2.VisibleIndex = 0
        Me.GridColumn2.Width = 219
        '
        'lueProduttori
        '
        Me.lueProduttori.AutoHeight = False
        Me.lueProduttori.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueProduttori.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379136253), StringDecoder.GetString(1379091052), 50, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 200, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379091008), StringDecoder.GetString(1379091027), 62, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueProduttori.DataSource = Me.xpcProduttori
        Me.lueProduttori.DisplayMember = StringDecoder.GetString(1379137468)
        Me.lueProduttori.Name = StringDecoder.GetString(1379022995)
        Me.lueProduttori.NullText = StringDecoder.GetString(1378999168)
        Me.lueProduttori.ValueMember = StringDecoder.GetString(1379106980)
        '
        'xpcProduttori
        '
        Me.xpcProduttori.ObjectType = GetType(synoTro.dradeTor.Produttore)
        Me.xpcProduttori.Session = Me.Session1
        '
        'GridColumn4
        '
        Me.GridColumn4.ColumnEdit = Me.lueMerceologiche
        Me.GridColumn4.FieldName = StringDecoder.GetString(1379100137)
        Me.GridColumn4.Name = StringDecoder.GetString(1379090557)
        Me.GridColumn4.OptionsColumn.AllowEdit = False
        Me.GridColumn4.Visible = True
        Me.GridColumn4.VisibleIndex = 1
        Me.GridColumn4.Width = 159
        '
        'lueMerceologiche
        '
        Me.lueMerceologiche.AutoHeight = False
        Me.lueMerceologiche.Buttons.AddRange(New DevExpress.XtraEditors.Controls.EditorButton() {New DevExpress.XtraEditors.Controls.EditorButton(DevExpress.XtraEditors.Controls.ButtonPredefines.Combo)})
        Me.lueMerceologiche.Columns.AddRange(New DevExpress.XtraEditors.Controls.LookUpColumnInfo() {New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379107996), StringDecoder.GetString(1379136868), 60, DevExpress.Utils.FormatType.Numeric, "", True, DevExpress.Utils.HorzAlignment.Far), New DevExpress.XtraEditors.Controls.LookUpColumnInfo(StringDecoder.GetString(1379137468), StringDecoder.GetString(1379137468), 100, DevExpress.Utils.FormatType.None, "", True, DevExpress.Utils.HorzAlignment.Near)})
        Me.lueMerceologiche.DataSource = Me.xpcMerceologiche
        Me.lueMerceologiche.DisplayMember = StringDecoder.GetString(1379137468)
        Me.lueMerceologiche.Name = StringDecoder.GetString(1378999188)
        Me.lueMerceologiche.NullText = StringDecoder.GetString(1379052392)
        Me.lueMerceologiche.ValueMember = StringDecoder.GetString(1379106980)
        '
        'xpcMerceologiche
        '
        Me.xpcMerceologiche.ObjectType = GetType(synoTro.dradeTor.merceologica)
        Me.xpcMerceologiche.Session = Me.Session1
        '
        'colsconto1
        '
        Me.colsconto1.ColumnEdit = Me.txtSconto1
        Me.colsconto1.FieldName = StringDecoder.GetString(1379054236)
        Me.colsconto1.Name = StringDecoder.GetString(1378999277)
        Me.colsconto1.Visible = True
        Me.colsconto1.VisibleIndex = 2
        Me.colsconto1.Width = 46
        '
        'txtSconto1
        '
        Me.txtSconto1.AutoHeight = False
        Me.txtSconto1.DisplayFormat.FormatString = StringDecoder.GetString(1379109646)
        Me.txtSconto1.DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSconto1.EditFormat.FormatString = StringDecoder.GetString(1379109646)
        Me.txtSconto1.EditFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        Me.txtSconto1.Name = StringDecoder.GetString(1379054314)
        '
        'colsconto2
        '
        Me.colsconto2.ColumnEdit = Me.txtSconto1
        Me.colsconto2.FieldName = StringDecoder.GetString(1379054333)
        Me.colsconto2.Name = StringDecoder.GetString(1378999292)
        Me.colsconto2.Visible = True
        Me.colsconto2.VisibleIndex = 3
        Me.colsconto2.Width = 48
        '
        'colsconto3
        '
        Me.colsconto3.ColumnEdit = Me.txtSconto1
        Me.colsconto3.FieldName = StringDecoder.GetString(1379054298)
        Me.colsconto3.Name = StringDecoder.GetString(1378999247)
        Me.colsconto3.Visible = True
        Me.colsconto3.VisibleIndex = 4
        Me.colsconto3.Width = 53
        '
        'colsconto4
        '
        Me.colsconto4.ColumnEdit = Me.txtSconto1
        Me.colsconto4.FieldName = StringDecoder.GetString(1379054139)
        Me.colsconto4.Name = StringDecoder.GetString(1378999262)
        Me.colsconto4.Visible = True
        Me.colsconto4.VisibleIndex = 5
        Me.colsconto4.Width = 55
        '
        'colsconto5
        '
        Me.colsconto5.ColumnEdit = Me.txtSconto1
        Me.colsconto5.FieldName = StringDecoder.GetString(1379054104)
        Me.colsconto5.Name = StringDecoder.GetString(1378999089)
        Me.colsconto5.Visible = True
        Me.colsconto5.VisibleIndex = 6
        Me.colsconto5.Width = 45
        '
        'colsconto6
        '
        Me.colsconto6.ColumnEdit = Me.txtSconto1
        Me.colsconto6.FieldName = StringDecoder.GetString(1379054201)
        Me.colsconto6.Name = StringDecoder.GetString(1378999040)
        Me.colsconto6.Visible = True
        Me.colsconto6.VisibleIndex = 7
        Me.colsconto6.Width = 36
        '
        'colsconto7
        '
        Me.colsconto7.ColumnEdit = Me.txtSconto1
        Me.colsconto7.FieldName = StringDecoder.GetString(1379054166)
        Me.colsconto7.Name = StringDecoder.GetString(1378999059)
        Me.colsconto7.Visible = True
        Me.colsconto7.VisibleIndex = 8
        Me.colsconto7.Width = 36
        '
        'colsconto8
        '
        Me.colsconto8.ColumnEdit = Me.txtSconto1
        Me.colsconto8.FieldName = StringDecoder.GetString(1379055031)
        Me.colsconto8.Name = StringDecoder.GetString(1378999138)
        Me.colsconto8.Visible = True
        Me.colsconto8.VisibleIndex = 9
        Me.colsconto8.Width = 36
        '
        'colsconto9
        '
        Me.colsconto9.ColumnEdit = Me.txtSconto1
        Me.colsconto9.FieldName = StringDecoder.GetString(1379054996)
        Me.colsconto9.Name = StringDecoder.GetString(1378999157)
        Me.colsconto9.Visible = True
        Me.colsconto9.VisibleIndex = 10
        Me.colsconto9.Width = 36
        '
        'colsconto10
        '
        Me.colsconto10.ColumnEdit = Me.txtSconto1
        Me.colsconto10.FieldName = StringDecoder.GetString(1379055093)
        Me.colsconto10.Name = StringDecoder.GetString(1378999108)
        Me.colsconto10.Visible = True
        Me.colsconto10.VisibleIndex = 11
        Me.colsconto10.Width = 58
        '
        'LayoutControlGroup1
        '
        Me.LayoutControlGroup1.CustomizationFormText = StringDecoder.GetString(1379106949)
        Me.LayoutControlGroup1.EnableIndentsWithoutBorders = DevExpress.Utils.DefaultBoolean.[True]
        Me.LayoutControlGroup1.GroupBordersVisible = False
        Me.LayoutControlGroup1.Items.AddRange(New DevExpress.XtraLayout.BaseLayoutItem() {Me.LayoutControlItem1})
        Me.LayoutControlGroup1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlGroup1.Name = StringDecoder.GetString(1379106949)
        Me.LayoutControlGroup1.Size = New System.Drawing.Size(869, 365)
        Me.LayoutControlGroup1.Text = StringDecoder.GetString(1379106949)
        Me.LayoutControlGroup1.TextVisible = False
        '
        'LayoutControlItem1
        '
        Me.LayoutControlItem1.Control = Me.GridControl1
        Me.LayoutControlItem1.CustomizationFormText = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.Location = New System.Drawing.Point(0, 0)
        Me.LayoutControlItem1.Name = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.Size = New System.Drawing.Size(849, 345)
        Me.LayoutControlItem1.Text = StringDecoder.GetString(1379106975)
        Me.LayoutControlItem1.TextSize = New System.Drawing.Size(0, 0)
        Me.LayoutControlItem1.TextToControlDistance = 0
        Me.LayoutControlItem1.TextVisible = False
        '
        'DiscountsForm
        '
        Me.Appearance.Font = New System.Drawing.Font(StringDecoder.GetString(1379139562), 10.0!)
        Me.Appearance.Options.UseFont = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 17.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.LayoutControl1)
        Me.Name = StringDecoder.GetString(1379046879)
        Me.Controls.SetChildIndex(Me.UcGridCommands1, 0)
        Me.Controls.SetChildIndex(Me.LayoutControl1, 0)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControl1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.LayoutControl1.ResumeLayout(False)
        CType(Me.GridControl1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.XpCollection1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueProduttori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcProduttori, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lueMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSconto1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlGroup1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LayoutControlItem1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents LayoutControl1 As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents LayoutControlGroup1 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents GridControl1 As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridView1 As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents XpCollection1 As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcProduttori As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcMerceologiche As DevExpress.Xpo.XPCollection
    Friend WithEvents coldataCreazione As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents coldataUltimaModifica As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colgid As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents GridColumn2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lueProduttori As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents GridColumn4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lueMerceologiche As DevExpress.XtraEditors.Repository.RepositoryItemLookUpEdit
    Friend WithEvents colsconto1 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents txtSconto1 As DevExpress.XtraEditors.Repository.RepositoryItemTextEdit
    Friend WithEvents colsconto2 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto3 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto4 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto5 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto6 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto7 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto8 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto9 As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colsconto10 As DevExpress.XtraGrid.Columns.GridColumn
End Class
