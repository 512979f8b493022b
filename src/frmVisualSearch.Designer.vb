<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVisualSearch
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVisualSearch))
        Me.DocumentManager1 = New DevExpress.XtraBars.Docking2010.DocumentManager(Me.components)
        Me.WindowsUIView1 = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView(Me.components)
        Me.cntMerceologiche = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.cntArticoli = New DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer(Me.components)
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.xpcMerceologiche = New DevExpress.Xpo.XPCollection(Me.components)
        Me.xpcArticoli = New DevExpress.Xpo.XPCollection(Me.components)
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.WindowsUIView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cntMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cntArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentManager1
        '
        Me.DocumentManager1.ContainerControl = Me
        Me.DocumentManager1.ShowThumbnailsInTaskBar = DevExpress.Utils.DefaultBoolean.[False]
        Me.DocumentManager1.View = Me.WindowsUIView1
        Me.DocumentManager1.ViewCollection.AddRange(New DevExpress.XtraBars.Docking2010.Views.BaseView() {Me.WindowsUIView1})
        '
        'WindowsUIView1
        '
        Me.WindowsUIView1.ContentContainers.AddRange(New DevExpress.XtraBars.Docking2010.Views.WindowsUI.IContentContainer() {Me.cntMerceologiche, Me.cntArticoli})
        '
        'cntMerceologiche
        '
        Me.cntMerceologiche.Name = "cntMerceologiche"
        '
        'cntArticoli
        '
        Me.cntArticoli.Name = "cntArticoli"
        Me.cntArticoli.Parent = Me.cntMerceologiche
        '
        'Session1
        '
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'xpcMerceologiche
        '
        Me.xpcMerceologiche.ObjectType = GetType(synoTro.dradeTor.SalesCategory)
        Me.xpcMerceologiche.Session = Me.Session1
        Me.xpcMerceologiche.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("descrizione", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'xpcArticoli
        '
        Me.xpcArticoli.ObjectType = GetType(synoTro.dradeTor.articolo)
        Me.xpcArticoli.Session = Me.Session1
        Me.xpcArticoli.Sorting.AddRange(New DevExpress.Xpo.SortProperty() {New DevExpress.Xpo.SortProperty("idArticolo", DevExpress.Xpo.DB.SortingDirection.Ascending)})
        '
        'frmVisualSearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1080, 510)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVisualSearch"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Selezione con Riproduzione Grafica"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DocumentManager1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.WindowsUIView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cntMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cntArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcMerceologiche, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DocumentManager1 As DevExpress.XtraBars.Docking2010.DocumentManager
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents xpcMerceologiche As DevExpress.Xpo.XPCollection
    Friend WithEvents xpcArticoli As DevExpress.Xpo.XPCollection
    Friend WithEvents WindowsUIView1 As DevExpress.XtraBars.Docking2010.Views.WindowsUI.WindowsUIView
    Friend WithEvents cntMerceologiche As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
    Friend WithEvents cntArticoli As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileContainer
End Class
