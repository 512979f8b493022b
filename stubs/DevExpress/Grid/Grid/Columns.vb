' Stand-in for DevExpress.XtraGrid.Columns (GridColumn, its options and collection), sort infos and summary items.
Imports DevExpress.Data
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace Global.DevExpress.XtraGrid
    Public Enum ColumnSortMode
        [Default]
        Value
        DisplayText
        Custom
    End Enum

    Public Class GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            Me.SummaryType = summaryType : Me.FieldName = fieldName : Me.DisplayFormat = displayFormat
        End Sub
        Public Property SummaryType As SummaryItemType = SummaryItemType.None
        Public Property FieldName As String
        Public Property DisplayFormat As String
        Public Property Tag As Object
        Public Property SummaryValue As Object
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing Then Return ""
            If String.IsNullOrEmpty(DisplayFormat) Then Return Convert.ToString(value)
            Return If(DisplayFormat.Contains("{"), String.Format(DisplayFormat, value), String.Format("{0:" & DisplayFormat & "}", value))
        End Function
    End Class
    Public Class GridColumnSummaryItem
        Inherits GridSummaryItem
        Public Sub New()
        End Sub
        Public Sub New(summaryType As SummaryItemType, fieldName As String, displayFormat As String)
            MyBase.New(summaryType, fieldName, displayFormat)
        End Sub
    End Class
    Public Class GridGroupSummaryItem
        Inherits GridSummaryItem
        Public Property ShowInGroupColumnFooter As GridColumn
    End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Columns
    Public Enum FixedStyle
        None
        Left
        Right
    End Enum

    Public Class OptionsColumn
        Public Property AllowEdit As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowFocus As Boolean = True
        Public Property AllowSort As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowGroup As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowMove As Boolean = True
        Public Property AllowSize As Boolean = True
        Public Property FixedWidth As Boolean
        Public Property ShowCaption As Boolean = True
        Public Property ShowInCustomizationForm As Boolean = True
        Public Property ShowInExpressionEditor As Boolean = True
        Public Property TabStop As Boolean = True
        Public Property AllowIncrementalSearch As Boolean = True
        Public Property ImmediateUpdateRowPosition As DefaultBoolean = DefaultBoolean.Default
    End Class
    Public Class OptionsColumnFilter
        Public Property AllowFilter As Boolean = True
        Public Property AllowAutoFilter As Boolean = True
        Public Property FilterPopupMode As Integer
        Public Property AutoFilterCondition As Integer
    End Class
    Public Class OptionsEditForm
        Public Property Visible As DefaultBoolean = DefaultBoolean.Default
        Public Property StartNewRow As Boolean
        Public Property ColumnSpan As Integer = 1
        Public Property Caption As String
    End Class

    Public Class GridColumnSummaryItemCollection
        Inherits ObjectModel.Collection(Of GridSummaryItem)
        Public Sub AddRange(items As GridSummaryItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Public Overloads Function Add(type As SummaryItemType, fieldName As String, format As String) As GridColumnSummaryItem
            Dim i As New GridColumnSummaryItem(type, fieldName, format)
            Add(i)
            Return i
        End Function
    End Class

    ' A column of a view: the field it shows, how it shows and edits it, and its place, width and sort.
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class GridColumn
        Inherits Component
        Private fVisible As Boolean, fVisibleIndex As Integer = -1, fCaption As String = "", fWidth As Integer = 75
        Private fSort As ColumnSortOrder, fGroupIndex As Integer = -1, fEdit As RepositoryItem, fFieldName As String = ""
        Friend fView As ColumnView
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property FieldNameSortGroup As String
        Public Property SortMode As ColumnSortMode
        Public Property SortIndex As Integer = -1
        Public Property UnboundType As UnboundColumnType
        Public Property UnboundExpression As String
        Public Property ToolTip As String
        Public Property MinWidth As Integer
        Public Property MaxWidth As Integer
        Public Property Fixed As FixedStyle
        Public Property ImageOptions As Object
        Public Property ColumnEditName As String
        Public Property ShowUnboundExpressionMenu As Boolean
        Public Property FilterInfo As Object
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property GroupFormat As New FormatInfo
        Public ReadOnly Property OptionsColumn As New OptionsColumn
        Public ReadOnly Property OptionsFilter As New OptionsColumnFilter
        Public ReadOnly Property OptionsEditForm As New OptionsEditForm
        Public ReadOnly Property AppearanceCell As New AppearanceObject
        Public ReadOnly Property AppearanceHeader As New AppearanceObject
        Public ReadOnly Property Summary As New GridColumnSummaryItemCollection
        Public Property SummaryItem As GridColumnSummaryItem
            Get
                Return If(Summary.OfType(Of GridColumnSummaryItem).FirstOrDefault(), New GridColumnSummaryItem)
            End Get
            Set(value As GridColumnSummaryItem)
                Summary.Clear() : Summary.Add(value)
            End Set
        End Property

        Public ReadOnly Property View As ColumnView
            Get
                Return fView
            End Get
        End Property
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
        Public ReadOnly Property CustomizationCaption As String
            Get
                If fCaption <> "" Then Return fCaption
                Dim n = fFieldName.Replace("_", " ").Trim()
                Dim sb As New Text.StringBuilder
                For i = 0 To n.Length - 1
                    If i > 0 AndAlso Char.IsUpper(n(i)) AndAlso Char.IsLower(n(i - 1)) Then sb.Append(" "c)
                    sb.Append(If(i = 0, Char.ToUpper(n(i)), n(i)))
                Next
                Return sb.ToString()
            End Get
        End Property
        Public ReadOnly Property GetCaption As String
            Get
                Return CustomizationCaption
            End Get
        End Property
        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                If fVisible = value Then Return
                fVisible = value
                If value AndAlso fVisibleIndex < 0 Then fVisibleIndex = If(fView Is Nothing, 0, fView.Columns.Where(Function(c) c.fVisible AndAlso c IsNot Me).Select(Function(c) c.fVisibleIndex + 1).DefaultIfEmpty(0).Max())
                If Not value Then fVisibleIndex = -1
                Changed()
            End Set
        End Property
        ' Setting an index shows the column (a negative one hides it); the others keep their order.
        Public Property VisibleIndex As Integer
            Get
                If Not fVisible Then Return -1
                If fView Is Nothing Then Return fVisibleIndex
                Return fView.VisibleColumns.IndexOf(Me)
            End Get
            Set(value As Integer)
                If value < 0 Then Visible = False : Return
                If fView IsNot Nothing AndAlso Not fView.IsLoading Then
                    Dim order = fView.VisibleColumns.Where(Function(c) c IsNot Me).ToList()
                    order.Insert(Math.Min(value, order.Count), Me)
                    For i = 0 To order.Count - 1
                        order(i).fVisibleIndex = i
                    Next
                Else
                    fVisibleIndex = value
                End If
                fVisible = True
                Changed()
            End Set
        End Property
        Friend ReadOnly Property RawVisibleIndex As Integer
            Get
                Return fVisibleIndex
            End Get
        End Property
        Friend Sub SetRawVisibleIndex(i As Integer)
            fVisibleIndex = i
        End Sub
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
        Public ReadOnly Property RealColumnEdit As RepositoryItem
            Get
                Return If(fEdit, fView?.DefaultEditFor(Me))
            End Get
        End Property
        Public Property SortOrder As ColumnSortOrder
            Get
                Return fSort
            End Get
            Set(value As ColumnSortOrder)
                If fSort = value Then Return
                fSort = value
                If fView IsNot Nothing Then fView.SortInfo.Sync(Me)
                fView?.RefreshData()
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
        Public ReadOnly Property ColumnType As Type
            Get
                If UnboundType <> UnboundColumnType.Bound Then
                    Select Case UnboundType
                        Case UnboundColumnType.Integer : Return GetType(Integer)
                        Case UnboundColumnType.Decimal : Return GetType(Decimal)
                        Case UnboundColumnType.DateTime : Return GetType(DateTime)
                        Case UnboundColumnType.String : Return GetType(String)
                        Case UnboundColumnType.Boolean : Return GetType(Boolean)
                    End Select
                    Return GetType(Object)
                End If
                Return If(fView?.FieldType(fFieldName), GetType(Object))
            End Get
        End Property
        Public ReadOnly Property AbsoluteIndex As Integer
            Get
                Return If(fView Is Nothing, -1, fView.Columns.IndexOf(Me))
            End Get
        End Property
        Public ReadOnly Property IsUnbound As Boolean
            Get
                Return UnboundType <> UnboundColumnType.Bound
            End Get
        End Property
        Public Sub BestFit()
            fView?.BestFitColumn(Me)
        End Sub
        Public Overrides Function ToString() As String
            Return CustomizationCaption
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
        Public Overloads Function Add() As GridColumn
            Dim c = view.CreateColumn()
            Add(c)
            Return c
        End Function
        Public Function AddField(fieldName As String) As GridColumn
            Dim c = view.CreateColumn()
            c.FieldName = fieldName : c.Name = "col" & fieldName
            Add(c)
            Return c
        End Function
        Public Function AddVisible(fieldName As String, Optional caption As String = "") As GridColumn
            Dim c = AddField(fieldName)
            c.Caption = caption : c.Visible = True
            Return c
        End Function
        ' By field name, then by name (Nothing when neither matches).
        Default Public Overloads ReadOnly Property Item(fieldName As String) As GridColumn
            Get
                Return ColumnByFieldName(fieldName)
            End Get
        End Property
        Public Function ColumnByFieldName(fieldName As String) As GridColumn
            Return If(Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.Ordinal)),
                      Me.FirstOrDefault(Function(c) String.Equals(c.FieldName, fieldName, StringComparison.OrdinalIgnoreCase)))
        End Function
        Public Function ColumnByName(name As String) As GridColumn
            Return Me.FirstOrDefault(Function(c) c.Name = name)
        End Function
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumn)
            MyBase.InsertItem(index, item)
            item.fView = view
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

    ' The sorted columns in sort order; kept in step with the columns' SortOrder.
    Public Class GridColumnSortInfoCollection
        Inherits ObjectModel.Collection(Of GridColumnSortInfo)
        Private ReadOnly view As ColumnView
        Private syncing As Boolean
        Public Sub New(view As ColumnView)
            Me.view = view
        End Sub
        Public Sub AddRange(infos As GridColumnSortInfo())
            For Each i In infos
                Add(i)
            Next
        End Sub
        Public Sub ClearAndAddRange(infos As GridColumnSortInfo())
            Clear() : AddRange(infos)
        End Sub
        Public Overloads Sub Add(column As GridColumn, order As ColumnSortOrder)
            Add(New GridColumnSortInfo(column, order))
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As GridColumnSortInfo)
            For i = Count - 1 To 0 Step -1
                If Me(i).Column Is item.Column Then MyBase.RemoveItem(i) : If i < index Then index -= 1
            Next
            MyBase.InsertItem(Math.Min(index, Count), item)
            Apply()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Apply()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Apply()
        End Sub
        Private Sub Apply()
            If syncing Then Return
            syncing = True
            For Each c In view.Columns
                Dim si = Me.FirstOrDefault(Function(s) s.Column Is c)
                c.SortIndex = If(si Is Nothing, -1, IndexOf(si))
                c.SortOrder = If(si Is Nothing, ColumnSortOrder.None, si.SortOrder)
            Next
            syncing = False
            view.RefreshData()
        End Sub
        Friend Sub Sync(c As GridColumn)
            If syncing Then Return
            syncing = True
            Dim i = Me.ToList().FindIndex(Function(s) s.Column Is c)
            If i >= 0 Then MyBase.RemoveItem(i)
            If c.SortOrder <> ColumnSortOrder.None Then MyBase.InsertItem(If(i >= 0, i, Count), New GridColumnSortInfo(c, c.SortOrder))
            For Each s In Me
                s.Column.SortIndex = IndexOf(s)
            Next
            c.SortIndex = If(c.SortOrder = ColumnSortOrder.None, -1, c.SortIndex)
            syncing = False
        End Sub
    End Class
End Namespace
