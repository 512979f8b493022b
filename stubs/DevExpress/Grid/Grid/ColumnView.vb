' Stand-in for DevExpress.XtraGrid.Views.Base (BaseView, ColumnView): the rows of the bound list, filtered, sorted and
' grouped, shown in a virtual-mode DataGridView; values are read and written through the list's property descriptors.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid

Namespace Global.DevExpress.XtraGrid.Views.Base
    Public Enum ScrollVisibility
        Never
        Always
        Auto
    End Enum

    <DesignTimeVisible(False), ToolboxItem(False)>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Private fGrid As GridControl
        Protected initCount As Integer
        Public Property Name As String = ""
        Public Property Tag As Object
        Public Property LevelName As String
        Public Property ViewCaption As String
        Public Property GridControl As GridControl
            Get
                Return fGrid
            End Get
            Set(value As GridControl)
                fGrid = value
            End Set
        End Property
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return initCount > 0
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            If initCount = 0 Then OnLoaded()
        End Sub
        Public Sub BeginUpdate()
            initCount += 1
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub
        Public Sub BeginDataUpdate()
            BeginUpdate()
        End Sub
        Public Sub EndDataUpdate()
            EndUpdate()
        End Sub
        Protected Overridable Sub OnLoaded()
        End Sub
        Public Overridable Sub RefreshData()
        End Sub
        Public Sub LayoutChanged()
            RefreshData()
        End Sub
        Public Function IsPrintingAvailable() As Boolean
            Return True
        End Function
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyUp As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Public Event MouseMove As MouseEventHandler
        Public Event GotFocus As EventHandler
        Public Event LostFocus As EventHandler
        Public Event DataSourceChanged As EventHandler
        Protected Sub RaiseClick(e As EventArgs)
            RaiseEvent Click(Me, e)
        End Sub
        Protected Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Protected Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub
        Protected Sub RaiseKeyUp(e As KeyEventArgs)
            RaiseEvent KeyUp(Me, e)
        End Sub
        Protected Sub RaiseKeyPress(e As KeyPressEventArgs)
            RaiseEvent KeyPress(Me, e)
        End Sub
        Protected Sub RaiseMouse(kind As Integer, e As MouseEventArgs)
            Select Case kind
                Case 0 : RaiseEvent MouseDown(Me, e)
                Case 1 : RaiseEvent MouseUp(Me, e)
                Case Else : RaiseEvent MouseMove(Me, e)
            End Select
        End Sub
        Protected Sub RaiseFocus(got As Boolean)
            If got Then RaiseEvent GotFocus(Me, EventArgs.Empty) Else RaiseEvent LostFocus(Me, EventArgs.Empty)
        End Sub
        Protected Sub RaiseDataSourceChanged()
            RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ' The DataGridView a view draws into; keys go to the view first.
    Friend Class ViewGrid
        Inherits DataGridView
        Friend ReadOnly View As ColumnView
        Public Sub New(view As ColumnView)
            Me.View = view
            VirtualMode = True
            AutoGenerateColumns = False
            AllowUserToAddRows = False
            AllowUserToDeleteRows = False
            AllowUserToResizeRows = False
            AllowUserToOrderColumns = True
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            EditMode = DataGridViewEditMode.EditProgrammatically
            MultiSelect = False
            RowHeadersWidth = 24
            BackgroundColor = SystemColors.Window
            BorderStyle = BorderStyle.None
            StandardTab = True
            Dock = DockStyle.Fill
        End Sub
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            If (keyData And Keys.KeyCode) = Keys.Enter OrElse (keyData And Keys.KeyCode) = Keys.Escape Then
                Dim e As New KeyEventArgs(keyData)
                View.OnGridKeyDown(e)
                If e.Handled Then Return True
                If (keyData And Keys.KeyCode) = Keys.Enter Then Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            View.OnGridKeyDown(e)
            If Not e.Handled Then MyBase.OnKeyDown(e)
        End Sub
    End Class

    ' Columns, rows and editing shared by the grid, banded and card views.
    Public MustInherit Class ColumnView
        Inherits BaseView
        Public Const InvalidRowHandle As Integer = -2147483648
        Public Const NewItemRowHandle As Integer = -2147483647
        Private fSource As Object, fMember As String = "", fList As IList, fProps As PropertyDescriptorCollection
        Private dataRows As New List(Of Integer), entries As New List(Of Integer), groups As New List(Of GroupRow)
        Private dirty As Boolean = True, bound As Boolean, rebuilding As Boolean, refreshQueued As Boolean
        Private fFocused As Integer = InvalidRowHandle, fFocusedRow As Object, fFocusedColumn As GridColumn, rowModified As Boolean
        Private fFilter As CriteriaOperator, fFilterEnabled As Boolean = True, fFind As String = ""
        Private unboundValues As New Dictionary(Of GridColumn, Dictionary(Of Object, Object))
        Private columnErrors As New Dictionary(Of GridColumn, String)
        Private fGrid As ViewGrid, fHost As Panel, findPanel As Panel, findBox As TextBox, footer As Label
        Private fEditor As BaseEdit, editColumn As GridColumn, editHandle As Integer
        Friend MasterView As ColumnView

        Private Class GroupRow
            Public Level As Integer, Column As GridColumn, Value As Object, Rows As New List(Of Integer)
        End Class

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public ReadOnly Property FormatConditions As New List(Of Object)
        Public ReadOnly Property FormatRules As New List(Of Object)
        Public Property VertScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Public Property HorzScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Friend Overridable Function CreateColumn() As GridColumn
            Return New GridColumn
        End Function
        Public ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.RawVisibleIndex).ThenBy(Function(c) Columns.IndexOf(c)).ToList()
            End Get
        End Property
        Public ReadOnly Property SortedColumns As List(Of GridColumn)
            Get
                Return SortInfo.Select(Function(s) s.Column).ToList()
            End Get
        End Property
        Public ReadOnly Property GroupedColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
            End Get
        End Property
        Public ReadOnly Property GroupCount As Integer
            Get
                Return GroupedColumns.Count
            End Get
        End Property

        ' Options every column view reads (the grid view adds its own).
        Friend MustOverride ReadOnly Property CanEditView As Boolean
        Friend MustOverride ReadOnly Property FindColumns As String
        Friend Overridable Sub ApplyOptions(g As DataGridView)
        End Sub
        Friend Overridable Sub OnFocusedRowShown()
        End Sub

