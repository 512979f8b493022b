' Stand-in for DevExpress.XtraGrid.GridControl: shows its main view (a DataGridView with a summary footer) and,
' for master-detail levels, the focused row's detail view under it.
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.DevExpress.XtraGrid
    Public Class GridLevelNode
        Public Property RelationName As String
        Public Property LevelTemplate As BaseView
    End Class
    Public Class GridLevelNodeCollection
        Inherits List(Of GridLevelNode)
    End Class
    Public Class GridLevelTree
        Public ReadOnly Property Nodes As New GridLevelNodeCollection
    End Class
    Public Class ViewRepositoryCollection
        Inherits List(Of BaseView)
    End Class
    Public Class GridRepositoryItems
        Inherits List(Of RepositoryItem)
    End Class
    Public Class ControlNavigator
        Public Property Margin As Padding
    End Class

    Public Class GridControl
        Inherits Panel
        Implements ISupportInitialize, DevExpress.XtraEditors.ISearchControlClient
        Private fMain As BaseView, fSource As Object, fMember As String = ""
        Private detailHost As Panel, detailSplitter As Splitter, detailCaption As Label, detailView As ColumnView
        Public ReadOnly Property ViewCollection As New ViewRepositoryCollection
        Public ReadOnly Property LevelTree As New GridLevelTree
        Public ReadOnly Property RepositoryItems As New GridRepositoryItems
        Public ReadOnly Property EmbeddedNavigator As New ControlNavigator
        Public Property MenuManager As Object
        Public Property ShowOnlyPredefinedDetails As Boolean

        Public Property MainView As BaseView
            Get
                Return fMain
            End Get
            Set(value As BaseView)
                If value Is fMain Then Return
                If fMain IsNot Nothing Then Controls.Remove(CType(fMain, ColumnView).Host)
                fMain = value
                If value Is Nothing Then Return
                value.GridControl = Me
                If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                Dim cv = CType(value, ColumnView)
                Controls.Add(cv.Host)
                cv.Host.BringToFront()
                cv.SetDataSource(fSource, fMember)
            End Set
        End Property
        Public Property DataSource As Object
            Get
                Return fSource
            End Get
            Set(value As Object)
                fSource = value
                If fMain IsNot Nothing Then CType(fMain, ColumnView).SetDataSource(fSource, fMember)
            End Set
        End Property
        Public Property DataMember As String
            Get
                Return fMember
            End Get
            Set(value As String)
                fMember = If(value, "")
                If fMain IsNot Nothing Then CType(fMain, ColumnView).SetDataSource(fSource, fMember)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub BeginUpdate()
            fMain?.BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            fMain?.EndUpdate()
        End Sub
        Public Sub ForceInitialize()
            CType(fMain, ColumnView)?.ForceInitialize()
        End Sub
        Public ReadOnly Property IsPrintingAvailable As Boolean
            Get
                Return True
            End Get
        End Property
        Public Sub ShowRibbonPrintPreview()
            GridPrinter.Preview(CType(fMain, ColumnView), FindForm())
        End Sub
        ' A SearchControl bound to this grid: its text filters the main view over the columns it accepts.
        Public Sub ApplyFindFilter(searchControl As DevExpress.XtraEditors.SearchControl, text As String) Implements DevExpress.XtraEditors.ISearchControlClient.ApplyFindFilter
            Dim v = TryCast(fMain, ColumnView)
            If v Is Nothing Then Return
            v.FindColumnFilter = Function(c) searchControl.IsSearchColumn(c.FieldName, c.HeaderText, c.ColumnType)
            v.ApplyFindFilter(text)
        End Sub

        ' The detail of a master row: the level's template view bound to the row's relation (a child list).
        Friend Function DetailViewFor(master As GridView, relationIndex As Integer) As BaseView
            If relationIndex < 0 OrElse relationIndex >= LevelTree.Nodes.Count Then Return Nothing
            Return LevelTree.Nodes(relationIndex).LevelTemplate
        End Function
        ''' <summary>
        ''' This stub has one detail panel, docked at the bottom and following the focused master
        ''' row, whereas DevExpress opens each expanded master row's detail inline beneath that row.
        ''' </summary>
        Friend Sub ShowDetail(master As GridView)
            If master IsNot fMain OrElse LevelTree.Nodes.Count = 0 OrElse Not master.OptionsDetail.EnableMasterViewMode Then Return
            Dim rel = Math.Max(0, Math.Min(master.DefaultRelationIndex, LevelTree.Nodes.Count - 1))
            Dim node = LevelTree.Nodes(rel)
            Dim dv = TryCast(node.LevelTemplate, ColumnView)
            If dv Is Nothing Then Return
            If detailHost Is Nothing Then
                detailHost = New Panel With {.Dock = DockStyle.Bottom, .Height = Math.Max(120, Height \ 3)}
                detailCaption = New Label With {.Dock = DockStyle.Top, .Height = 18}
                detailSplitter = New Splitter With {.Dock = DockStyle.Bottom}
                detailHost.Controls.Add(detailCaption)
                Controls.Add(detailSplitter)
                Controls.Add(detailHost)
                CType(fMain, ColumnView).Host.BringToFront()
            End If
            If detailView IsNot dv Then
                If detailView IsNot Nothing Then detailHost.Controls.Remove(detailView.Host)
                detailView = dv
                dv.GridControl = Me
                detailHost.Controls.Add(dv.Host)
                dv.Host.BringToFront()
            End If
            Dim h = master.FocusedRowHandle
            Dim row = master.GetRow(h)
            Dim child As Object = Nothing
            If TypeOf row Is DataRowView Then
                Try
                    child = CType(row, DataRowView).CreateChildView(node.RelationName)
                Catch ex As Exception
                End Try
            ElseIf row IsNot Nothing Then
                child = master.ReadField(row, node.RelationName)
            End If
            dv.SetDataSource(child, "")
            master.DetailShownFor = If(row Is Nothing, ColumnView.InvalidRowHandle, h)
            detailCaption.Text = master.RelationCaption(h, rel, node.RelationName)
            If row IsNot Nothing Then master.RaiseMasterRowExpanded(h, rel)
        End Sub
    End Class
End Namespace
