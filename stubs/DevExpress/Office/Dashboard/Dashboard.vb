' Stand-in for DevExpress.DashboardCommon, DevExpress.DashboardWin and DevExpress.DataAccess: a dashboard's data sources read from its XML, shown in plain grids.
Imports System.Xml.Linq
Imports DevExpress.Utils

Namespace DevExpress.DataAccess
    Public Class DataLoadingEventArgs
        Inherits EventArgs
        Public Sub New(dataSourceName As String, dataSourceComponentName As String)
            Me.DataSourceName = dataSourceName : Me.DataSourceComponentName = dataSourceComponentName
        End Sub
        Public ReadOnly Property DataSourceName As String
        Public ReadOnly Property DataSourceComponentName As String
        Public Property Data As Object
    End Class
    Public Delegate Sub DataLoadingEventHandler(sender As Object, e As DataLoadingEventArgs)
End Namespace

Namespace DevExpress.DashboardCommon
    Public Class DashboardTitle
        Public Property Text As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class DashboardDataSource
        Public Property Name As String
        Public Property ComponentName As String
        Public Property Data As Object
    End Class

    Public Class Dashboard
        Implements IDisposable
        Public ReadOnly Property Title As New DashboardTitle
        Public ReadOnly Property DataSources As New List(Of DashboardDataSource)

        Public Sub LoadFromXml(fileName As String)
            Using s = File.OpenRead(fileName)
                LoadFromXml(s)
            End Using
        End Sub

        ' Reads the title and the data sources (ComponentName and Name of each child of DataSources).
        Public Sub LoadFromXml(stream As Stream)
            ' Only the title and the data sources are read, and the dashboard items, layout and
            ' parameters in the XML are ignored, whereas the real LoadFromXml restores the whole
            ' dashboard.
            Dim root = XDocument.Load(stream).Root
            DataSources.Clear()
            Dim t = root.Element("Title")
            If t IsNot Nothing Then Title.Text = If(CStr(t.Attribute("Text")), "") : Title.Visible = CStr(t.Attribute("Visible")) <> "false"
            Dim ds = root.Element("DataSources")
            If ds Is Nothing Then Return
            For Each e In ds.Elements()
                Dim name = If(CStr(e.Attribute("Name")), CStr(e.Element("Name")))
                DataSources.Add(New DashboardDataSource With {.Name = If(name, CStr(e.Attribute("ComponentName"))), .ComponentName = If(CStr(e.Attribute("ComponentName")), name)})
            Next
        End Sub

        ''' <summary>
        ''' Does nothing in this stub, unlike the real Dashboard, which releases its data sources
        ''' and items on Dispose.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace

Namespace DevExpress.DashboardWin
    Public Enum DashboardPrintingFilterState
        None
        SeparatePage
        Skip
    End Enum

    Public Class DashboardPrintingDocumentContentOptions
        Public Property FilterState As DashboardPrintingFilterState
    End Class
    Public Class DashboardPrintingFontInfo
        Public Property Name As String
        Public Property GdiCharSet As Byte
    End Class
    Public Class DashboardPrintingOptions
        Public ReadOnly Property DocumentContentOptions As New DashboardPrintingDocumentContentOptions
        Public ReadOnly Property FontInfo As New DashboardPrintingFontInfo
    End Class

    ' Shows the title and one read-only grid page per data source; the data comes from the DataLoading event.
    Public Class DashboardViewer
        Inherits UserControl
        Implements ISupportInitialize
        Private board As DashboardCommon.Dashboard
        Private ReadOnly title As New Label With {.Dock = DockStyle.Top, .Height = 28, .TextAlign = ContentAlignment.MiddleCenter, .Visible = False}
        Private ReadOnly pages As New TabControl With {.Dock = DockStyle.Fill}
        Public Event DataLoading As DataAccess.DataLoadingEventHandler

        Public Sub New()
            Controls.Add(pages) : Controls.Add(title)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            container?.Add(Me)
        End Sub

        Public Property AllowPrintDashboardItems As Boolean
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property PrintingOptions As New DashboardPrintingOptions

        Public Property Dashboard As DashboardCommon.Dashboard
            Get
                Return board
            End Get
            Set(value As DashboardCommon.Dashboard)
                board = value
                pages.TabPages.Clear()
                title.Visible = board IsNot Nothing AndAlso board.Title.Visible
                If board Is Nothing Then Return
                title.Text = board.Title.Text
                title.Font = New Font(Appearance.Font.FontFamily, Appearance.Font.Size + 2, FontStyle.Bold)
                For Each ds In board.DataSources
                    Dim page As New TabPage(ds.Name)
                    page.Controls.Add(New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False, .AllowUserToDeleteRows = False,
                        .Font = Appearance.Font, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells, .Tag = ds})
                    pages.TabPages.Add(page)
                Next
                ReloadData()
            End Set
        End Property

        Public Sub ReloadData()
            If board Is Nothing Then Return
            For Each page As TabPage In pages.TabPages
                Dim grid = DirectCast(page.Controls(0), DataGridView), ds = DirectCast(grid.Tag, DashboardCommon.DashboardDataSource)
                Dim e As New DataAccess.DataLoadingEventArgs(ds.Name, ds.ComponentName)
                RaiseEvent DataLoading(Me, e)
                ds.Data = e.Data
                grid.DataSource = Nothing
                grid.DataSource = e.Data
            Next
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
