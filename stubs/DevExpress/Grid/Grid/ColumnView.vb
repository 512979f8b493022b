' Stand-in for DevExpress.XtraGrid.Views.Base (BaseView, ColumnView): the rows of the bound list, filtered, sorted and
' grouped, shown in a virtual-mode DataGridView; values are read and written through the list's property descriptors,
' cells are edited in the column's repository editor placed over the cell.
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns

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
        Protected initCount As Integer
        Public Property Name As String = ""
        Public Property GridControl As GridControl
        Friend ReadOnly Property IsLoading As Boolean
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
            BeginInit()
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub
        Protected MustOverride Sub OnLoaded()
        Public MustOverride Sub RefreshData()
        Public Event DoubleClick As EventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event MouseDown As MouseEventHandler
        Public Event MouseUp As MouseEventHandler
        Protected Sub RaiseDoubleClick(e As EventArgs)
            RaiseEvent DoubleClick(Me, e)
        End Sub
        Protected Sub RaiseKeyDown(e As KeyEventArgs)
            RaiseEvent KeyDown(Me, e)
        End Sub
        Protected Sub RaiseMouse(down As Boolean, e As MouseEventArgs)
            If down Then RaiseEvent MouseDown(Me, e) Else RaiseEvent MouseUp(Me, e)
        End Sub
    End Class

    ' The DataGridView a view draws into; Enter and Escape go to the view first.
    Friend Class ViewGrid
        Inherits DataGridView
        Private ReadOnly view As ColumnView
        Public Sub New(view As ColumnView)
            Me.view = view
            VirtualMode = True : AutoGenerateColumns = False
            AllowUserToAddRows = False : AllowUserToDeleteRows = False : AllowUserToResizeRows = False
            SelectionMode = DataGridViewSelectionMode.FullRowSelect
            EditMode = DataGridViewEditMode.EditProgrammatically
            MultiSelect = False : StandardTab = True
            RowHeadersWidth = 24 : BackgroundColor = SystemColors.Window : BorderStyle = BorderStyle.None
            Dock = DockStyle.Fill
        End Sub
        Protected Overrides Function ProcessDialogKey(keyData As Keys) As Boolean
            Dim k = keyData And Keys.KeyCode
            If k = Keys.Enter OrElse k = Keys.Escape Then
                Dim e As New KeyEventArgs(keyData)
                view.OnGridKeyDown(e)
                If e.Handled OrElse k = Keys.Enter Then Return True
            End If
            Return MyBase.ProcessDialogKey(keyData)
        End Function
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            view.OnGridKeyDown(e)
            If Not e.Handled Then MyBase.OnKeyDown(e)
        End Sub
        ' A click focuses the grid (as DevExpress does). Check-box selection: a click toggles the row and keeps the other selected rows.
        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            If Not Focused AndAlso CanFocus Then Focus()
            Dim ht = HitTest(e.X, e.Y)
            If Not view.ToggleSelect OrElse e.Button <> MouseButtons.Left OrElse ht.RowIndex < 0 OrElse ht.Type = DataGridViewHitTestType.ColumnHeader Then MyBase.OnMouseDown(e) : Return
            Dim sel = SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).ToList()
            MyBase.OnMouseDown(e)
            For Each i In sel
                Rows(i).Selected = True
            Next
            Rows(ht.RowIndex).Selected = Not sel.Contains(ht.RowIndex)
        End Sub
    End Class

    ' Columns, rows and editing shared by the grid, banded and card views.
    Partial Public MustInherit Class ColumnView
        Inherits BaseView
        Friend Const InvalidRowHandle As Integer = -2147483648
        Private fSource As Object, fMember As String = "", fList As IList, fProps As PropertyDescriptorCollection
        Private dataRows As New List(Of Integer), entries As New List(Of Integer), groups As New List(Of GroupRow)
        Private dirty As Boolean = True, bound As Boolean, rebuilding As Boolean, refreshQueued As Boolean, syncing As Boolean
        Private fFocused As Integer = InvalidRowHandle, fFocusedRow As Object, fFocusedColumn As GridColumn, rowModified As Boolean
        Private fFilter As CriteriaOperator, fFind As String = ""
        Private fGrid As ViewGrid, fHost As Panel, footer As Label, filterText As Label
        Private fEditor As BaseEdit, editColumn As GridColumn, editHandle As Integer

        Private Class GroupRow
            Public Level As Integer, Column As GridColumn, Value As Object, Rows As New List(Of Integer)
        End Class

        Public Sub New()
            Columns = New GridColumnCollection(Me)
            SortInfo = New GridColumnSortInfoCollection(Me)
        End Sub
        Public ReadOnly Property Columns As GridColumnCollection
        Public ReadOnly Property SortInfo As GridColumnSortInfoCollection
        Public Property VertScrollVisibility As ScrollVisibility = ScrollVisibility.Auto
        Friend ReadOnly Property VisibleColumns As List(Of GridColumn)
            Get
                Return Columns.Where(Function(c) c.Visible).OrderBy(Function(c) c.RawIndex).ThenBy(Function(c) Columns.IndexOf(c)).ToList()
            End Get
        End Property

        ' What the concrete views decide.
        Friend MustOverride ReadOnly Property CanEditView As Boolean
        Friend Overridable ReadOnly Property FindColumns As String = "*"
        Friend Overridable ReadOnly Property MultiSelect As Boolean
        Friend Overridable ReadOnly Property ToggleSelect As Boolean
        Friend Overridable ReadOnly Property ShowFooter As Boolean
        Friend Overridable Sub ApplyOptions(g As DataGridView)
        End Sub
        Friend Overridable Sub OnFocusedRowShown()
        End Sub
        Friend Overridable Function PreviewField() As String
            Return Nothing
        End Function

