' Stand-in for DevExpress.XtraGrid.Columns (GridColumn, its options and collection), sort infos and summary items.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Views.Base

Namespace Global.DevExpress.XtraGrid
    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Class GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType
        Public Property FieldName As String
        Public Property DisplayFormat As String
        Friend Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            If String.IsNullOrEmpty(DisplayFormat) Then Return Convert.ToString(value)
            Try
                Return If(DisplayFormat.Contains("{"), String.Format(DisplayFormat, value), String.Format("{0:" & DisplayFormat & "}", value))
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
    End Class
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Columns
    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
    End Class
    Public Class OptionsColumnEditForm
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
    End Class

    ' A column of a view: the field it shows, how it shows and edits it, its place and width.
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class GridColumn
        Inherits Component
        Private fVisible As Boolean, fIndex As Integer = -1, fCaption As String = "", fWidth As Integer = 75
        Private fGroupIndex As Integer = -1, fEdit As RepositoryItem, fFieldName As String = ""
        Friend fView As ColumnView
        Public Property Name As String = ""
        Public Property FieldNameSortGroup As String
        Public Property SortMode As ColumnSortMode
        Public Property UnboundType As UnboundColumnType
        Public Property UnboundExpression As String
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsEditForm As New OptionsColumnEditForm
        ''' <summary>
        ''' A plain list, so adding summary items here notifies nothing. In XtraGrid, this property
        ''' is a GridColumnSummaryItemCollection.
        ''' </summary>
        Public ReadOnly Property Summary As New List(Of GridSummaryItem)

        Private Sub Changed()
            fView?.OnColumnsChanged()
        End Sub
        Public Property FieldName As String
            Get
                Return fFieldName
            End Get
            Set(value As String)
                fFieldName = If(value, "") : Changed()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = If(value, "") : Changed()
            End Set
        End Property
        ' The header text: Caption, or the field name split into words.
        Friend ReadOnly Property HeaderText As String
            Get
                If fCaption <> "" Then Return fCaption
                Dim n = fFieldName.Replace("_", " ").Trim(), sb As New Text.StringBuilder
                For i = 0 To n.Length - 1
                    If i > 0 AndAlso Char.IsUpper(n(i)) AndAlso Char.IsLower(n(i - 1)) Then sb.Append(" "c)
                    sb.Append(If(i = 0, Char.ToUpper(n(i)), n(i)))
                Next
                Return sb.ToString()
            End Get
        End Property
        Public Function GetTextCaption() As String
            Return HeaderText
        End Function
        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                If fVisible = value Then Return
                fVisible = value
                fIndex = If(Not value, -1, If(fView Is Nothing, 0, fView.VisibleColumns.Count))
                Changed()
            End Set
        End Property
        ' Setting an index shows the column at that place (a negative one hides it); the others keep their order.
        Public Property VisibleIndex As Integer
            Get
                If Not fVisible Then Return -1
                Return If(fView Is Nothing OrElse fView.IsLoading, fIndex, fView.VisibleColumns.IndexOf(Me))
            End Get
            Set(value As Integer)
                If value < 0 Then Visible = False : Return
                fVisible = True
                If fView IsNot Nothing AndAlso Not fView.IsLoading Then
                    Dim order = fView.VisibleColumns.Where(Function(c) c IsNot Me).ToList()
                    order.Insert(Math.Min(value, order.Count), Me)
                    For i = 0 To order.Count - 1
                        order(i).fIndex = i
                    Next
                Else
                    fIndex = value
                End If
                Changed()
            End Set
        End Property
        Friend Property RawIndex As Integer
            Get
                Return fIndex
            End Get
            Set(value As Integer)
                fIndex = value
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return fWidth
            End Get
            Set(value As Integer)
                If fWidth = value Then Return
                fWidth = value : Changed()
            End Set
        End Property
        Public Property ColumnEdit As RepositoryItem
            Get
                Return fEdit
            End Get
            Set(value As RepositoryItem)
                fEdit = value : Changed()
            End Set
        End Property
        Public Property GroupIndex As Integer
            Get
                Return fGroupIndex
            End Get
            Set(value As Integer)
                fGroupIndex = value
                fView?.RefreshData()
            End Set
        End Property
        Friend ReadOnly Property ColumnType As Type
            Get
                Select Case UnboundType
                    Case UnboundColumnType.Bound : Return If(fView?.FieldType(fFieldName), GetType(Object))
                    Case UnboundColumnType.Integer : Return GetType(Integer)
                    Case UnboundColumnType.Decimal : Return GetType(Decimal)
                    Case UnboundColumnType.DateTime : Return GetType(DateTime)
                    Case UnboundColumnType.String : Return GetType(String)
                    Case UnboundColumnType.Boolean : Return GetType(Boolean)
                End Select
                Return GetType(Object)
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return HeaderText
        End Function
    End Class

    Public Class GridColumnCollection
        Inherits ObjectModel.Collection(Of GridColumn)
        Private ReadOnly view As ColumnView
        Public Sub New(view As ColumnView)
            Me.view = view
        End Sub
        Public Sub AddRange(columns As GridColumn())
            For Each c In columns
                Add(c)
            Next
        End Sub
        ' By field name (Nothing when no column shows that field).
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return If(Me.FirstOrDefault(Function(c) c.FieldName = fieldName), Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)))
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.fView = view
            If item.Visible AndAlso item.RawIndex < 0 Then item.RawIndex = Count
            view.OnColumnsChanged()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).fView = Nothing
            MyBase.RemoveItem(index)
            view.OnColumnsChanged()
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.fView = Nothing
            Next
            MyBase.ClearItems()
            view.OnColumnsChanged()
        End Sub
    End Class

    Public Class GridColumnSortInfo
        Public Sub New(column As GridColumn, sortOrder As ColumnSortOrder)
            Me.Column = column : Me.SortOrder = sortOrder
        End Sub
        Public ReadOnly Property Column As GridColumn
        Public ReadOnly Property SortOrder As ColumnSortOrder
    End Class

    ' The sorted columns in sort order.
    Public Class GridColumnSortInfoCollection
        Inherits ObjectModel.Collection(Of GridColumnSortInfo)
        Private ReadOnly view As ColumnView
        Public Sub New(view As ColumnView)
            Me.view = view
        End Sub
        Public Sub AddRange(infos As GridColumnSortInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub
        Friend Function OrderOf(c As GridColumn) As ColumnSortOrder
            Return If(Me.FirstOrDefault(Function(s) s.Column Is c)?.SortOrder, ColumnSortOrder.None)
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            For i = Count - 1 To 0 Step -1
                If Me(i).Column Is item.Column Then MyBase.RemoveItem(i) : index = Math.Min(index, Count)
            Next
            MyBase.InsertItem(index, item)
            view.RefreshData()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : view.RefreshData()
        End Sub
    End Class
End Namespace