#Region "Data"
        Public ReadOnly Property DataSource As Object
            Get
                Return fSource
            End Get
        End Property
        Public ReadOnly Property DataController As ColumnView
            Get
                Return Me
            End Get
        End Property
        Friend Sub SetDataSource(source As Object, member As String)
            Dim bl = TryCast(fList, IBindingList)
            If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf OnListChanged
            fSource = source : fMember = If(member, "")
            fList = Nothing : fProps = Nothing : bound = False
            unboundValues.Clear()
            dirty = True
            RaiseDataSourceChanged()
            If fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated Then EnsureData()
        End Sub
        Private Sub Bind()
            bound = True
            If fSource Is Nothing Then Return
            Dim l = ListBindingHelper.GetList(fSource, fMember)
            fList = TryCast(l, IList)
            If fList Is Nothing AndAlso TypeOf l Is IEnumerable Then fList = CType(l, IEnumerable).Cast(Of Object)().ToList()
            If fList Is Nothing AndAlso l IsNot Nothing Then fList = New Object() {l}
            Try
                fProps = ListBindingHelper.GetListItemProperties(fSource, fMember, Nothing)
            Catch ex As Exception
                fProps = PropertyDescriptorCollection.Empty
            End Try
            Dim bl = TryCast(fList, IBindingList)
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf OnListChanged
            If Columns.Count = 0 AndAlso AutoPopulate Then PopulateColumns()
        End Sub
        Friend Overridable ReadOnly Property AutoPopulate As Boolean
            Get
                Return True
            End Get
        End Property
        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If rebuilding Then Return
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso Not dirty Then
                If fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated Then fGrid.Invalidate()
                UpdateFooter()
                Return
            End If
            If e.ListChangedType = ListChangedType.PropertyDescriptorAdded OrElse e.ListChangedType = ListChangedType.PropertyDescriptorDeleted OrElse e.ListChangedType = ListChangedType.PropertyDescriptorChanged Then bound = False
            dirty = True
            If fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated AndAlso Not refreshQueued AndAlso initCount = 0 Then
                refreshQueued = True
                fGrid.BeginInvoke(New MethodInvoker(Sub()
                                                        refreshQueued = False
                                                        EnsureData()
                                                    End Sub))
            End If
        End Sub
        Public Overrides Sub RefreshData()
            dirty = True
            If initCount = 0 AndAlso (fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated OrElse bound) Then EnsureData()
        End Sub
        Protected Overrides Sub OnLoaded()
            OnColumnsChanged()
            If dirty AndAlso bound Then EnsureData()
        End Sub
        Public Sub ForceInitialize()
            EnsureData()
        End Sub

        ' Brings the rows up to date with the list, the filter and the sort, then the grid and the focus with them.
        Friend Sub EnsureData()
            If Not dirty OrElse rebuilding Then Return
            rebuilding = True
            Dim prevHandle = fFocused, prevRow = fFocusedRow
            Try
                If Not bound Then Bind()
                dirty = False
                Rebuild()
                If fGrid IsNot Nothing Then
                    BuildGridColumns()
                    fGrid.RowCount = If(fGrid.ColumnCount = 0, 0, entries.Count)
                    fGrid.Invalidate()
                End If
            Finally
                rebuilding = False
            End Try
            Dim h = InvalidRowHandle
            If prevRow IsNot Nothing Then
                Dim i = IndexOfRow(prevRow)
                If i >= 0 Then h = GetRowHandle(i)
            End If
            If h = InvalidRowHandle AndAlso entries.Count > 0 Then h = entries(Math.Max(0, Math.Min(If(prevHandle >= 0, GetVisibleIndex(prevHandle), 0), entries.Count - 1)))
            If h = InvalidRowHandle AndAlso entries.Count > 0 Then h = entries(0)
            fFocused = InvalidRowHandle
            SetFocus(h, prevHandle, prevRow, True)
            UpdateFooter()
        End Sub
        Private Function IndexOfRow(row As Object) As Integer
            If fList Is Nothing Then Return -1
            Try
                Return fList.IndexOf(row)
            Catch ex As Exception
                Return -1
            End Try
        End Function

        Private Sub Rebuild()
            dataRows.Clear() : entries.Clear() : groups.Clear()
            If fList Is Nothing Then Return
            Dim n = fList.Count
            Dim ev As ExpressionEvaluator = Nothing
            If fFilterEnabled AndAlso Not ReferenceEquals(fFilter, Nothing) Then ev = New ExpressionEvaluator(fProps, fFilter)
            Dim words = fFind.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim findCols = If(words.Length = 0, Nothing, SearchColumns())
            For i = 0 To n - 1
                Dim row = fList(i)
                If ev IsNot Nothing Then
                    Dim fits As Boolean
                    Try
                        fits = ev.Fit(row)
                    Catch ex As Exception
                        fits = False
                    End Try
                    If Not fits Then Continue For
                End If
                If findCols IsNot Nothing Then
                    Dim texts = findCols.Select(Function(c) DisplayText(c, GetValue(row, i, c), i, 0)).ToList()
                    If Not words.All(Function(w) texts.Any(Function(t) t IsNot Nothing AndAlso t.IndexOf(w, StringComparison.CurrentCultureIgnoreCase) >= 0)) Then Continue For
                End If
                dataRows.Add(i)
            Next
            Dim grouped = GroupedColumns
            Dim keys As New List(Of KeyValuePair(Of GridColumn, Boolean))
            For Each c In grouped
                keys.Add(New KeyValuePair(Of GridColumn, Boolean)(c, c.SortOrder = ColumnSortOrder.Descending))
            Next
            For Each s In SortInfo
                If s.Column.GroupIndex < 0 AndAlso s.SortOrder <> ColumnSortOrder.None Then keys.Add(New KeyValuePair(Of GridColumn, Boolean)(s.Column, s.SortOrder = ColumnSortOrder.Descending))
            Next
            If keys.Count > 0 Then
                Dim vals = dataRows.ToDictionary(Function(i) i, Function(i) keys.Select(Function(k) SortValue(k.Key, i)).ToArray())
                Dim pos = dataRows.Select(Function(v, j) New KeyValuePair(Of Integer, Integer)(v, j)).ToDictionary(Function(p) p.Key, Function(p) p.Value)
                dataRows.Sort(Function(a, b)
                                  For k = 0 To keys.Count - 1
                                      Dim r = CompareValues(vals(a)(k), vals(b)(k))
                                      If r <> 0 Then Return If(keys(k).Value, -r, r)
                                  Next
                                  Return pos(a).CompareTo(pos(b))
                              End Function)
            End If
            If grouped.Count = 0 Then
                For h = 0 To dataRows.Count - 1
                    entries.Add(h)
                Next
                Return
            End If
            Dim prev As Object() = Nothing
            Dim open(grouped.Count - 1) As GroupRow
            For h = 0 To dataRows.Count - 1
                Dim cur = grouped.Select(Function(c) GetValue(fList(dataRows(h)), dataRows(h), c)).ToArray()
                Dim lvl = If(prev Is Nothing, 0, Enumerable.Range(0, grouped.Count).Where(Function(k) CompareValues(prev(k), cur(k)) <> 0).DefaultIfEmpty(grouped.Count).First())
                For k = lvl To grouped.Count - 1
                    open(k) = New GroupRow With {.Level = k, .Column = grouped(k), .Value = cur(k)}
                    groups.Add(open(k))
                    entries.Add(-groups.Count)
                Next
                For Each g In open
                    g.Rows.Add(h)
                Next
                entries.Add(h)
                prev = cur
            Next
        End Sub
        Private Function SortValue(c As GridColumn, listIndex As Integer) As Object
            Dim v = GetValue(fList(listIndex), listIndex, c)
            If c.SortMode = ColumnSortMode.DisplayText OrElse (v IsNot Nothing AndAlso Not TypeOf v Is IComparable) Then Return DisplayText(c, v, listIndex, 0)
            Return v
        End Function
        Friend Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim an = a Is Nothing OrElse TypeOf a Is DBNull, bn = b Is Nothing OrElse TypeOf b Is DBNull
            If an OrElse bn Then Return If(an AndAlso bn, 0, If(an, -1, 1))
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            Try
                If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
                If IsNumeric(a) AndAlso IsNumeric(b) AndAlso Not TypeOf a Is String Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            Catch ex As Exception
            End Try
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
        End Function
        Private Function SearchColumns() As List(Of GridColumn)
            Dim f = If(FindColumns, "*")
            If f = "*" OrElse f = "" Then Return VisibleColumns
            Dim names = f.Split(";"c).Select(Function(s) s.Trim()).ToList()
            Return Columns.Where(Function(c) names.Contains(c.FieldName) OrElse names.Contains(c.Name)).ToList()
        End Function

        Friend Function FieldType(fieldName As String) As Type
            If Not bound Then EnsureData()
            Dim pd = FindProp(fieldName)
            If pd IsNot Nothing Then Return pd.PropertyType
            Return Nothing
        End Function
        Private Function FindProp(path As String) As PropertyDescriptor
            If fProps Is Nothing OrElse String.IsNullOrEmpty(path) Then Return Nothing
            Dim pd = fProps.Find(path, False)
            If pd Is Nothing Then pd = fProps.Find(path, True)
            Return pd
        End Function
        ' Reads a field (or a dotted path) of a row.
        Public Function ReadField(row As Object, path As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(path) Then Return Nothing
            Dim pd = FindProp(path)
            If pd IsNot Nothing Then
                Try
                    Return pd.GetValue(row)
                Catch ex As Exception
                End Try
            End If
            Dim cur = row
            For Each part In path.Split("."c)
                If cur Is Nothing OrElse TypeOf cur Is DBNull Then Return Nothing
                Dim p = TypeDescriptor.GetProperties(cur).Find(part, True)
                If p Is Nothing Then Return Nothing
                cur = p.GetValue(cur)
            Next
            Return cur
        End Function
        Private Sub WriteField(row As Object, path As String, value As Object)
            Dim target = row, name = path
            Dim pd = If(path.Contains("."), Nothing, FindProp(path))
            If pd Is Nothing Then
                Dim parts = path.Split("."c)
                For i = 0 To parts.Length - 2
                    target = ReadField(target, parts(i))
                    If target Is Nothing Then Return
                Next
                name = parts(parts.Length - 1)
                pd = TypeDescriptor.GetProperties(target).Find(name, True)
            End If
            If pd Is Nothing OrElse pd.IsReadOnly Then Return
            pd.SetValue(target, ConvertTo(value, pd.PropertyType))
        End Sub
        Friend Shared Function ConvertTo(value As Object, t As Type) As Object
            If t Is Nothing OrElse t Is GetType(Object) Then Return value
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            Dim nullable_ = Not t.IsValueType OrElse Nullable.GetUnderlyingType(t) IsNot Nothing
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value).Trim() = "" AndAlso u IsNot GetType(String)) Then
                Return If(nullable_, Nothing, Activator.CreateInstance(t))
            End If
            If u.IsInstanceOfType(value) Then Return value
            Try
                If u.IsEnum Then Return If(TypeOf value Is String, [Enum].Parse(u, CStr(value)), [Enum].ToObject(u, value))
                If u Is GetType(Guid) Then Return New Guid(value.ToString())
                Return Convert.ChangeType(value, u, Globalization.CultureInfo.CurrentCulture)
            Catch ex As Exception
                Return value
            End Try
        End Function

        Private Function GetValue(row As Object, listIndex As Integer, c As GridColumn) As Object
            If c Is Nothing Then Return Nothing
            If c.UnboundType = UnboundColumnType.Bound Then Return ReadField(row, c.FieldName)
            If Not String.IsNullOrEmpty(c.UnboundExpression) Then
                Try
                    Return ConvertTo(New ExpressionEvaluator(fProps, c.UnboundExpression).Evaluate(row), c.ColumnType)
                Catch ex As Exception
                    Return Nothing
                End Try
            End If
            Dim store As Dictionary(Of Object, Object) = Nothing
            Dim stored As Object = Nothing
            If row IsNot Nothing AndAlso unboundValues.TryGetValue(c, store) Then store.TryGetValue(row, stored)
            Dim e As New CustomColumnDataEventArgs(c, listIndex, row, stored, True)
            RaiseEvent CustomUnboundColumnData(Me, e)
            Return e.Value
        End Function

        ' Text shown for a value: the column's format, else its editor's, then CustomColumnDisplayText.
        Friend Function DisplayText(c As GridColumn, value As Object, listIndex As Integer, groupHandle As Integer) As String
            Dim s As String
            If c.DisplayFormat.FormatType <> FormatType.None AndAlso value IsNot Nothing AndAlso Not TypeOf value Is DBNull Then
                s = c.DisplayFormat.GetDisplayText(value)
            ElseIf c.ColumnEdit IsNot Nothing Then
                s = c.ColumnEdit.GetDisplayText(value)
            ElseIf value Is Nothing OrElse TypeOf value Is DBNull OrElse TypeOf value Is Byte() OrElse TypeOf value Is Image Then
                s = ""
            ElseIf TypeOf value Is Date Then
                Dim d = CDate(value)
                s = If(d.TimeOfDay = TimeSpan.Zero, d.ToShortDateString(), d.ToString("g"))
            Else
                s = Convert.ToString(value)
            End If
            Dim e As New CustomColumnDisplayTextEventArgs(c, value, s, listIndex, groupHandle)
            RaiseEvent CustomColumnDisplayText(Me, e)
            Return e.DisplayText
        End Function

        Public Sub PopulateColumns()
            If Not bound Then Bind()
            Columns.Clear()
            If fProps Is Nothing Then Return
            Dim i = 0
            For Each pd As PropertyDescriptor In fProps
                If Not pd.IsBrowsable OrElse (GetType(IList).IsAssignableFrom(pd.PropertyType) AndAlso pd.PropertyType IsNot GetType(Byte())) Then Continue For
                Dim c = CreateColumn()
                c.Name = "col" & pd.Name : c.FieldName = pd.Name
                If pd.DisplayName <> pd.Name Then c.Caption = pd.DisplayName
                Columns.Add(c)
                c.VisibleIndex = i : i += 1
            Next
        End Sub
        Public Sub PopulateColumns(source As Object)
            SetDataSource(source, "")
            PopulateColumns()
        End Sub