#Region "Data"
        Friend Sub SetDataSource(source As Object, member As String)
            Dim bl = TryCast(fList, IBindingList)
            If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf OnListChanged
            fSource = source : fMember = If(member, "")
            fList = Nothing : fProps = Nothing : bound = False : dirty = True
            If fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated Then EnsureData()
        End Sub
        Private Sub Bind()
            bound = True
            If fSource Is Nothing Then Return
            Dim l = ListBindingHelper.GetList(fSource, fMember)
            fList = TryCast(l, IList)
            If fList Is Nothing AndAlso TypeOf l Is IEnumerable Then fList = CType(l, IEnumerable).Cast(Of Object)().ToList()
            Try
                fProps = If(TypeOf fList Is ITypedList, CType(fList, ITypedList).GetItemProperties(Nothing), ListBindingHelper.GetListItemProperties(fList))
            Catch ex As Exception
                fProps = PropertyDescriptorCollection.Empty
            End Try
            Dim bl = TryCast(fList, IBindingList)
            If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf OnListChanged
            If Columns.Count = 0 Then PopulateColumns()
        End Sub
        ' Item changes repaint; other list changes rebuild the rows (at once for the next reader, soon for the screen).
        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If rebuilding Then Return
            If e.ListChangedType = ListChangedType.ItemChanged AndAlso Not dirty Then
                If fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated Then fGrid.Invalidate()
                UpdateFooter()
                Return
            End If
            If e.ListChangedType >= ListChangedType.PropertyDescriptorAdded Then bound = False
            dirty = True
            QueueRefresh()
        End Sub
        Private Sub QueueRefresh()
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
            If initCount = 0 AndAlso (bound OrElse fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated) Then EnsureData()
        End Sub
        Protected Overrides Sub OnLoaded()
            OnColumnsChanged()
            If bound Then EnsureData()
        End Sub
        Friend Sub ForceInitialize()
            EnsureData()
        End Sub
        Private Sub Ready()
            If dirty AndAlso Not rebuilding Then EnsureData()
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
            Dim li = If(prevRow Is Nothing OrElse fList Is Nothing, -1, fList.IndexOf(prevRow))
            If li >= 0 Then h = dataRows.IndexOf(li)
            If h < 0 AndAlso prevHandle <> InvalidRowHandle AndAlso entries.Count > 0 Then h = entries(Math.Max(0, Math.Min(entries.IndexOf(prevHandle), entries.Count - 1)))
            If h < 0 AndAlso entries.Count > 0 AndAlso Not IsGroupRow(h) Then h = entries(0)
            fFocused = InvalidRowHandle
            SetFocus(h, prevHandle, prevRow)
            UpdateFooter()
        End Sub

        Private Sub Rebuild()
            dataRows.Clear() : entries.Clear() : groups.Clear()
            If fList Is Nothing Then Return
            Dim ev = If(ReferenceEquals(fFilter, Nothing), Nothing, New ExpressionEvaluator(fProps, fFilter))
            Dim words = fFind.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
            Dim findCols = SearchColumns()
            For i = 0 To fList.Count - 1
                Dim row = fList(i), ii = i
                If ev IsNot Nothing Then
                    Dim fits As Boolean
                    Try
                        fits = ev.Fit(row)
                    Catch ex As Exception
                    End Try
                    If Not fits Then Continue For
                End If
                If words.Length > 0 Then
                    Dim texts = findCols.Select(Function(c) DisplayText(c, GetValue(row, c))).ToList()
                    If Not words.All(Function(w) texts.Any(Function(t) t IsNot Nothing AndAlso t.IndexOf(w, StringComparison.CurrentCultureIgnoreCase) >= 0)) Then Continue For
                End If
                dataRows.Add(i)
            Next
            Dim grouped = Columns.Where(Function(c) c.GroupIndex >= 0).OrderBy(Function(c) c.GroupIndex).ToList()
            Dim keys = grouped.Select(Function(c) New KeyValuePair(Of GridColumn, Boolean)(c, SortInfo.OrderOf(c) = ColumnSortOrder.Descending)).ToList()
            keys.AddRange(SortInfo.Where(Function(s) s.Column.GroupIndex < 0 AndAlso s.SortOrder <> ColumnSortOrder.None).Select(Function(s) New KeyValuePair(Of GridColumn, Boolean)(s.Column, s.SortOrder = ColumnSortOrder.Descending)))
            If keys.Count > 0 Then
                Dim vals = dataRows.ToDictionary(Function(i) i, Function(i) keys.Select(Function(k) SortValue(k.Key, fList(i))).ToArray())
                dataRows.Sort(Function(a, b)
                                  For k = 0 To keys.Count - 1
                                      Dim r = CompareValues(vals(a)(k), vals(b)(k))
                                      If r <> 0 Then Return If(keys(k).Value, -r, r)
                                  Next
                                  Return a.CompareTo(b)
                              End Function)
            End If
            Dim prev As Object() = Nothing
            Dim open(grouped.Count - 1) As GroupRow
            For h = 0 To dataRows.Count - 1
                If grouped.Count > 0 Then
                    Dim row = fList(dataRows(h))
                    Dim cur = grouped.Select(Function(c) GetValue(row, c)).ToArray()
                    Dim lvl = If(prev Is Nothing, 0, Enumerable.Range(0, grouped.Count).Where(Function(k) CompareValues(prev(k), cur(k)) <> 0).DefaultIfEmpty(grouped.Count).First())
                    For k = lvl To grouped.Count - 1
                        open(k) = New GroupRow With {.Level = k, .Column = grouped(k), .Value = cur(k)}
                        groups.Add(open(k))
                        entries.Add(-groups.Count)
                    Next
                    For Each g In open
                        g.Rows.Add(h)
                    Next
                    prev = cur
                End If
                entries.Add(h)
            Next
        End Sub
        Private Function SortValue(c As GridColumn, row As Object) As Object
            Dim v = GetValue(row, c)
            If c.SortMode = ColumnSortMode.DisplayText OrElse (v IsNot Nothing AndAlso Not TypeOf v Is IComparable) Then Return DisplayText(c, v)
            Return v
        End Function
        Private Shared Function CompareValues(a As Object, b As Object) As Integer
            Dim an = a Is Nothing OrElse TypeOf a Is DBNull, bn = b Is Nothing OrElse TypeOf b Is DBNull
            If an OrElse bn Then Return If(an AndAlso bn, 0, If(an, -1, 1))
            If TypeOf a Is String AndAlso TypeOf b Is String Then Return String.Compare(CStr(a), CStr(b), StringComparison.CurrentCultureIgnoreCase)
            Try
                If a.GetType() Is b.GetType() AndAlso TypeOf a Is IComparable Then Return CType(a, IComparable).CompareTo(b)
                If TypeOf a IsNot String AndAlso TypeOf b IsNot String AndAlso IsNumeric(a) AndAlso IsNumeric(b) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(b))
            Catch ex As Exception
            End Try
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), StringComparison.CurrentCultureIgnoreCase)
        End Function
        Friend FindColumnFilter As Func(Of GridColumn, Boolean)
        Private Function SearchColumns() As List(Of GridColumn)
            Dim f = If(FindColumns, "*")
            If FindColumnFilter IsNot Nothing Then Return VisibleColumns.Where(FindColumnFilter).ToList()
            If f = "*" OrElse f = "" Then Return VisibleColumns
            Dim names = f.Split(";"c).Select(Function(s) s.Trim()).ToList()
            Return Columns.Where(Function(c) names.Contains(c.FieldName) OrElse names.Contains(c.Name)).ToList()
        End Function

        Friend Function FieldType(fieldName As String) As Type
            If Not bound Then Bind()
            Return FindProp(fieldName)?.PropertyType
        End Function
        Private Function FindProp(path As String) As PropertyDescriptor
            If fProps Is Nothing OrElse String.IsNullOrEmpty(path) Then Return Nothing
            Return If(fProps.Find(path, False), fProps.Find(path, True))
        End Function
        ' A field (or a dotted path) of a row.
        Friend Function ReadField(row As Object, path As String) As Object
            If row Is Nothing OrElse String.IsNullOrEmpty(path) Then Return Nothing
            Dim pd = FindProp(path)
            If pd IsNot Nothing Then Return pd.GetValue(row)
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
            Dim target = row, pd = If(path.Contains("."), Nothing, FindProp(path))
            If pd Is Nothing Then
                Dim i = path.LastIndexOf("."c)
                If i > 0 Then target = ReadField(row, path.Substring(0, i))
                If target Is Nothing Then Return
                pd = TypeDescriptor.GetProperties(target).Find(path.Substring(i + 1), True)
            End If
            If pd Is Nothing OrElse pd.IsReadOnly Then Return
            pd.SetValue(target, ConvertTo(value, pd.PropertyType))
        End Sub
        Private Shared Function ConvertTo(value As Object, t As Type) As Object
            If t Is Nothing OrElse t Is GetType(Object) Then Return value
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            If value Is Nothing OrElse TypeOf value Is DBNull OrElse (TypeOf value Is String AndAlso CStr(value).Trim() = "" AndAlso u IsNot GetType(String)) Then
                Return If(Not t.IsValueType OrElse u IsNot t, Nothing, Activator.CreateInstance(t))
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

        Private Function GetValue(row As Object, c As GridColumn) As Object
            If c Is Nothing OrElse row Is Nothing Then Return Nothing
            If c.UnboundType = UnboundColumnType.Bound Then Return ReadField(row, c.FieldName)
            If String.IsNullOrEmpty(c.UnboundExpression) Then Return Nothing
            Try
                ' Count([list]) over a collection property aggregates that collection's rows, as the real grid does.
                Dim op = CriteriaOperator.Parse(c.UnboundExpression), ag = TryCast(op, AggregateOperand)
                If ag IsNot Nothing AndAlso ag.CollectionProperty Is Nothing AndAlso TypeOf ag.AggregatedExpression Is OperandProperty Then op = New AggregateOperand(CType(ag.AggregatedExpression, OperandProperty), Nothing, ag.AggregateType, Nothing)
                Return ConvertTo(New ExpressionEvaluator(fProps, op).Evaluate(row), c.ColumnType)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ' Text shown for a value: the column's format, else its editor's.
        ' A lookup column (ValueMember set) over a reference property: the editor and the text use the row's key, the row holds the object.
        Private Shared Function ToKey(c As GridColumn, v As Object) As Object
            Dim lk = TryCast(c?.ColumnEdit, RepositoryItemLookUpEditBase)
            If lk Is Nothing OrElse lk.ValueMember = "" OrElse v Is Nothing OrElse TypeOf v Is DBNull OrElse TypeOf v Is String OrElse v.GetType().IsValueType Then Return v
            Return lk.GetRowValue(v)
        End Function
        Friend Function DisplayText(c As GridColumn, value As Object) As String
            value = ToKey(c, value)
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return If(c.ColumnEdit Is Nothing, "", c.ColumnEdit.GetDisplayText(value))
            If c.DisplayFormat.FormatType <> FormatType.None Then Return c.DisplayFormat.GetDisplayText(value)
            If c.ColumnEdit IsNot Nothing Then Return c.ColumnEdit.GetDisplayText(value)
            If TypeOf value Is Byte() OrElse TypeOf value Is Image Then Return ""
            If TypeOf value Is Date Then Return If(CDate(value).TimeOfDay = TimeSpan.Zero, CDate(value).ToShortDateString(), CDate(value).ToString("g"))
            Return Convert.ToString(value)
        End Function

        Private Sub PopulateColumns()
            If fProps Is Nothing Then Return
            For Each pd As PropertyDescriptor In fProps
                If Not pd.IsBrowsable OrElse (GetType(IList).IsAssignableFrom(pd.PropertyType) AndAlso pd.PropertyType IsNot GetType(Byte())) Then Continue For
                Dim c = CreateColumn()
                c.Name = "col" & pd.Name : c.FieldName = pd.Name
                If pd.DisplayName <> pd.Name Then c.Caption = pd.DisplayName
                Columns.Add(c)
                c.Visible = True
            Next
        End Sub
        Friend Overridable Function CreateColumn() As GridColumn
            Return New GridColumn
        End Function
