' Stand-in for DevExpress.XtraPivotGrid: a plain read-only grid of the data source grouped by its row and column fields, data fields summed.
Imports DevExpress.Utils

Namespace DevExpress.XtraPivotGrid

    Public Enum PivotArea
        RowArea
        ColumnArea
        FilterArea
        DataArea
    End Enum

    ''' <summary>
    ''' Only Count and Sum exist here, while the real enum also offers Average, Min, Max and other
    ''' summaries.
    ''' </summary>
    Public Enum PivotSummaryType
        Count
        Sum
    End Enum

    Public Class PivotGridField
        Inherits Component
        Friend Owner As PivotGridControl
        Private fArea As PivotArea = PivotArea.FilterArea, fName As String = "", fCaption As String = ""
        Public Property Name As String
        Public Property AreaIndex As Integer
        ''' <summary>
        ''' Stored but never applied to any grid column in this stub, whereas the real field sets
        ''' the width of its column.
        ''' </summary>
        Public Property Width As Integer = 100
        Public Property Visible As Boolean = True
        Public Property GrandTotalText As String = ""
        Public Property EmptyCellText As String = ""
        Public Property SummaryType As PivotSummaryType = PivotSummaryType.Sum
        Public ReadOnly Property CellFormat As New FormatInfo
        Public ReadOnly Property ValueFormat As New FormatInfo
        Public Property Area As PivotArea
            Get
                Return fArea
            End Get
            Set(value As PivotArea)
                fArea = value : Owner?.RefreshData()
            End Set
        End Property
        Public Property FieldName As String
            Get
                Return fName
            End Get
            Set(value As String)
                fName = If(value, "") : Owner?.RefreshData()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return If(fCaption = "", fName, fCaption)
            End Get
            Set(value As String)
                fCaption = If(value, "")
            End Set
        End Property
    End Class

    Public Class PivotGridFieldCollection
        Inherits ObjectModel.Collection(Of PivotGridField)
        Private ReadOnly owner As PivotGridControl
        Friend Sub New(o As PivotGridControl)
            owner = o
        End Sub
        Public Sub AddRange(fields As PivotGridField())
            For Each f In fields
                Add(f)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As PivotGridField)
            item.Owner = owner
            MyBase.InsertItem(index, item)
            owner.RefreshData()
        End Sub
    End Class

    ''' <summary>
    ''' ShowDataHeaders, ShowFilterHeaders and ShowRowHeaders are never read here, whereas the real
    ''' control uses them to show or hide the field header areas.
    ''' </summary>
    Public Class PivotGridOptionsView
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowDataHeaders As Boolean = True
        Public Property ShowFilterHeaders As Boolean = True
        Public Property ShowRowHeaders As Boolean = True
        Public Property ShowColumnGrandTotals As Boolean = True
        Public Property ShowRowGrandTotals As Boolean = True
    End Class

    Public Class PivotGridControl
        Inherits UserControl
        Implements ISupportInitialize
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .RowHeadersVisible = False}
        Private source As Object, bound As IBindingList, initializing As Boolean

        Public Sub New()
            Fields = New PivotGridFieldCollection(Me)
            Controls.Add(grid)
            AddHandler grid.DataBindingComplete, Sub()
                                                    For Each c As DataGridViewColumn In grid.Columns
                                                        ' Sorting is switched off on every column, while the
                                                        ' real control lets the user change a field's sort
                                                        ' order from its header.
                                                        c.SortMode = DataGridViewColumnSortMode.NotSortable
                                                        If c.Index > 0 Then c.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                                    Next
                                                    grid.AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
                                                End Sub
        End Sub
        Public ReadOnly Property Fields As PivotGridFieldCollection
        Public ReadOnly Property OptionsView As New PivotGridOptionsView
        ''' <summary>
        ''' Setting this does not rebind or refresh in this stub, so it takes effect only at the
        ''' next DataSource set or refresh, unlike the real control, which reloads its data when
        ''' DataMember changes.
        ''' </summary>
        Public Property DataMember As String = ""

        Public Property DataSource As Object
            Get
                Return source
            End Get
            Set(value As Object)
                If bound IsNot Nothing Then RemoveHandler bound.ListChanged, AddressOf OnListChanged
                source = value
                bound = TryCast(ListBindingHelper.GetList(value, DataMember), IBindingList)
                If bound IsNot Nothing Then AddHandler bound.ListChanged, AddressOf OnListChanged
                RefreshData()
            End Set
        End Property

        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            RefreshData()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initializing = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initializing = False : RefreshData()
        End Sub

        Private Function InArea(a As PivotArea) As List(Of PivotGridField)
            Return Fields.Where(Function(f) f.Visible AndAlso f.Area = a).OrderBy(Function(f) f.AreaIndex).ToList()
        End Function

        Private Shared Function ValueOf(item As Object, path As String) As Object
            For Each part In path.Split("."c)
                If item Is Nothing OrElse TypeOf item Is DBNull Then Return Nothing
                Dim p = TypeDescriptor.GetProperties(item).Find(part, True)
                If p Is Nothing Then Return Nothing
                item = p.GetValue(item)
            Next
            Return item
        End Function

        Private Class KeyComparer
            Implements IComparer(Of Object())
            Public Function Compare(x As Object(), y As Object()) As Integer Implements IComparer(Of Object()).Compare
                For i = 0 To x.Length - 1
                    Dim a = x(i), b = y(i)
                    If a Is Nothing OrElse b Is Nothing Then
                        If a IsNot b Then Return If(a Is Nothing, -1, 1)
                        Continue For
                    End If
                    Dim r As Integer
                    Try
                        r = Comparer.Default.Compare(a, b)
                    Catch
                        r = String.CompareOrdinal(a.ToString(), b.ToString())
                    End Try
                    If r <> 0 Then Return r
                Next
                Return 0
            End Function
        End Class

        ''' <summary>
        ''' A key of several fields becomes one cell text joined with " | ", unlike the real
        ''' control, which shows nested, expandable field values.
        ''' </summary>
        Private Shared Function KeyText(key As Object(), fields As List(Of PivotGridField)) As String
            Return String.Join(" | ", key.Select(Function(v, i) fields(i).ValueFormat.GetDisplayText(v)))
        End Function

        ' Rebuilds the table: one line per distinct row-field key, one column per column-field key and data field, totals last.
        Public Sub RefreshData()
            If initializing Then Return
            ' No list is built for FilterArea, so filter-area fields are neither shown nor applied
            ' as filters, unlike the real control, which lets the user filter by them.
            Dim rowsF = InArea(PivotArea.RowArea), colsF = InArea(PivotArea.ColumnArea), dataF = InArea(PivotArea.DataArea)
            Dim cmp As New KeyComparer()
            Dim rowKeys As New SortedDictionary(Of Object(), Object())(cmp), colKeys As New SortedSet(Of Object())(cmp)
            Dim sums As New Dictionary(Of String, Decimal)
            Dim list = TryCast(ListBindingHelper.GetList(source, DataMember), IList)
            If list IsNot Nothing Then
                For Each item In list
                    Dim rk = rowsF.Select(Function(f) ValueOf(item, f.FieldName)).ToArray()
                    Dim ck = colsF.Select(Function(f) ValueOf(item, f.FieldName)).ToArray()
                    If Not rowKeys.ContainsKey(rk) Then rowKeys(rk) = rk Else rk = rowKeys(rk)
                    If Not colKeys.Contains(ck) Then colKeys.Add(ck)
                    For Each d In dataF
                        Dim v = ValueOf(item, d.FieldName), n As Decimal = 0
                        If d.SummaryType = PivotSummaryType.Count Then
                            n = If(v Is Nothing, 0, 1)
                        ElseIf v IsNot Nothing AndAlso Information.IsNumeric(v) Then
                            n = Convert.ToDecimal(v)
                        End If
                        For Each k In {KeyText(rk, rowsF) & ChrW(1) & KeyText(ck, colsF), KeyText(rk, rowsF) & ChrW(2), ChrW(3) & KeyText(ck, colsF), ChrW(4)}
                            Dim kk = k & ChrW(0) & d.FieldName
                            sums(kk) = If(sums.ContainsKey(kk), sums(kk), 0D) + n
                        Next
                    Next
                Next
            End If
            Dim t As New DataTable()
            t.Columns.Add(String.Join(" | ", rowsF.Select(Function(f) f.Caption)))
            Dim cols As New List(Of Tuple(Of String, PivotGridField))
            Dim addCol = Sub(key As String, caption As String, d As PivotGridField)
                             cols.Add(Tuple.Create(key, d))
                             Dim name = If(colsF.Count = 0, d.Caption, If(dataF.Count > 1, caption & " - " & d.Caption, caption))
                             While t.Columns.Contains(name)
                                 name &= " "
                             End While
                             t.Columns.Add(name)
                         End Sub
            For Each ck In colKeys
                Dim txt = KeyText(ck, colsF)
                For Each d In dataF
                    addCol(ChrW(1) & txt, txt, d)
                Next
            Next
            If OptionsView.ShowRowGrandTotals AndAlso colsF.Count > 0 Then
                For Each d In dataF
                    addCol(ChrW(2).ToString(), If(d.GrandTotalText = "", "Grand Total", d.GrandTotalText), d)
                Next
            End If
            Dim cell = Function(key As String, d As PivotGridField)
                           Dim s As Decimal
                           Return If(sums.TryGetValue(key & ChrW(0) & d.FieldName, s), d.CellFormat.GetDisplayText(s), d.EmptyCellText)
                       End Function
            For Each rk In rowKeys.Keys
                Dim rt = KeyText(rk, rowsF)
                t.Rows.Add({rt}.Concat(cols.Select(Function(c) cell(rt & c.Item1, c.Item2))).ToArray())
            Next
            If OptionsView.ShowColumnGrandTotals AndAlso rowsF.Count > 0 Then
                Dim gt = rowsF.Select(Function(f) f.GrandTotalText).FirstOrDefault(Function(s) s <> "")
                t.Rows.Add({If(gt, "Grand Total")}.Concat(cols.Select(Function(c) cell(If(c.Item1.StartsWith(ChrW(1)), ChrW(3) & c.Item1.Substring(1), ChrW(4).ToString()), c.Item2))).ToArray())
            End If
            grid.DataSource = t
            ' The grid's header row carries the column-field values, so it stays visible whenever
            ' column fields exist, even if ShowColumnHeaders is False. The real option only hides
            ' the column-area field headers.
            grid.ColumnHeadersVisible = OptionsView.ShowColumnHeaders OrElse colsF.Count > 0
        End Sub
    End Class

End Namespace