#End Region

#Region "Rows"
        Private Sub Ready()
            If dirty AndAlso Not rebuilding Then EnsureData()
        End Sub
        Public ReadOnly Property RowCount As Integer
            Get
                Ready()
                Return entries.Count
            End Get
        End Property
        Public ReadOnly Property DataRowCount As Integer
            Get
                Ready()
                Return dataRows.Count
            End Get
        End Property
        Public Function IsValidRowHandle(rowHandle As Integer) As Boolean
            Ready()
            Return (rowHandle >= 0 AndAlso rowHandle < dataRows.Count) OrElse (rowHandle < 0 AndAlso -rowHandle <= groups.Count)
        End Function
        Public Function IsDataRow(rowHandle As Integer) As Boolean
            Ready()
            Return rowHandle >= 0 AndAlso rowHandle < dataRows.Count
        End Function
        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Ready()
            Return rowHandle < 0 AndAlso rowHandle > InvalidRowHandle + 10 AndAlso -rowHandle <= groups.Count
        End Function
        Public Function IsNewItemRow(rowHandle As Integer) As Boolean
            Return rowHandle = NewItemRowHandle
        End Function
        Public Function GetDataSourceRowIndex(rowHandle As Integer) As Integer
            Return If(IsDataRow(rowHandle), dataRows(rowHandle), -1)
        End Function
        Public Function GetRowHandle(listSourceRowIndex As Integer) As Integer
            Ready()
            Dim h = dataRows.IndexOf(listSourceRowIndex)
            Return If(h < 0, InvalidRowHandle, h)
        End Function
        Public Function GetVisibleIndex(rowHandle As Integer) As Integer
            Ready()
            Return entries.IndexOf(rowHandle)
        End Function
        Public Function GetVisibleRowHandle(visibleIndex As Integer) As Integer
            Ready()
            Return If(visibleIndex >= 0 AndAlso visibleIndex < entries.Count, entries(visibleIndex), InvalidRowHandle)
        End Function
        Public Function GetRow(rowHandle As Integer) As Object
            If Not IsDataRow(rowHandle) Then Return Nothing
            Return fList(dataRows(rowHandle))
        End Function
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return TryCast(GetRow(rowHandle), DataRowView)?.Row
        End Function
        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function
        Public Function GetFocusedDataRow() As DataRow
            Return GetDataRow(FocusedRowHandle)
        End Function
        Public Function GetFocusedDataSourceRowIndex() As Integer
            Return GetDataSourceRowIndex(FocusedRowHandle)
        End Function
        Public Function GetListSourceRowCellValue(listSourceRowIndex As Integer, fieldName As String) As Object
            Ready()
            If fList Is Nothing OrElse listSourceRowIndex < 0 OrElse listSourceRowIndex >= fList.Count Then Return Nothing
            Dim c = Columns(fieldName)
            Return If(c Is Nothing, ReadField(fList(listSourceRowIndex), fieldName), GetValue(fList(listSourceRowIndex), listSourceRowIndex, c))
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            If fEditor IsNot Nothing AndAlso rowHandle = editHandle AndAlso column Is editColumn Then Return fEditor.EditValue
            If IsGroupRow(rowHandle) Then
                Dim g = groups(-rowHandle - 1)
                Return If(g.Column Is column, g.Value, Nothing)
            End If
            If Not IsDataRow(rowHandle) Then Return Nothing
            Return GetValue(fList(dataRows(rowHandle)), dataRows(rowHandle), column)
        End Function
        Public Function GetRowCellValue(rowHandle As Integer, fieldName As String) As Object
            Dim c = Columns(fieldName)
            If c IsNot Nothing Then Return GetRowCellValue(rowHandle, c)
            Return ReadField(GetRow(rowHandle), fieldName)
        End Function
        Public Function GetRowCellDisplayText(rowHandle As Integer, column As GridColumn) As String
            If column Is Nothing Then Return ""
            Return DisplayText(column, GetRowCellValue(rowHandle, column), GetDataSourceRowIndex(rowHandle), If(rowHandle < 0, rowHandle, 0))
        End Function
        Public Function GetRowCellDisplayText(rowHandle As Integer, fieldName As String) As String
            Return GetRowCellDisplayText(rowHandle, Columns(fieldName))
        End Function
        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function
        Public Function GetFocusedRowCellValue(fieldName As String) As Object
            Return GetRowCellValue(FocusedRowHandle, fieldName)
        End Function
        Public Function GetFocusedRowCellDisplayText(column As GridColumn) As String
            Return GetRowCellDisplayText(FocusedRowHandle, column)
        End Function
        Public Function GetFocusedRowCellDisplayText(fieldName As String) As String
            Return GetRowCellDisplayText(FocusedRowHandle, fieldName)
        End Function
        Public Function GetFocusedDisplayText() As String
            Return GetRowCellDisplayText(FocusedRowHandle, FocusedColumn)
        End Function

        ' Writes a cell through the list (or the unbound store) and raises CellValueChanged.
        Public Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            If column Is Nothing OrElse Not IsDataRow(rowHandle) Then Return
            Dim li = dataRows(rowHandle), row = fList(li)
            If column.UnboundType <> UnboundColumnType.Bound Then
                Dim store As Dictionary(Of Object, Object) = Nothing
                If Not unboundValues.TryGetValue(column, store) Then store = New Dictionary(Of Object, Object) : unboundValues(column) = store
                store(row) = value
                RaiseEvent CustomUnboundColumnData(Me, New CustomColumnDataEventArgs(column, li, row, value, False))
            Else
                Dim eo = TryCast(row, IEditableObject)
                If eo IsNot Nothing AndAlso TypeOf row Is DataRowView Then eo.BeginEdit()
                WriteField(row, column.FieldName, value)
            End If
            If rowHandle = fFocused Then rowModified = True
            If fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated Then fGrid.Invalidate()
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, GetRowCellValue(rowHandle, column)))
            UpdateFooter()
        End Sub
        Public Sub SetRowCellValue(rowHandle As Integer, fieldName As String, value As Object)
            Dim c = Columns(fieldName)
            If c IsNot Nothing Then
                SetRowCellValue(rowHandle, c, value)
            ElseIf IsDataRow(rowHandle) Then
                WriteField(GetRow(rowHandle), fieldName, value)
                If fGrid IsNot Nothing Then fGrid.Invalidate()
            End If
        End Sub
        Public Sub SetFocusedRowCellValue(column As GridColumn, value As Object)
            SetRowCellValue(FocusedRowHandle, column, value)
        End Sub
        Public Sub SetFocusedRowCellValue(fieldName As String, value As Object)
            SetRowCellValue(FocusedRowHandle, fieldName, value)
        End Sub
        Public Sub SetFocusedValue(value As Object)
            If fEditor IsNot Nothing Then fEditor.EditValue = value Else SetRowCellValue(FocusedRowHandle, FocusedColumn, value)
        End Sub
        Public ReadOnly Property FocusedValue As Object
            Get
                Return GetRowCellValue(FocusedRowHandle, FocusedColumn)
            End Get
        End Property

        Public Function LocateByValue(fieldName As String, value As Object, ParamArray ignored As Object()) As Integer
            Return LocateByValue(0, Columns(fieldName), value, fieldName)
        End Function
        Public Function LocateByValue(startRowHandle As Integer, column As GridColumn, value As Object) As Integer
            Return LocateByValue(startRowHandle, column, value, column?.FieldName)
        End Function
        Private Function LocateByValue(start As Integer, column As GridColumn, value As Object, fieldName As String) As Integer
            Ready()
            For h = Math.Max(0, start) To dataRows.Count - 1
                Dim v = If(column Is Nothing, ReadField(GetRow(h), fieldName), GetRowCellValue(h, column))
                If Object.Equals(v, value) OrElse (v IsNot Nothing AndAlso value IsNot Nothing AndAlso CompareValues(v, value) = 0 AndAlso v.GetType() Is value.GetType()) Then Return h
            Next
            Return InvalidRowHandle
        End Function
        Public Function LocateByDisplayText(startRowHandle As Integer, column As GridColumn, text As String) As Integer
            Ready()
            For h = Math.Max(0, startRowHandle) To dataRows.Count - 1
                If String.Equals(GetRowCellDisplayText(h, column), text, StringComparison.CurrentCultureIgnoreCase) Then Return h
            Next
            Return InvalidRowHandle
        End Function
        Public Function FindRow(row As Object) As Integer
            Ready()
            Dim i = IndexOfRow(row)
            Return If(i < 0, InvalidRowHandle, GetRowHandle(i))
        End Function

        ' Removes the row (a group row: all its rows) from the list.
        Public Sub DeleteRow(rowHandle As Integer)
            Ready()
            Dim rows As New List(Of Object)
            If IsGroupRow(rowHandle) Then
                rows.AddRange(groups(-rowHandle - 1).Rows.Select(Function(h) GetRow(h)))
            ElseIf IsDataRow(rowHandle) Then
                rows.Add(GetRow(rowHandle))
            End If
            If rows.Count = 0 Then Return
            HideEditor()
            rowModified = False
            For Each r In rows
                Dim drv = TryCast(r, DataRowView)
                If drv IsNot Nothing Then drv.Delete() Else fList.Remove(r)
            Next
            dirty = True : EnsureData()
        End Sub
        Public Sub DeleteSelectedRows()
            For Each h In GetSelectedRows().Where(Function(x) x >= 0).OrderByDescending(Function(x) x).Select(Function(x) GetRow(x)).ToList()
                DeleteRow(FindRow(h))
            Next
        End Sub
        Public Sub RefreshRow(rowHandle As Integer)
            If fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated Then fGrid.Invalidate()
        End Sub
        Public Sub RefreshRowCell(rowHandle As Integer, column As GridColumn)
            RefreshRow(rowHandle)
        End Sub
        Public Sub InvalidateRow(rowHandle As Integer)
            RefreshRow(rowHandle)
        End Sub
        Public Sub InvalidateRows()
            RefreshRow(0)
        End Sub
        Public Sub Invalidate()
            RefreshRow(0)
        End Sub