#End Region

#Region "Rows"
        Public ReadOnly Property RowCount As Integer
            Get
                Ready()
                Return entries.Count
            End Get
        End Property
        Private Function IsDataRow(h As Integer) As Boolean
            Ready()
            Return h >= 0 AndAlso h < dataRows.Count
        End Function
        Public Function IsGroupRow(rowHandle As Integer) As Boolean
            Ready()
            Return rowHandle < 0 AndAlso rowHandle > InvalidRowHandle AndAlso -rowHandle <= groups.Count
        End Function
        Friend Function RowHandleAt(visibleIndex As Integer) As Integer
            Ready()
            Return If(visibleIndex >= 0 AndAlso visibleIndex < entries.Count, entries(visibleIndex), InvalidRowHandle)
        End Function
        Public Function GetRow(rowHandle As Integer) As Object
            Return If(IsDataRow(rowHandle), fList(dataRows(rowHandle)), Nothing)
        End Function
        Public Function GetDataRow(rowHandle As Integer) As DataRow
            Return TryCast(GetRow(rowHandle), DataRowView)?.Row
        End Function
        Public Function GetFocusedRow() As Object
            Return GetRow(FocusedRowHandle)
        End Function
        Friend Function GetRowCellValue(rowHandle As Integer, column As GridColumn) As Object
            If column Is Nothing Then Return Nothing
            If fEditor IsNot Nothing AndAlso rowHandle = editHandle AndAlso column Is editColumn Then Return fEditor.EditValue
            If IsGroupRow(rowHandle) Then
                Dim g = groups(-rowHandle - 1)
                Return If(g.Column Is column, g.Value, Nothing)
            End If
            Return GetValue(GetRow(rowHandle), column)
        End Function
        Public Function GetFocusedRowCellValue(column As GridColumn) As Object
            Return GetRowCellValue(FocusedRowHandle, column)
        End Function

        ' Writes a cell through the list and raises CellValueChanged.
        Friend Sub SetRowCellValue(rowHandle As Integer, column As GridColumn, value As Object)
            ' Unbound columns are never written in this stub, because it has no
            ' CustomUnboundColumnData event. DevExpress passes values set on such columns through
            ' that event.
            If column Is Nothing OrElse Not IsDataRow(rowHandle) OrElse column.UnboundType <> UnboundColumnType.Bound Then Return
            Dim row = GetRow(rowHandle)
            If TypeOf row Is DataRowView Then CType(row, IEditableObject).BeginEdit()
            Dim lk = TryCast(column.ColumnEdit, RepositoryItemLookUpEditBase), pd = FindProp(column.FieldName)
            If lk IsNot Nothing AndAlso pd IsNot Nothing AndAlso value IsNot Nothing AndAlso Not TypeOf value Is DBNull AndAlso Not pd.PropertyType.IsValueType AndAlso
               pd.PropertyType IsNot GetType(String) AndAlso pd.PropertyType IsNot GetType(Object) AndAlso Not pd.PropertyType.IsInstanceOfType(value) Then value = lk.GetDataSourceRowByKeyValue(value)
            WriteField(row, column.FieldName, value)
            If rowHandle = fFocused Then rowModified = True
            fGrid?.Invalidate()
            RaiseEvent CellValueChanged(Me, New CellValueChangedEventArgs(rowHandle, column, GetRowCellValue(rowHandle, column)))
            UpdateFooter()
        End Sub

        ' Removes the row (a group row: all its rows) from the list.
        Public Sub DeleteRow(rowHandle As Integer)
            Ready()
            Dim rows = If(IsGroupRow(rowHandle), groups(-rowHandle - 1).Rows.Select(Function(h) GetRow(h)).ToList(), New List(Of Object) From {GetRow(rowHandle)})
            HideEditor()
            rowModified = False
            For Each r In rows.Where(Function(x) x IsNot Nothing)
                If TypeOf r Is DataRowView Then CType(r, DataRowView).Delete() Else fList.Remove(r)
            Next
            dirty = True : EnsureData()
        End Sub
        Public Sub DeleteSelectedRows()
            For Each r In GetSelectedRows().Select(Function(h) GetRow(h)).Where(Function(x) x IsNot Nothing).ToList()
                DeleteRow(dataRows.IndexOf(fList.IndexOf(r)))
            Next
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
                If Not IsDataRow(value) AndAlso Not IsGroupRow(value) Then value = If(entries.Count = 0, InvalidRowHandle, If(value < 0, entries(0), entries(entries.Count - 1)))
                If value <> fFocused Then SetFocus(value, fFocused, fFocusedRow)
            End Set
        End Property
        Private Sub SetFocus(h As Integer, prev As Integer, prevRow As Object)
            Dim row = GetRow(h)
            Dim changed = prev <> h OrElse Not ReferenceEquals(prevRow, row)
            If changed AndAlso Not LeaveRow(prev, prevRow) Then Return
            fFocused = h : fFocusedRow = row
            SyncGridToFocus()
            If changed Then
                RaiseEvent FocusedRowChanged(Me, New FocusedRowChangedEventArgs(prev, h))
                OnFocusedRowShown()
            End If
        End Sub
        ' Commits the row being left (RowUpdated); False while its editor holds a refused value.
        Private Function LeaveRow(h As Integer, row As Object) As Boolean
            If Not CloseEditorCore() Then Return False
            If rowModified AndAlso row IsNot Nothing Then
                rowModified = False
                TryCast(row, IEditableObject)?.EndEdit()
                RaiseEvent RowUpdated(Me, New RowObjectEventArgs(h, row))
            End If
            Return True
        End Function

        Public Property FocusedColumn As GridColumn
            Get
                If fFocusedColumn Is Nothing OrElse Not fFocusedColumn.Visible Then Return VisibleColumns.FirstOrDefault()
                Return fFocusedColumn
            End Get
            Set(value As GridColumn)
                fFocusedColumn = value
                SyncGridToFocus()
            End Set
        End Property

        Private Sub SyncGridToFocus()
            If fGrid Is Nothing OrElse rebuilding OrElse fGrid.ColumnCount = 0 Then Return
            Dim v = entries.IndexOf(fFocused), ci = Math.Max(0, GridColumnIndex(fFocusedColumn))
            syncing = True
            Try
                If v < 0 OrElse v >= fGrid.RowCount Then
                    fGrid.CurrentCell = Nothing
                ElseIf fGrid.CurrentCell Is Nothing OrElse fGrid.CurrentCell.RowIndex <> v OrElse fGrid.CurrentCell.ColumnIndex <> ci Then
                    fGrid.CurrentCell = fGrid(ci, v)
                End If
                If v >= 0 AndAlso v < fGrid.RowCount AndAlso Not MultiSelect Then fGrid.Rows(v).Selected = True
            Catch ex As Exception
            Finally
                syncing = False
            End Try
        End Sub
        Private Function GridColumnIndex(c As GridColumn) As Integer
            For i = 0 To fGrid.ColumnCount - 1
                If fGrid.Columns(i).Tag Is c Then Return i
            Next
            Return -1
        End Function
        Private Sub OnGridCurrentCellChanged(sender As Object, e As EventArgs)
            Dim cc = fGrid.CurrentCell
            If syncing OrElse rebuilding OrElse cc Is Nothing Then Return
            Dim col = TryCast(fGrid.Columns(cc.ColumnIndex).Tag, GridColumn)
            If col IsNot Nothing Then fFocusedColumn = col
            If cc.RowIndex < entries.Count AndAlso entries(cc.RowIndex) <> fFocused Then SetFocus(entries(cc.RowIndex), fFocused, fFocusedRow)
        End Sub

        Public Function GetSelectedRows() As Integer()
            Ready()
            If MultiSelect AndAlso fGrid IsNot Nothing AndAlso fGrid.IsHandleCreated Then
                Return fGrid.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).Where(Function(i) i < entries.Count).OrderBy(Function(i) i).Select(Function(i) entries(i)).ToArray()
            End If
            Return If(IsDataRow(fFocused) OrElse IsGroupRow(fFocused), New Integer() {fFocused}, New Integer() {})
        End Function
        Public ReadOnly Property SelectedRowsCount As Integer
            Get
                Return GetSelectedRows().Length
            End Get
        End Property
        Public Sub SelectAll()
            If fGrid IsNot Nothing AndAlso MultiSelect Then fGrid.SelectAll()
        End Sub

        Public Sub MoveBy(delta As Integer)
            If RowCount = 0 Then Return
            FocusedRowHandle = entries(Math.Max(0, Math.Min(entries.Count - 1, entries.IndexOf(fFocused) + delta)))
        End Sub
        Public Sub MoveNext()
            MoveBy(1)
        End Sub
        Public Sub MovePrev()
            MoveBy(-1)
        End Sub
        Public Sub MoveLast()
            MoveBy(Integer.MaxValue \ 2)
        End Sub