#End Region

#Region "Focus and selection"
        Public Property FocusedRowHandle As Integer
            Get
                Ready()
                Return fFocused
            End Get
            Set(value As Integer)
                Ready()
                If value = NewItemRowHandle Then Return
                If Not IsValidRowHandle(value) Then value = If(entries.Count = 0, InvalidRowHandle, If(value < 0, entries(0), entries(entries.Count - 1)))
                SetFocus(value, fFocused, fFocusedRow, False)
            End Set
        End Property
        Public ReadOnly Property FocusedRowModified As Boolean
            Get
                Return rowModified
            End Get
        End Property
        Private Sub SetFocus(h As Integer, prev As Integer, prevRow As Object, force As Boolean)
            Dim row = GetRow(h)
            If h = fFocused AndAlso Not force Then Return
            If prev <> h OrElse Not ReferenceEquals(prevRow, row) Then
                If Not LeaveRow(prev, prevRow) Then Return
            End If
            fFocused = h : fFocusedRow = row
            SyncGridToFocus()
            If prev <> h OrElse Not ReferenceEquals(prevRow, row) Then
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, h))
                OnFocusedRowShown()
            End If
        End Sub
        ' Validates and commits the row being left; False keeps the focus on it.
        Private Function LeaveRow(h As Integer, row As Object) As Boolean
            If fEditor IsNot Nothing AndAlso Not CloseEditorCore() Then Return False
            If Not rowModified OrElse row Is Nothing Then rowModified = False : Return True
            Dim ve As New ValidateRowEventArgs(h, row)
            RaiseEvent ValidateRow(Me, ve)
            If Not ve.Valid Then
                Dim ie As New InvalidRowExceptionEventArgs(h, row, ve.ErrorText)
                RaiseEvent InvalidRowException(Me, ie)
                Select Case ie.ExceptionMode
                    Case ExceptionMode.Ignore
                        TryCast(row, IEditableObject)?.CancelEdit()
                        rowModified = False
                        Return True
                    Case ExceptionMode.ThrowException
                        Throw New Exception(ie.ErrorText)
                    Case ExceptionMode.NoAction
                    Case Else
                        MessageBox.Show(If(String.IsNullOrEmpty(ie.ErrorText), "Invalid row", ie.ErrorText), If(ie.WindowCaption, "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Select
                If fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated Then fGrid.BeginInvoke(New MethodInvoker(AddressOf SyncGridToFocus))
                Return False
            End If
            TryCast(row, IEditableObject)?.EndEdit()
            rowModified = False
            RaiseEvent RowUpdated(Me, New RowObjectEventArgs(h, row))
            Return True
        End Function
        Public Function UpdateCurrentRow() As Boolean
            Return LeaveRow(fFocused, fFocusedRow)
        End Function
        Public Sub CancelUpdateCurrentRow()
            HideEditor()
            TryCast(fFocusedRow, IEditableObject)?.CancelEdit()
            rowModified = False
            RefreshRow(fFocused)
        End Sub

        Public Property FocusedColumn As GridColumn
            Get
                If fFocusedColumn Is Nothing OrElse Not fFocusedColumn.Visible Then Return VisibleColumns.FirstOrDefault()
                Return fFocusedColumn
            End Get
            Set(value As GridColumn)
                If value Is fFocusedColumn Then Return
                Dim prev = fFocusedColumn
                fFocusedColumn = value
                SyncGridToFocus()
                RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(prev, value))
            End Set
        End Property

        Private syncingGrid As Boolean
        Private Sub SyncGridToFocus()
            If fGrid Is Nothing OrElse rebuilding OrElse fGrid.ColumnCount = 0 Then Return
            Dim v = entries.IndexOf(fFocused)
            Dim ci = 0
            If fFocusedColumn IsNot Nothing Then
                For i = 0 To fGrid.ColumnCount - 1
                    If fGrid.Columns(i).Tag Is fFocusedColumn Then ci = i
                Next
            End If
            syncingGrid = True
            Try
                If v < 0 OrElse v >= fGrid.RowCount Then
                    fGrid.CurrentCell = Nothing
                ElseIf fGrid.CurrentCell Is Nothing OrElse fGrid.CurrentCell.RowIndex <> v OrElse fGrid.CurrentCell.ColumnIndex <> ci Then
                    fGrid.CurrentCell = fGrid(ci, v)
                End If
                If v >= 0 AndAlso v < fGrid.RowCount AndAlso Not OptionsMultiSelect Then fGrid.Rows(v).Selected = True
            Catch ex As Exception
            Finally
                syncingGrid = False
            End Try
        End Sub
        Private Sub OnGridCurrentCellChanged(sender As Object, e As EventArgs)
            If syncingGrid OrElse rebuilding Then Return
            Dim cc = fGrid.CurrentCell
            If cc Is Nothing Then Return
            Dim col = TryCast(fGrid.Columns(cc.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing AndAlso col IsNot fFocusedColumn Then
                Dim prev = fFocusedColumn
                fFocusedColumn = col
                RaiseEvent FocusedColumnChanged(Me, New FocusedColumnChangedEventArgs(prev, col))
            End If
            If cc.RowIndex >= 0 AndAlso cc.RowIndex < entries.Count AndAlso entries(cc.RowIndex) <> fFocused Then SetFocus(entries(cc.RowIndex), fFocused, fFocusedRow, False)
        End Sub

        Friend Overridable ReadOnly Property OptionsMultiSelect As Boolean
            Get
                Return False
            End Get
        End Property
        Public Function GetSelectedRows() As Integer()
            Ready()
            If OptionsMultiSelect AndAlso fGrid IsNot Nothing Then
                Dim sel = fGrid.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).Where(Function(i) i < entries.Count).OrderBy(Function(i) i).Select(Function(i) entries(i)).ToArray()
                If sel.Length > 0 OrElse fGrid.IsHandleCreated Then Return sel
            End If
            Return If(IsValidRowHandle(fFocused), New Integer() {fFocused}, New Integer() {})
        End Function
        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property
        Public Function IsRowSelected(rowHandle As Integer) As Boolean
            Return GetSelectedRows().Contains(rowHandle)
        End Function
        Public Sub SelectRow(rowHandle As Integer)
            SetSelected(rowHandle, True)
        End Sub
        Public Sub UnselectRow(rowHandle As Integer)
            SetSelected(rowHandle, False)
        End Sub
        Public Sub SelectRange(startRowHandle As Integer, endRowHandle As Integer)
            For v = Math.Min(GetVisibleIndex(startRowHandle), GetVisibleIndex(endRowHandle)) To Math.Max(GetVisibleIndex(startRowHandle), GetVisibleIndex(endRowHandle))
                If v >= 0 Then SetSelected(entries(v), True)
            Next
        End Sub
        Public Sub SelectAll()
            If fGrid IsNot Nothing AndAlso OptionsMultiSelect Then fGrid.SelectAll()
        End Sub
        Public Sub ClearSelection()
            fGrid?.ClearSelection()
        End Sub
        Private Sub SetSelected(h As Integer, sel As Boolean)
            Dim v = GetVisibleIndex(h)
            If fGrid Is Nothing OrElse v < 0 OrElse v >= fGrid.RowCount Then Return
            If Not OptionsMultiSelect AndAlso sel Then FocusedRowHandle = h : Return
            fGrid.Rows(v).Selected = sel
        End Sub

        Public Sub MoveFirst()
            If RowCount > 0 Then FocusedRowHandle = entries(0)
        End Sub
        Public Sub MoveLast()
            If RowCount > 0 Then FocusedRowHandle = entries(entries.Count - 1)
        End Sub
        Public Sub MoveBy(delta As Integer)
            If RowCount = 0 Then Return
            FocusedRowHandle = entries(Math.Max(0, Math.Min(entries.Count - 1, GetVisibleIndex(fFocused) + delta)))
        End Sub
        Public Sub MoveNext()
            MoveBy(1)
        End Sub
        Public Sub MovePrev()
            MoveBy(-1)
        End Sub
        Public Sub MoveNextPage()
            MoveBy(20)
        End Sub
        Public Sub MovePrevPage()
            MoveBy(-20)
        End Sub
        Public ReadOnly Property IsFirstRow As Boolean
            Get
                Return GetVisibleIndex(FocusedRowHandle) <= 0
            End Get
        End Property
        Public ReadOnly Property IsLastRow As Boolean
            Get
                Return GetVisibleIndex(FocusedRowHandle) = RowCount - 1
            End Get
        End Property
        Public Property TopRowIndex As Integer
            Get
                Return If(fGrid Is Nothing OrElse fGrid.RowCount = 0, 0, fGrid.FirstDisplayedScrollingRowIndex)
            End Get
            Set(value As Integer)
                If fGrid IsNot Nothing AndAlso value >= 0 AndAlso value < fGrid.RowCount Then fGrid.FirstDisplayedScrollingRowIndex = value
            End Set
        End Property
        Public Sub MakeRowVisible(rowHandle As Integer)
            Dim v = GetVisibleIndex(rowHandle)
            If fGrid IsNot Nothing AndAlso v >= 0 AndAlso v < fGrid.RowCount AndAlso Not fGrid.Rows(v).Displayed Then
                Try
                    fGrid.FirstDisplayedScrollingRowIndex = v
                Catch ex As Exception
                End Try
            End If
        End Sub
#End Region

#Region "Filter, find, sort, group"
        Public Property ActiveFilterCriteria As CriteriaOperator
            Get
                Return fFilter
            End Get
            Set(value As CriteriaOperator)
                fFilter = value
                RefreshData()
                RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property ActiveFilterString As String
            Get
                Return If(ReferenceEquals(fFilter, Nothing), "", fFilter.ToString())
            End Get
            Set(value As String)
                ActiveFilterCriteria = If(String.IsNullOrWhiteSpace(value), Nothing, CriteriaOperator.Parse(value))
            End Set
        End Property
        Public Property ActiveFilterEnabled As Boolean
            Get
                Return fFilterEnabled
            End Get
            Set(value As Boolean)
                fFilterEnabled = value : RefreshData()
            End Set
        End Property
        Public ReadOnly Property ActiveFilter As ViewFilter
            Get
                Return New ViewFilter(Me)
            End Get
        End Property
        Public Sub ClearColumnsFilter()
            ActiveFilterCriteria = Nothing
        End Sub
        Public Property FindFilterText As String
            Get
                Return fFind
            End Get
            Set(value As String)
                ApplyFindFilter(value)
            End Set
        End Property
        Public Sub ApplyFindFilter(text As String)
            fFind = If(text, "").Trim()
            If findBox IsNot Nothing AndAlso findBox.Text <> If(text, "") Then findBox.Text = If(text, "")
            RefreshData()
        End Sub
        Public Sub ShowFindPanel()
            EnsureHost()
            findPanel.Visible = True
            findBox.Focus()
        End Sub
        Public Sub HideFindPanel()
            If findPanel IsNot Nothing Then findPanel.Visible = False
            ApplyFindFilter("")
        End Sub
        Public ReadOnly Property IsFindPanelVisible As Boolean
            Get
                Return findPanel IsNot Nothing AndAlso findPanel.Visible
            End Get
        End Property
        Public Sub ClearSorting()
            SortInfo.Clear()
        End Sub
        Public Sub ClearGrouping()
            For Each c In Columns
                c.GroupIndex = -1
            Next
        End Sub
        Public Sub ExpandAllGroups()
            RefreshData()
        End Sub
        Public Sub CollapseAllGroups()
        End Sub
        Public Sub BeginSort()
            BeginUpdate()
        End Sub
        Public Sub EndSort()
            EndUpdate()
        End Sub
#End Region

#Region "Editing"
        Public ReadOnly Property ActiveEditor As BaseEdit
            Get
                Return fEditor
            End Get
        End Property
        Public ReadOnly Property IsEditing As Boolean
            Get
                Return fEditor IsNot Nothing
            End Get
        End Property
        Public Property EditingValue As Object
            Get
                Return fEditor?.EditValue
            End Get
            Set(value As Object)
                If fEditor IsNot Nothing Then fEditor.EditValue = value
            End Set
        End Property
        Friend Function CanEdit(c As GridColumn, h As Integer) As Boolean
            Return c IsNot Nothing AndAlso IsDataRow(h) AndAlso CanEditView AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly
        End Function
        Friend Function DefaultEditFor(c As GridColumn) As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function
        ' Puts the column's editor over the focused cell.
        Public Sub ShowEditor()
            Dim c = FocusedColumn, h = FocusedRowHandle
            If fEditor IsNot Nothing OrElse Not CanEdit(c, h) OrElse fGrid Is Nothing Then Return
            Dim ce As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, ce)
            If ce.Cancel Then Return
            Dim gi = -1
            For i = 0 To fGrid.ColumnCount - 1
                If fGrid.Columns(i).Tag Is c Then gi = i
            Next
            Dim v = GetVisibleIndex(h)
            If gi < 0 OrElse v < 0 Then Return
            MakeRowVisible(h)
            Dim item = If(c.ColumnEdit, DefaultEditFor(c))
            Dim ed = item.CreateEditor()
            ed.EditValue = GetRowCellValue(h, c)
            ed.IsModified = False
            fEditor = ed : editColumn = c : editHandle = h
            Dim r = fGrid.GetCellDisplayRectangle(gi, v, False)
            ed.Bounds = New Rectangle(r.X, r.Y, Math.Max(r.Width, 60), Math.Max(r.Height, ed.Height))
            AddHandler ed.EditValueChanged, Sub() If fEditor Is ed Then RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(h, c, ed.EditValue))
            AddHandler ed.KeyDown, AddressOf OnEditorKeyDown
            AddHandler ed.Leave, Sub() If fEditor Is ed Then fGrid.BeginInvoke(New MethodInvoker(Sub() If fEditor Is ed AndAlso Not ed.ContainsFocus Then CloseEditorCore()))
            fGrid.Controls.Add(ed)
            ed.Focus()
            RaiseEvent ShownEditor(Me, EventArgs.Empty)
        End Sub
        Private Sub OnEditorKeyDown(sender As Object, e As KeyEventArgs)
            Select Case e.KeyCode
                Case Keys.Escape
                    HideEditor() : fGrid.Focus() : e.Handled = True
                Case Keys.Enter, Keys.Tab
                    If CloseEditorCore() Then
                        fGrid.Focus()
                        If e.KeyCode = Keys.Tab Then MoveFocusedColumn(If(e.Shift, -1, 1))
                    End If
                    e.Handled = True
                Case Keys.Up, Keys.Down
                    If TypeOf sender Is TextEdit AndAlso Not TypeOf sender Is MemoEdit AndAlso sender.GetType() Is GetType(TextEdit) Then
                        If CloseEditorCore() Then fGrid.Focus() : MoveBy(If(e.KeyCode = Keys.Up, -1, 1))
                        e.Handled = True
                    End If
            End Select
        End Sub
        Private Sub MoveFocusedColumn(delta As Integer)
            Dim vc = VisibleColumns
            Dim i = vc.IndexOf(FocusedColumn) + delta
            If i >= 0 AndAlso i < vc.Count Then FocusedColumn = vc(i)
        End Sub
        ' Validates the editor's value and writes it to the cell; False while the value is refused.
        Public Function PostEditor() As Boolean
            If fEditor Is Nothing Then Return True
            If Not fEditor.IsModified AndAlso Object.Equals(fEditor.EditValue, GetValueRaw()) Then Return True
            Dim e As New BaseContainerValidateEditorEventArgs(fEditor.EditValue)
            RaiseEvent ValidatingEditor(Me, e)
            If Not e.Valid Then
                Dim ie As New InvalidValueExceptionEventArgs(e.ErrorText, e.Value)
                RaiseEvent InvalidValueException(Me, ie)
                Select Case ie.ExceptionMode
                    Case ExceptionMode.Ignore
                        HideEditor()
                    Case ExceptionMode.ThrowException
                        Throw New Exception(ie.ErrorText)
                    Case ExceptionMode.NoAction
                    Case Else
                        If fEditor IsNot Nothing Then
                            MessageBox.Show(If(String.IsNullOrEmpty(ie.ErrorText), "Invalid value", ie.ErrorText), If(ie.WindowCaption, "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            fEditor.Focus()
                        End If
                End Select
                Return False
            End If
            Dim c = editColumn, h = editHandle
            fEditor.IsModified = False
            Try
                SetRowCellValue(h, c, e.Value)
            Catch ex As Exception
                Dim ie As New InvalidValueExceptionEventArgs(ex.Message, e.Value)
                RaiseEvent InvalidValueException(Me, ie)
                If ie.ExceptionMode = ExceptionMode.DisplayError Then MessageBox.Show(ex.Message, If(ie.WindowCaption, "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return ie.ExceptionMode = ExceptionMode.Ignore
            End Try
            Return True
        End Function
        Private Function GetValueRaw() As Object
            If Not IsDataRow(editHandle) Then Return Nothing
            Return GetValue(fList(dataRows(editHandle)), dataRows(editHandle), editColumn)
        End Function
        Private Function CloseEditorCore() As Boolean
            If fEditor Is Nothing Then Return True
            If Not PostEditor() Then Return fEditor Is Nothing
            HideEditor()
            Return True
        End Function
        Public Sub CloseEditor()
            CloseEditorCore()
        End Sub
        Public Sub HideEditor()
            Dim ed = fEditor
            If ed Is Nothing Then Return
            fEditor = Nothing : editColumn = Nothing
            ed.Parent?.Controls.Remove(ed)
            ed.Dispose()
            RaiseEvent HiddenEditor(Me, EventArgs.Empty)
            fGrid?.Invalidate()
        End Sub

        Public Sub SetColumnError(column As GridColumn, errorText As String)
            If column Is Nothing Then Return
            If String.IsNullOrEmpty(errorText) Then columnErrors.Remove(column) Else columnErrors(column) = errorText
            fGrid?.Invalidate()
        End Sub
        Public Function GetColumnError(column As GridColumn) As String
            Dim s As String = Nothing
            Return If(column IsNot Nothing AndAlso columnErrors.TryGetValue(column, s), s, "")
        End Function
        Public ReadOnly Property HasColumnErrors As Boolean
            Get
                Return columnErrors.Count > 0
            End Get
        End Property
        Public Sub ClearColumnErrors()
            columnErrors.Clear()
        End Sub
#End Region

#Region "User interface"
        ' The panel that shows this view: find panel, rows, footer.
        Friend ReadOnly Property Host As Panel
            Get
                EnsureHost()
                Return fHost
            End Get
        End Property
        Friend ReadOnly Property Grid As DataGridView
            Get
                EnsureHost()
                Return fGrid
            End Get
        End Property
        Private Sub EnsureHost()
            If fHost IsNot Nothing Then Return
            fHost = New Panel With {.Dock = DockStyle.Fill}
            fGrid = New ViewGrid(Me)
            findPanel = New Panel With {.Dock = DockStyle.Top, .Height = 28, .Visible = False}
            findBox = New TextBox With {.Left = 4, .Top = 4, .Width = 240}
            Dim clear As New Button With {.Text = "Clear", .Left = 250, .Top = 3, .Width = 60, .Height = 22}
            Dim close As New Button With {.Text = "X", .Left = 314, .Top = 3, .Width = 24, .Height = 22}
            AddHandler findBox.TextChanged, Sub() If findBox.Text.Trim() <> fFind Then ApplyFindFilter(findBox.Text)
            AddHandler clear.Click, Sub() ApplyFindFilter("")
            AddHandler close.Click, Sub() HideFindPanel()
            findPanel.Controls.AddRange(New Control() {findBox, clear, close})
            footer = New Label With {.Dock = DockStyle.Bottom, .Height = 20, .Visible = False, .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
            fHost.Controls.Add(fGrid)
            fHost.Controls.Add(footer)
            fHost.Controls.Add(findPanel)
            AddHandler fGrid.CellValueNeeded, AddressOf OnCellValueNeeded
            AddHandler fGrid.CellFormatting, AddressOf OnCellFormatting
            AddHandler fGrid.CurrentCellChanged, AddressOf OnGridCurrentCellChanged
            AddHandler fGrid.SelectionChanged, Sub()
                                                   If Not rebuilding AndAlso Not syncingGrid Then RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, InvalidRowHandle))
                                               End Sub
            AddHandler fGrid.HandleCreated, Sub()
                                                ApplyOptions(fGrid)
                                                RefreshData()
                                            End Sub
            AddHandler fGrid.ColumnHeaderMouseClick, AddressOf OnHeaderClick
            AddHandler fGrid.ColumnWidthChanged, Sub(s, e) If Not rebuilding AndAlso TypeOf e.Column.Tag Is GridColumn Then CType(e.Column.Tag, GridColumn).Width = e.Column.Width
            AddHandler fGrid.ColumnDisplayIndexChanged, AddressOf OnColumnMoved
            AddHandler fGrid.CellMouseClick, AddressOf OnCellMouseClick
            AddHandler fGrid.CellMouseDoubleClick, AddressOf OnCellMouseDoubleClick
            AddHandler fGrid.CellContentClick, AddressOf OnCellContentClick
            AddHandler fGrid.KeyUp, Sub(s, e) RaiseKeyUp(e)
            AddHandler fGrid.KeyPress, AddressOf OnGridKeyPress
            AddHandler fGrid.MouseDown, Sub(s, e) RaiseMouse(0, ToControl(e))
            AddHandler fGrid.MouseUp, Sub(s, e) RaiseMouse(1, ToControl(e))
            AddHandler fGrid.MouseMove, Sub(s, e) RaiseMouse(2, ToControl(e))
            AddHandler fGrid.Click, Sub(s, e) RaiseClick(e)
            AddHandler fGrid.GotFocus, Sub() RaiseFocus(True)
            AddHandler fGrid.LostFocus, Sub() RaiseFocus(False)
        End Sub
        ' Mouse positions as the grid control sees them (CalcHitInfo takes those back).
        Private Function ToControl(e As MouseEventArgs) As MouseEventArgs
            Dim gc = GridControl
            If gc Is Nothing OrElse Not fGrid.IsHandleCreated OrElse Not gc.IsHandleCreated Then Return e
            Dim p = gc.PointToClient(fGrid.PointToScreen(e.Location))
            Return New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
        End Function
        Friend Function GridPoint(p As Point) As Point
            Dim gc = GridControl
            If gc Is Nothing OrElse fGrid Is Nothing OrElse Not fGrid.IsHandleCreated OrElse Not gc.IsHandleCreated Then Return p
            Return fGrid.PointToClient(gc.PointToScreen(p))
        End Function
        Friend Function HitTest(p As Point) As DataGridView.HitTestInfo
            EnsureHost()
            Return fGrid.HitTest(GridPoint(p).X, GridPoint(p).Y)
        End Function
        Friend Function RowHandleAt(visibleIndex As Integer) As Integer
            Return If(visibleIndex >= 0 AndAlso visibleIndex < entries.Count, entries(visibleIndex), InvalidRowHandle)
        End Function

        Friend Sub OnColumnsChanged()
            If initCount > 0 OrElse rebuilding OrElse fGrid Is Nothing Then Return
            BuildGridColumns()
            fGrid.RowCount = If(fGrid.ColumnCount = 0, 0, entries.Count)
            SyncGridToFocus()
            UpdateFooter()
        End Sub
        Friend Overridable Function ExtraPreviewField() As String
            Return Nothing
        End Function
        Private Sub BuildGridColumns()
            If fGrid Is Nothing Then Return
            Dim wasRebuilding = rebuilding
            rebuilding = True
            Try
                Dim vc = VisibleColumns
                Dim same = fGrid.ColumnCount = vc.Count AndAlso Enumerable.Range(0, vc.Count).All(Function(i) fGrid.Columns(i).Tag Is vc(i))
                If Not same Then
                    fGrid.RowCount = 0
                    fGrid.Columns.Clear()
                    For Each c In vc
                        Dim check = IsCheckColumn(c)
                        Dim gc As DataGridViewColumn = If(check, CType(New DataGridViewCheckBoxColumn, DataGridViewColumn), New DataGridViewTextBoxColumn)
                        gc.Tag = c
                        gc.SortMode = DataGridViewColumnSortMode.Programmatic
                        fGrid.Columns.Add(gc)
                    Next
                    Dim pf = ExtraPreviewField()
                    If pf IsNot Nothing Then fGrid.Columns.Add(New DataGridViewTextBoxColumn With {.Tag = pf, .HeaderText = "", .SortMode = DataGridViewColumnSortMode.NotSortable, .Width = 200})
                End If
                For Each gc As DataGridViewColumn In fGrid.Columns
                    Dim c = TryCast(gc.Tag, GridColumn)
                    If c Is Nothing Then Continue For
                    gc.Name = c.Name
                    gc.HeaderText = c.CustomizationCaption
                    gc.Width = Math.Max(c.Width, 5)
                    gc.FillWeight = Math.Max(c.Width, 5)
                    gc.ReadOnly = True
                    gc.HeaderCell.SortGlyphDirection = If(c.SortOrder = ColumnSortOrder.Ascending, SortOrder.Ascending, If(c.SortOrder = ColumnSortOrder.Descending, SortOrder.Descending, SortOrder.None))
                    If c.AppearanceCell.Options.UseFont Then gc.DefaultCellStyle.Font = c.AppearanceCell.Font
                    If c.AppearanceCell.Options.UseTextOptions OrElse c.ColumnType IsNot Nothing AndAlso IsNumericType(c.ColumnType) Then
                        gc.DefaultCellStyle.Alignment = If(c.AppearanceCell.Options.UseTextOptions, CType(c.AppearanceCell.TextOptions.ToContentAlignment(), DataGridViewContentAlignment), DataGridViewContentAlignment.MiddleRight)
                    End If
                Next
                ApplyOptions(fGrid)
            Finally
                rebuilding = wasRebuilding
            End Try
        End Sub
        Private Shared Function IsNumericType(t As Type) As Boolean
            t = If(Nullable.GetUnderlyingType(t), t)
            Return t Is GetType(Decimal) OrElse t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Integer) OrElse t Is GetType(Long) OrElse t Is GetType(Short)
        End Function
        Private Function IsCheckColumn(c As GridColumn) As Boolean
            Dim t = c.ColumnType
            Return t IsNot Nothing AndAlso (If(Nullable.GetUnderlyingType(t), t) Is GetType(Boolean)) AndAlso (c.ColumnEdit Is Nothing OrElse c.ColumnEdit.GetType().Name = "RepositoryItemCheckEdit")
        End Function

        Private Sub OnCellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            If rebuilding OrElse e.RowIndex >= entries.Count OrElse e.ColumnIndex >= fGrid.ColumnCount Then Return
            Dim h = entries(e.RowIndex)
            Dim tag = fGrid.Columns(e.ColumnIndex).Tag
            If TypeOf tag Is String Then e.Value = Convert.ToString(ReadField(GetRow(h), CStr(tag))) : Return
            Dim c = CType(tag, GridColumn)
            If h < 0 Then
                Dim g = groups(-h - 1)
                If e.ColumnIndex = 0 Then e.Value = New String(" "c, g.Level * 3) & g.Column.CustomizationCaption & ": " & DisplayText(g.Column, g.Value, -1, h) & " (" & g.Rows.Count & ")"
                Return
            End If
            Try
                Dim v = GetRowCellValue(h, c)
                If TypeOf fGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                    e.Value = v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso CBool(v)
                Else
                    e.Value = DisplayText(c, v, dataRows(h), 0)
                End If
            Catch ex As Exception
                e.Value = Nothing
            End Try
        End Sub
        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If rebuilding OrElse e.RowIndex < 0 OrElse e.RowIndex >= entries.Count Then Return
            Dim h = entries(e.RowIndex)
            If h < 0 Then
                e.CellStyle.Font = New Font(fGrid.Font, FontStyle.Bold)
                e.CellStyle.BackColor = SystemColors.ControlLight
                Return
            End If
            Dim c = TryCast(fGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c IsNot Nothing AndAlso columnErrors.ContainsKey(c) AndAlso h = fFocused Then fGrid(e.ColumnIndex, e.RowIndex).ErrorText = columnErrors(c)
        End Sub
        Friend Overridable ReadOnly Property AllowSortUI As Boolean
            Get
                Return True
            End Get
        End Property
        Private Sub OnHeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim c = TryCast(fGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing OrElse e.Button <> MouseButtons.Left OrElse Not AllowSortUI OrElse c.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            Dim order = If(c.SortOrder = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending)
            If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                SortInfo.Add(New GridColumnSortInfo(c, order))
            Else
                SortInfo.ClearAndAddRange(New GridColumnSortInfo() {New GridColumnSortInfo(c, order)})
            End If
            RaiseEvent EndSorting(Me, EventArgs.Empty)
        End Sub
        Private Sub OnColumnMoved(sender As Object, e As DataGridViewColumnEventArgs)
            If rebuilding Then Return
            rebuilding = True
            For Each gc As DataGridViewColumn In fGrid.Columns
                Dim c = TryCast(gc.Tag, GridColumn)
                If c IsNot Nothing Then c.SetRawVisibleIndex(gc.DisplayIndex)
            Next
            rebuilding = False
        End Sub
        Private Sub OnCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.RowIndex < 0 OrElse e.RowIndex >= entries.Count Then Return
            Dim h = entries(e.RowIndex)
            If e.Button = MouseButtons.Left AndAlso e.ColumnIndex >= 0 AndAlso h = fFocused AndAlso Not TypeOf fGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                Dim c = TryCast(fGrid.Columns(e.ColumnIndex).Tag, GridColumn)
                If c IsNot Nothing AndAlso CanEdit(c, h) AndAlso EditorShowOnClick Then ShowEditor()
            End If
        End Sub
        Friend Overridable ReadOnly Property EditorShowOnClick As Boolean
            Get
                Return True
            End Get
        End Property
        Private Sub OnCellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            RaiseDoubleClick(ToControl(New MouseEventArgs(e.Button, 2, e.X, e.Y, 0)))
        End Sub
        Private Sub OnCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not TypeOf fGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then Return
            Dim c = CType(fGrid.Columns(e.ColumnIndex).Tag, GridColumn), h = entries(e.RowIndex)
            If Not CanEdit(c, h) Then Return
            Dim ce As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, ce)
            If ce.Cancel Then Return
            Dim v = GetRowCellValue(h, c)
            Dim nv = Not (v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso CBool(v))
            RaiseEvent CellValueChanging(Me, New CellValueChangedEventArgs(h, c, nv))
            Dim ve As New BaseContainerValidateEditorEventArgs(nv)
            RaiseEvent ValidatingEditor(Me, ve)
            If ve.Valid Then SetRowCellValue(h, c, ve.Value)
        End Sub
        Friend Sub OnGridKeyDown(e As KeyEventArgs)
            RaiseKeyDown(e)
            If e.Handled Then Return
            If e.KeyCode = Keys.F2 OrElse (e.KeyCode = Keys.Enter AndAlso CanEdit(FocusedColumn, FocusedRowHandle)) Then
                ShowEditor() : e.Handled = fEditor IsNot Nothing
            ElseIf e.Control AndAlso e.KeyCode = Keys.F AndAlso AllowFindPanel Then
                ShowFindPanel() : e.Handled = True
            ElseIf e.KeyCode = Keys.Delete AndAlso e.Control AndAlso AllowDeleteRowsKey Then
                DeleteSelectedRows() : e.Handled = True
            End If
        End Sub
        Friend Overridable ReadOnly Property AllowFindPanel As Boolean
            Get
                Return True
            End Get
        End Property
        Friend Overridable ReadOnly Property AllowDeleteRowsKey As Boolean
            Get
                Return False
            End Get
        End Property
        Private Sub OnGridKeyPress(sender As Object, e As KeyPressEventArgs)
            RaiseKeyPress(e)
            If e.Handled OrElse Char.IsControl(e.KeyChar) OrElse Not CanEdit(FocusedColumn, FocusedRowHandle) Then Return
            ShowEditor()
            If fEditor IsNot Nothing AndAlso TypeOf fEditor Is TextEdit AndAlso fEditor.GetType() Is GetType(TextEdit) Then
                fEditor.EditValue = e.KeyChar.ToString()
                fEditor.IsModified = True
                SendKeys.Send("{END}")
            End If
            e.Handled = True
        End Sub

        ' Footer with the columns' summaries (Sum, Min, Max, Count, Average, Custom).
        Friend Overridable ReadOnly Property ShowFooter As Boolean
            Get
                Return False
            End Get
        End Property
        Friend Sub UpdateFooter()
            If footer Is Nothing Then Return
            Dim parts As New List(Of String)
            If ShowFooter Then
                For Each c In VisibleColumns
                    For Each s In c.Summary
                        Dim v = CalcSummary(s, c)
                        s.SummaryValue = v
                        If s.SummaryType <> SummaryItemType.None Then parts.Add(c.CustomizationCaption & ": " & s.GetDisplayText(v))
                    Next
                Next
            End If
            footer.Text = String.Join("    ", parts)
            footer.Visible = parts.Count > 0
        End Sub
        Private Function CalcSummary(s As GridSummaryItem, c As GridColumn) As Object
            Dim col = If(String.IsNullOrEmpty(s.FieldName), c, If(Columns(s.FieldName), c))
            Dim vals = Enumerable.Range(0, dataRows.Count).Select(Function(h) GetRowCellValue(h, col)).ToList()
            Dim nums = vals.Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso IsNumeric(v)).Select(Function(v) Convert.ToDecimal(v)).ToList()
            Select Case s.SummaryType
                Case SummaryItemType.Count : Return vals.Count
                Case SummaryItemType.Sum : Return nums.Sum()
                Case SummaryItemType.Average : Return If(nums.Count = 0, CType(Nothing, Object), nums.Average())
                Case SummaryItemType.Min : Return vals.Where(Function(v) v IsNot Nothing).OrderBy(Function(v) v, Comparer(Of Object).Create(AddressOf CompareValues)).FirstOrDefault()
                Case SummaryItemType.Max : Return vals.Where(Function(v) v IsNot Nothing).OrderBy(Function(v) v, Comparer(Of Object).Create(AddressOf CompareValues)).LastOrDefault()
                Case SummaryItemType.Custom
                    Dim total As Object = Nothing
                    Dim e As New CustomSummaryEventArgs(InvalidRowHandle, total, Nothing, CustomSummaryProcess.Start, s, Function(f) Nothing)
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    total = e.TotalValue
                    For h = 0 To dataRows.Count - 1
                        Dim hh = h
                        e = New CustomSummaryEventArgs(h, total, GetRowCellValue(h, col), CustomSummaryProcess.Calculate, s, Function(f) GetRowCellValue(hh, f))
                        RaiseEvent CustomSummaryCalculate(Me, e)
                        total = e.TotalValue
                    Next
                    e = New CustomSummaryEventArgs(InvalidRowHandle, total, Nothing, CustomSummaryProcess.Finalize, s, Function(f) Nothing)
                    RaiseEvent CustomSummaryCalculate(Me, e)
                    Return e.TotalValue
            End Select
            Return Nothing
        End Function

        ' Rows as text for print and export: header captions, then each visible row (group rows as one cell).
        Friend Function TextTable() As List(Of String())
            Ready()
            Dim vc = VisibleColumns
            Dim t As New List(Of String()) From {vc.Select(Function(c) c.CustomizationCaption).ToArray()}
            For Each h In entries
                If h < 0 Then
                    Dim g = groups(-h - 1)
                    t.Add({g.Column.CustomizationCaption & ": " & DisplayText(g.Column, g.Value, -1, h)})
                Else
                    t.Add(vc.Select(Function(c) GetRowCellDisplayText(h, c)).ToArray())
                End If
            Next
            Return t
        End Function
        Friend Function ColumnWidths() As Integer()
            Return VisibleColumns.Select(Function(c) c.Width).ToArray()
        End Function

        Friend Sub BestFitColumn(c As GridColumn)
            If fGrid Is Nothing Then Return
            For Each gc As DataGridViewColumn In fGrid.Columns
                If gc.Tag Is c Then
                    Dim w = TextRenderer.MeasureText(gc.HeaderText, fGrid.ColumnHeadersDefaultCellStyle.Font).Width + 20
                    For v = 0 To Math.Min(entries.Count, 200) - 1
                        If entries(v) >= 0 Then w = Math.Max(w, TextRenderer.MeasureText(GetRowCellDisplayText(entries(v), c), fGrid.Font).Width + 8)
                    Next
                    c.Width = w
                End If
            Next
        End Sub
        Public Sub BestFitColumns()
            For Each c In VisibleColumns
                BestFitColumn(c)
            Next
        End Sub
#End Region

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event FocusedColumnChanged As FocusedColumnChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event CellValueChanging As CellValueChangedEventHandler
        Public Event RowUpdated As RowObjectEventHandler
        Public Event ValidateRow As ValidateRowEventHandler
        Public Event InvalidRowException As InvalidRowExceptionEventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ShownEditor As EventHandler
        Public Event HiddenEditor As EventHandler
        Public Event ValidatingEditor As BaseContainerValidateEditorEventHandler
        Public Event InvalidValueException As InvalidValueExceptionEventHandler
        Public Event CustomColumnDisplayText As CustomColumnDisplayTextEventHandler
        Public Event CustomUnboundColumnData As CustomColumnDataEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event EndSorting As EventHandler
        Public Event CustomSummaryCalculate As CustomSummaryEventHandler
    End Class

    Public Class ViewFilter
        Private ReadOnly view As ColumnView
        Friend Sub New(view As ColumnView)
            Me.view = view
        End Sub
        Public Sub Clear()
            view.ActiveFilterCriteria = Nothing
        End Sub
        Public Property NonColumnFilter As String
            Get
                Return view.ActiveFilterString
            End Get
            Set(value As String)
                view.ActiveFilterString = value
            End Set
        End Property
        Public ReadOnly Property Criteria As CriteriaOperator
            Get
                Return view.ActiveFilterCriteria
            End Get
        End Property
    End Class

End Namespace