#End Region

#Region "Filter and find"
        Public Property ActiveFilterCriteria As CriteriaOperator
            Get
                Return fFilter
            End Get
            Set(value As CriteriaOperator)
                fFilter = value
                UpdateFilterPanel()
                RefreshData()
                RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
            End Set
        End Property
        ' Keeps the rows whose visible (or FindFilterColumns) texts contain every word of the text.
        Public Sub ApplyFindFilter(text As String)
            fFind = If(text, "").Trim()
            RefreshData()
            RaiseEvent ColumnFilterChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>
        ''' Group rows in this stub are always expanded and have no collapsed state, so this only
        ''' rebuilds the rows. DevExpress expands any collapsed group rows.
        ''' </summary>
        Public Sub ExpandAllGroups()
            RefreshData()
        End Sub
#End Region

#Region "Editing"
        Private Function CanEdit(c As GridColumn, h As Integer) As Boolean
            Return c IsNot Nothing AndAlso IsDataRow(h) AndAlso CanEditView AndAlso c.OptionsColumn.AllowEdit AndAlso Not c.OptionsColumn.ReadOnly AndAlso c.UnboundType = UnboundColumnType.Bound
        End Function
        ' Puts the column's editor over the focused cell.
        Private Sub ShowEditor(Optional typed As String = Nothing)
            Dim c = FocusedColumn, h = FocusedRowHandle
            If fEditor IsNot Nothing OrElse fGrid Is Nothing OrElse Not CanEdit(c, h) Then Return
            Dim ce As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, ce)
            Dim gi = GridColumnIndex(c), v = entries.IndexOf(h)
            If ce.Cancel OrElse gi < 0 OrElse v < 0 Then Return
            Dim ed = If(c.ColumnEdit, New RepositoryItemTextEdit).CreateEditor()
            ed.EditValue = If(typed, ToKey(c, GetRowCellValue(h, c)))
            ed.IsModified = typed IsNot Nothing
            fEditor = ed : editColumn = c : editHandle = h
            Dim r = fGrid.GetCellDisplayRectangle(gi, v, False)
            ed.Bounds = New Rectangle(r.X, r.Y, Math.Max(r.Width, 60), Math.Max(r.Height, ed.Height))
            AddHandler ed.EditValueChanged, Sub() If fEditor Is ed Then ed.IsModified = True
            AddHandler ed.KeyDown, AddressOf OnEditorKeyDown
            AddHandler ed.Leave, Sub() fGrid.BeginInvoke(New MethodInvoker(Sub() If fEditor Is ed AndAlso Not ed.ContainsFocus Then CloseEditorCore()))
            fGrid.Controls.Add(ed)
            ed.Focus()
            If typed IsNot Nothing Then SendKeys.Send("{END}")
        End Sub
        Private Sub OnEditorKeyDown(sender As Object, e As KeyEventArgs)
            If e.KeyCode = Keys.Escape Then
                HideEditor() : fGrid.Focus() : e.Handled = True
            ElseIf e.KeyCode = Keys.Enter OrElse e.KeyCode = Keys.Tab Then
                If CloseEditorCore() Then
                    fGrid.Focus()
                    Dim vc = VisibleColumns, i = vc.IndexOf(FocusedColumn) + If(e.Shift, -1, 1)
                    If e.KeyCode = Keys.Tab AndAlso i >= 0 AndAlso i < vc.Count Then FocusedColumn = vc(i)
                End If
                e.Handled = True
            End If
        End Sub
        ' Writes the open editor's value to its cell and leaves the editor open; False when the cell refuses it.
        Public Function PostEditor() As Boolean
            Dim ed = fEditor
            If ed Is Nothing OrElse Not ed.IsModified Then Return True
            Try
                SetRowCellValue(editHandle, editColumn, ed.EditValue)
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function
        ' Validates the editor's value (ValidatingEditor, InvalidValueException) and writes it to the cell unless it holds it already.
        Private Function CloseEditorCore() As Boolean
            Dim ed = fEditor
            If ed Is Nothing Then Return True
            If ed.IsModified AndAlso Not Object.Equals(ed.EditValue, ToKey(editColumn, GetValue(GetRow(editHandle), editColumn))) Then
                Dim e As New BaseContainerValidateEditorEventArgs(ed.EditValue)
                RaiseEvent ValidatingEditor(Me, e)
                Dim err = If(e.Valid, Nothing, e.ErrorText)
                If e.Valid Then
                    Try
                        ed.IsModified = False
                        SetRowCellValue(editHandle, editColumn, e.Value)
                    Catch ex As Exception
                        err = ex.Message
                    End Try
                End If
                If err IsNot Nothing Then
                    Dim ie As New InvalidValueExceptionEventArgs(err, e.Value)
                    RaiseEvent InvalidValueException(Me, ie)
                    Select Case ie.ExceptionMode
                        Case ExceptionMode.Ignore
                        Case ExceptionMode.ThrowException
                            Throw New InvalidOperationException(ie.ErrorText)
                        Case ExceptionMode.NoAction
                            Return fEditor Is Nothing
                        ' This stub shows an OK-only message box and keeps the editor open with
                        ' the refused value. DevExpress's default DisplayError asks whether to
                        ' correct the value and restores the old value when the user declines.
                        Case Else
                            If fEditor Is Nothing Then Return True
                            MessageBox.Show(If(String.IsNullOrEmpty(ie.ErrorText), "Invalid value", ie.ErrorText), If(ie.WindowCaption, "Error"), MessageBoxButtons.OK, MessageBoxIcon.Error)
                            fEditor.Focus()
                            Return False
                    End Select
                End If
            End If
            HideEditor()
            Return True
        End Function
        Public Sub HideEditor()
            Dim ed = fEditor
            If ed Is Nothing Then Return
            fEditor = Nothing : editColumn = Nothing
            ed.Parent?.Controls.Remove(ed)
            ed.Dispose()
            fGrid?.Invalidate()
        End Sub
#End Region

#Region "User interface"
        ' The panel that shows this view: rows, footer and, while a filter is active, the filter panel (its text and an x that clears it).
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
            footer = New Label With {.Dock = DockStyle.Bottom, .Height = 20, .Visible = False, .TextAlign = ContentAlignment.MiddleRight, .BorderStyle = BorderStyle.FixedSingle}
            fHost.Controls.Add(fGrid)
            fHost.Controls.Add(footer)
            Dim filterPanel As New Panel With {.Dock = DockStyle.Bottom, .Height = 24, .BorderStyle = BorderStyle.FixedSingle}
            Dim clear As New Button With {.Text = "x", .Dock = DockStyle.Left, .Width = 24, .TabStop = False, .Font = Control.DefaultFont}
            AddHandler clear.Click, Sub() ActiveFilterCriteria = Nothing
            filterText = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleLeft}
            filterPanel.Controls.AddRange(New Control() {filterText, clear})
            fHost.Controls.Add(filterPanel)
            UpdateFilterPanel()
            AddHandler fGrid.CellValueNeeded, AddressOf OnCellValueNeeded
            AddHandler fGrid.CellFormatting, AddressOf OnCellFormatting
            AddHandler fGrid.CurrentCellChanged, AddressOf OnGridCurrentCellChanged
            AddHandler fGrid.SelectionChanged, Sub() If Not rebuilding AndAlso Not syncing Then RaiseEvent SelectionChanged(Me, New SelectionChangedEventArgs(CollectionChangeAction.Refresh, InvalidRowHandle))
            AddHandler fGrid.HandleCreated, Sub() RefreshData()
            AddHandler fGrid.ColumnHeaderMouseClick, AddressOf OnHeaderClick
            AddHandler fGrid.ColumnWidthChanged, Sub(s, e) If Not rebuilding AndAlso TypeOf e.Column.Tag Is GridColumn Then CType(e.Column.Tag, GridColumn).Width = e.Column.Width
            AddHandler fGrid.CellMouseClick, AddressOf OnCellMouseClick
            AddHandler fGrid.CellMouseDoubleClick, Sub(s, e) RaiseDoubleClick(ToControl(New MouseEventArgs(e.Button, 2, e.X, e.Y, 0)))
            AddHandler fGrid.CellContentClick, AddressOf OnCellContentClick
            AddHandler fGrid.KeyPress, AddressOf OnGridKeyPress
            AddHandler fGrid.MouseDown, Sub(s, e) RaiseMouse(True, ToControl(e))
            AddHandler fGrid.MouseUp, Sub(s, e) RaiseMouse(False, ToControl(e))
            AddHandler fHost.Leave, Sub() LeaveRow(fFocused, fFocusedRow)
        End Sub
        ' Mouse positions as the grid control sees them (CalcHitInfo takes those back).
        Private Function ToControl(e As MouseEventArgs) As MouseEventArgs
            Dim gc = GridControl
            If gc Is Nothing OrElse Not fGrid.IsHandleCreated OrElse Not gc.IsHandleCreated Then Return e
            Dim p = gc.PointToClient(fGrid.PointToScreen(e.Location))
            Return New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
        End Function
        Friend Function HitTest(p As Point) As DataGridView.HitTestInfo
            EnsureHost()
            Dim gc = GridControl
            If gc IsNot Nothing AndAlso fGrid.IsHandleCreated AndAlso gc.IsHandleCreated Then p = fGrid.PointToClient(gc.PointToScreen(p))
            Return fGrid.HitTest(p.X, p.Y)
        End Function

        Friend Sub OnColumnsChanged()
            If initCount > 0 OrElse rebuilding OrElse fGrid Is Nothing Then Return
            BuildGridColumns()
            fGrid.RowCount = If(fGrid.ColumnCount = 0, 0, entries.Count)
            SyncGridToFocus()
            UpdateFooter()
            RaiseEvent ColumnChanged(Me, EventArgs.Empty)
        End Sub
        Private Sub BuildGridColumns()
            Dim was = rebuilding
            rebuilding = True
            Try
                Dim vc = VisibleColumns
                If fGrid.ColumnCount <> vc.Count + If(PreviewField() Is Nothing, 0, 1) OrElse Enumerable.Range(0, vc.Count).Any(Function(i) fGrid.Columns(i).Tag IsNot vc(i)) Then
                    fGrid.RowCount = 0
                    fGrid.Columns.Clear()
                    For Each c In vc
                        Dim t = c.ColumnType
                        Dim check = If(Nullable.GetUnderlyingType(t), t) Is GetType(Boolean) AndAlso (c.ColumnEdit Is Nothing OrElse c.ColumnEdit.GetType().Name = "RepositoryItemCheckEdit")
                        Dim gc As DataGridViewColumn = If(check, CType(New DataGridViewCheckBoxColumn, DataGridViewColumn), New DataGridViewTextBoxColumn)
                        gc.Tag = c : gc.SortMode = DataGridViewColumnSortMode.Programmatic : gc.ReadOnly = True
                        If {GetType(Decimal), GetType(Double), GetType(Single), GetType(Integer), GetType(Long), GetType(Short)}.Contains(If(Nullable.GetUnderlyingType(t), t)) Then gc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        fGrid.Columns.Add(gc)
                    Next
                    If PreviewField() IsNot Nothing Then fGrid.Columns.Add(New DataGridViewTextBoxColumn With {.Tag = PreviewField(), .SortMode = DataGridViewColumnSortMode.NotSortable, .Width = 200})
                End If
                For Each gc As DataGridViewColumn In fGrid.Columns
                    Dim c = TryCast(gc.Tag, GridColumn)
                    If c Is Nothing Then Continue For
                    gc.Name = c.Name : gc.HeaderText = c.HeaderText
                    gc.Width = Math.Max(c.Width, 5) : gc.FillWeight = Math.Max(c.Width, 5)
                    Dim so = SortInfo.OrderOf(c)
                    gc.HeaderCell.SortGlyphDirection = If(so = ColumnSortOrder.Ascending, SortOrder.Ascending, If(so = ColumnSortOrder.Descending, SortOrder.Descending, SortOrder.None))
                Next
                ApplyOptions(fGrid)
            Finally
                rebuilding = was
            End Try
        End Sub

        ' While painting the rows are never rebuilt (Mono's grid fails when a row it paints goes away): stale rows wait for the queued refresh.
        Private Sub OnCellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs)
            If dirty Then QueueRefresh() : Return
            If rebuilding OrElse e.RowIndex >= entries.Count OrElse e.ColumnIndex >= fGrid.ColumnCount Then Return
            Dim h = entries(e.RowIndex), tag = fGrid.Columns(e.ColumnIndex).Tag
            Try
                If TypeOf tag Is String Then
                    e.Value = Convert.ToString(ReadField(GetRow(h), CStr(tag)))
                ElseIf h < 0 Then
                    Dim g = groups(-h - 1)
                    If e.ColumnIndex = 0 Then e.Value = New String(" "c, g.Level * 3) & g.Column.HeaderText & ": " & DisplayText(g.Column, g.Value) & " (" & g.Rows.Count & ")"
                ElseIf TypeOf fGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then
                    Dim v = GetRowCellValue(h, CType(tag, GridColumn))
                    e.Value = v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso CBool(v)
                Else
                    e.Value = DisplayText(CType(tag, GridColumn), GetRowCellValue(h, CType(tag, GridColumn)))
                End If
            Catch ex As Exception
                e.Value = Nothing
            End Try
        End Sub
        Private Sub OnCellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If dirty OrElse rebuilding OrElse e.RowIndex < 0 OrElse e.RowIndex >= entries.Count OrElse entries(e.RowIndex) >= 0 Then Return
            e.CellStyle.Font = New Font(fGrid.Font, FontStyle.Bold)
            e.CellStyle.BackColor = SystemColors.ControlLight
        End Sub
        ' A header click sorts by that column (Shift adds it to the sort), toggling the direction.
        Private Sub OnHeaderClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            Dim c = TryCast(fGrid.Columns(e.ColumnIndex).Tag, GridColumn)
            If c Is Nothing OrElse e.Button <> MouseButtons.Left OrElse c.OptionsColumn.AllowSort = DefaultBoolean.False Then Return
            Dim info As New GridColumnSortInfo(c, If(SortInfo.OrderOf(c) = ColumnSortOrder.Ascending, ColumnSortOrder.Descending, ColumnSortOrder.Ascending))
            ' Only Shift is checked, so Ctrl+click acts like a plain click and replaces the sort.
            ' In DevExpress, Ctrl+click removes that column's sorting.
            If (Control.ModifierKeys And Keys.Shift) <> Keys.Shift Then SortInfo.Clear()
            SortInfo.Add(info)
        End Sub
        Private Sub OnCellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs)
            If e.Button = MouseButtons.Left AndAlso e.RowIndex >= 0 AndAlso e.RowIndex < entries.Count AndAlso e.ColumnIndex >= 0 AndAlso entries(e.RowIndex) = fFocused AndAlso Not TypeOf fGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then ShowEditor()
        End Sub
        ' A click on a check box cell toggles the value (through ShowingEditor and ValidatingEditor).
        Private Sub OnCellContentClick(sender As Object, e As DataGridViewCellEventArgs)
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 OrElse Not TypeOf fGrid.Columns(e.ColumnIndex) Is DataGridViewCheckBoxColumn Then Return
            Dim c = CType(fGrid.Columns(e.ColumnIndex).Tag, GridColumn), h = entries(e.RowIndex)
            If Not CanEdit(c, h) Then Return
            Dim ce As New CancelEventArgs
            RaiseEvent ShowingEditor(Me, ce)
            If ce.Cancel Then Return
            Dim v = GetRowCellValue(h, c)
            Dim ve As New BaseContainerValidateEditorEventArgs(Not (v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso CBool(v)))
            RaiseEvent ValidatingEditor(Me, ve)
            If ve.Valid Then SetRowCellValue(h, c, ve.Value)
        End Sub
        Friend Sub OnGridKeyDown(e As KeyEventArgs)
            RaiseKeyDown(e)
            If Not e.Handled AndAlso (e.KeyCode = Keys.F2 OrElse e.KeyCode = Keys.Enter) AndAlso CanEdit(FocusedColumn, FocusedRowHandle) Then
                ShowEditor() : e.Handled = fEditor IsNot Nothing
            End If
        End Sub
        Private Sub OnGridKeyPress(sender As Object, e As KeyPressEventArgs)
            If Char.IsControl(e.KeyChar) OrElse Not CanEdit(FocusedColumn, FocusedRowHandle) Then Return
            ShowEditor(If(FocusedColumn.ColumnEdit Is Nothing, e.KeyChar.ToString(), Nothing))
            e.Handled = True
        End Sub

        Private Sub UpdateFilterPanel()
            If filterText Is Nothing Then Return
            filterText.Text = If(ReferenceEquals(fFilter, Nothing), "", fFilter.ToString())
            filterText.Parent.Visible = Not ReferenceEquals(fFilter, Nothing)
        End Sub
        ' Footer with the columns' summaries (Sum, Min, Max, Count, Average, Custom through CustomSummaryCalculate).
        Private Sub UpdateFooter()
            If footer Is Nothing Then Return
            Dim parts As New List(Of String)
            If ShowFooter Then
                For Each c In VisibleColumns
                    For Each s In c.Summary.Where(Function(x) x.SummaryType <> SummaryItemType.None)
                        parts.Add(c.HeaderText & ": " & s.GetDisplayText(CalcSummary(s, If(Columns(s.FieldName), c))))
                    Next
                Next
            End If
            footer.Text = String.Join("    ", parts)
            footer.Visible = parts.Count > 0
        End Sub
        Private Function CalcSummary(s As GridSummaryItem, col As GridColumn) As Object
            Dim vals = Enumerable.Range(0, dataRows.Count).Select(Function(h) GetRowCellValue(h, col)).ToList()
            Dim nums = vals.Where(Function(v) v IsNot Nothing AndAlso Not TypeOf v Is DBNull AndAlso IsNumeric(v)).Select(Function(v) Convert.ToDecimal(v)).ToList()
            Dim sorted = vals.Where(Function(v) v IsNot Nothing).OrderBy(Function(v) v, Comparer(Of Object).Create(AddressOf CompareValues)).ToList()
            Select Case s.SummaryType
                Case SummaryItemType.Count : Return vals.Count
                Case SummaryItemType.Sum : Return nums.Sum()
                Case SummaryItemType.Average : Return If(nums.Count = 0, Nothing, CType(nums.Average(), Object))
                Case SummaryItemType.Min : Return sorted.FirstOrDefault()
                Case SummaryItemType.Max : Return sorted.LastOrDefault()
            End Select
            Dim total As Object = Nothing
            For h = -1 To dataRows.Count
                Dim hh = h
                Dim p = If(h < 0, CustomSummaryProcess.Start, If(h = dataRows.Count, CustomSummaryProcess.Finalize, CustomSummaryProcess.Calculate))
                Dim e As New CustomSummaryEventArgs(If(p = CustomSummaryProcess.Calculate, h, InvalidRowHandle), total, If(p = CustomSummaryProcess.Calculate, vals(h), Nothing), p, s,
                                                   Function(f) If(p = CustomSummaryProcess.Calculate, GetValue(GetRow(hh), If(Columns(f), New GridColumn With {.FieldName = f})), Nothing))
                RaiseEvent CustomSummaryCalculate(Me, e)
                total = e.TotalValue
            Next
            Return total
        End Function

        ' Rows as text for printing: header captions, then each visible row (group rows as one cell).
        Friend Function TextTable() As List(Of String())
            Ready()
            Dim vc = VisibleColumns
            Dim t As New List(Of String()) From {vc.Select(Function(c) c.HeaderText).ToArray()}
            For Each h In entries
                If h < 0 Then
                    t.Add({groups(-h - 1).Column.HeaderText & ": " & DisplayText(groups(-h - 1).Column, groups(-h - 1).Value)})
                Else
                    t.Add(vc.Select(Function(c) DisplayText(c, GetRowCellValue(h, c))).ToArray())
                End If
            Next
            Return t
        End Function

        ''' <summary>
        ''' This stub ignores applyAutoWidth. It measures only the first 200 visible rows, skipping
        ''' group rows, and never shrinks a column below its header text. DevExpress by default
        ''' measures all rows and, with applyAutoWidth, fits the columns to the view's width.
        ''' </summary>
        Public Sub BestFitColumns(Optional applyAutoWidth As Boolean = False)
            Ready()
            If fGrid Is Nothing Then Return
            For Each c In VisibleColumns
                Dim w = TextRenderer.MeasureText(c.HeaderText, fGrid.ColumnHeadersDefaultCellStyle.Font).Width + 20
                For v = 0 To Math.Min(entries.Count, 200) - 1
                    If entries(v) >= 0 Then w = Math.Max(w, TextRenderer.MeasureText(DisplayText(c, GetRowCellValue(entries(v), c)), fGrid.Font).Width + 8)
                Next
                c.Width = w
            Next
        End Sub
#End Region

        Public Event FocusedRowChanged As FocusedRowChangedEventHandler
        Public Event CellValueChanged As CellValueChangedEventHandler
        Public Event RowUpdated As RowObjectEventHandler
        Public Event ShowingEditor As CancelEventHandler
        Public Event ValidatingEditor As BaseContainerValidateEditorEventHandler
        Public Event InvalidValueException As InvalidValueExceptionEventHandler
        Public Event SelectionChanged As SelectionChangedEventHandler
        Public Event ColumnFilterChanged As EventHandler
        Public Event ColumnChanged As EventHandler
        Public Event CustomSummaryCalculate As CustomSummaryEventHandler
    End Class
End Namespace
