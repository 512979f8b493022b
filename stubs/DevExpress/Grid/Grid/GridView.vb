' Stand-in for DevExpress.XtraGrid.Views.Grid (GridView, its options, hit info), Views.BandedGrid and Views.Card.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Namespace Global.DevExpress.XtraGrid.Views.Grid
    Public Enum DrawFocusRectStyle
        None
        CellFocus
        RowFocus
        RowFullFocus
    End Enum
    Public Enum GridMultiSelectMode
        RowSelect
        CellSelect
        CheckBoxRowSelect
    End Enum
    Public Enum GridEditingMode
        [Default]
        Inplace
        EditForm
        EditFormInplace
        EditFormInplaceHideCurrentRow
    End Enum
    Public Enum DetailExpandButtonMode
        [Default]
        AlwaysEnabled
        CheckAllDetails
        CheckDefaultDetail
    End Enum

    Public Class GridOptionsView
        Public Property ShowGroupPanel As Boolean = True
        Public Property ShowColumnHeaders As Boolean = True
        Public Property ShowFooter As Boolean
        Public Property ShowAutoFilterRow As Boolean
        Public Property ShowDetailButtons As Boolean = True
        Public Property ShowPreview As Boolean
        Public Property AutoCalcPreviewLineCount As Boolean
        Public Property ColumnAutoWidth As Boolean = True
        Public Property ShowBands As Boolean = True
        Public Property HeaderFilterButtonShowMode As FilterButtonShowMode
    End Class
    Public Class GridOptionsBehavior
        Public Property Editable As Boolean = True
        Public Property [ReadOnly] As Boolean
        Public Property AllowAddRows As DefaultBoolean = DefaultBoolean.Default
        Public Property AllowDeleteRows As DefaultBoolean = DefaultBoolean.Default
        Public Property EditingMode As GridEditingMode
    End Class
    Public Class GridOptionsSelection
        Public Property MultiSelect As Boolean
        Public Property MultiSelectMode As GridMultiSelectMode
        Public Property EnableAppearanceFocusedCell As Boolean = True
    End Class
    Public Class GridOptionsDetail
        Public Property EnableMasterViewMode As Boolean = True
        Public Property ShowDetailTabs As Boolean = True
        Public Property SmartDetailExpandButtonMode As DetailExpandButtonMode
    End Class
    Public Class GridOptionsFilter
        Public Property AllowFilterEditor As Boolean = True
    End Class
    Public Class GridOptionsFind
        Public Property FindFilterColumns As String = "*"
    End Class
    Public Class GridOptionsNavigation
        Public Property AutoFocusNewRow As Boolean
    End Class
    Public Class GridViewAppearances
        Public ReadOnly Property Row As New AppearanceObject
        Public ReadOnly Property HeaderPanel As New AppearanceObject
    End Class

    Public Class GridView
        Inherits ColumnView
        Public ReadOnly Property OptionsView As New GridOptionsView
        Public ReadOnly Property OptionsBehavior As New GridOptionsBehavior
        Public ReadOnly Property OptionsSelection As New GridOptionsSelection
        Public ReadOnly Property OptionsDetail As New GridOptionsDetail
        Public ReadOnly Property OptionsFilter As New GridOptionsFilter
        Public ReadOnly Property OptionsFind As New GridOptionsFind
        Public ReadOnly Property OptionsNavigation As New GridOptionsNavigation
        Public ReadOnly Property Appearance As New GridViewAppearances
        Public Property FocusRectStyle As DrawFocusRectStyle
        Public Property DefaultRelationIndex As Integer
        Public Property ChildGridLevelName As String
        Public Property PreviewFieldName As String = ""
        Public Property PreviewLineCount As Integer = -1

        Friend Overrides ReadOnly Property CanEditView As Boolean
            Get
                Return OptionsBehavior.Editable AndAlso Not OptionsBehavior.ReadOnly
            End Get
        End Property
        Friend Overrides ReadOnly Property FindColumns As String
            Get
                Return OptionsFind.FindFilterColumns
            End Get
        End Property
        Friend Overrides ReadOnly Property MultiSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect
            End Get
        End Property
        Friend Overrides ReadOnly Property ToggleSelect As Boolean
            Get
                Return OptionsSelection.MultiSelect AndAlso OptionsSelection.MultiSelectMode = GridMultiSelectMode.CheckBoxRowSelect
            End Get
        End Property
        Friend Overrides ReadOnly Property ShowFooter As Boolean
            Get
                Return OptionsView.ShowFooter
            End Get
        End Property
        Friend Overrides Function PreviewField() As String
            Return If(OptionsView.ShowPreview AndAlso PreviewFieldName <> "", PreviewFieldName, Nothing)
        End Function
        Friend Overrides Sub ApplyOptions(g As DataGridView)
            g.ColumnHeadersVisible = OptionsView.ShowColumnHeaders
            g.RowHeadersVisible = True
            g.AutoSizeColumnsMode = If(OptionsView.ColumnAutoWidth, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            g.MultiSelect = OptionsSelection.MultiSelect
            If Appearance.Row.Options.UseFont Then g.DefaultCellStyle.Font = Appearance.Row.Font : g.RowTemplate.Height = Appearance.Row.Font.Height + 8
            If Appearance.Row.Options.UseBackColor Then g.DefaultCellStyle.BackColor = Appearance.Row.BackColor
            If Appearance.Row.Options.UseForeColor Then g.DefaultCellStyle.ForeColor = Appearance.Row.ForeColor
            If Appearance.HeaderPanel.Options.UseFont Then g.ColumnHeadersDefaultCellStyle.Font = Appearance.HeaderPanel.Font
        End Sub

        ' Hit info of a point in the grid control's client coordinates.
        Public Function CalcHitInfo(pt As Point) As GridHitInfo
            Dim ht = HitTest(pt)
            Dim hi As New GridHitInfo With {.HitPoint = pt, .RowHandle = InvalidRowHandle}
            ' Only cells, row headers and column headers are told apart here. Any other spot, such
            ' as the group panel, a footer or the empty area below the rows, comes back as None
            ' with InvalidRowHandle. DevExpress reports those areas with their own GridHitTest
            ' values.
            If ht.Type = DataGridViewHitTestType.Cell OrElse ht.Type = DataGridViewHitTestType.RowHeader Then
                hi.RowHandle = RowHandleAt(ht.RowIndex)
                hi.InRow = hi.RowHandle <> InvalidRowHandle
                hi.HitTest = If(hi.InRow, GridHitTest.RowIndicator, GridHitTest.None)
                If ht.Type = DataGridViewHitTestType.Cell Then
                    hi.Column = TryCast(Grid.Columns(ht.ColumnIndex).Tag, GridColumn)
                    hi.InRowCell = hi.InRow AndAlso hi.Column IsNot Nothing
                    If hi.InRowCell Then hi.HitTest = GridHitTest.RowCell
                End If
            ElseIf ht.Type = DataGridViewHitTestType.ColumnHeader Then
                hi.Column = TryCast(Grid.Columns(ht.ColumnIndex).Tag, GridColumn)
                hi.HitTest = GridHitTest.Column
            End If
            Return hi
        End Function
        ''' <summary>
        ''' RowsInfo here is a plain list of the row handles on screen, in display order, and it is
        ''' empty when there are no rows or the grid has no handle yet. In DevExpress it holds
        ''' GridRowInfo objects, which carry each row's bounds as well as its handle.
        ''' </summary>
        Public Function GetViewInfo() As Object
            Dim g = Grid, rows As New List(Of Integer)
            If g.RowCount > 0 AndAlso g.IsHandleCreated Then
                Dim first = Math.Max(0, g.FirstDisplayedScrollingRowIndex)
                For v = first To Math.Min(g.RowCount, first + g.DisplayedRowCount(False)) - 1
                    rows.Add(RowHandleAt(v))
                Next
            End If
            Return New GridViewInfo(rows)
        End Function
        ' A list of the columns to show or hide; closing it raises HideCustomizationForm.
        Public Sub ShowCustomization()
            ' DevExpress's Customization Form lists the hidden columns so they can be dragged back
            ' into the view. This one is a checked list of every column with
            ' ShowInCustomizationForm set. Checking or unchecking an item sets that column's
            ' Visible at once.
            Dim f As New Form With {.Text = "Customization", .FormBorderStyle = FormBorderStyle.SizableToolWindow, .Width = 260, .Height = 360, .StartPosition = FormStartPosition.CenterParent}
            Dim list As New CheckedListBox With {.Dock = DockStyle.Fill, .CheckOnClick = True}
            Dim cols = Columns.Where(Function(c) c.OptionsColumn.ShowInCustomizationForm).ToList()
            For Each c In cols
                list.Items.Add(c.HeaderText, c.Visible)
            Next
            AddHandler list.ItemCheck, Sub(s, e) cols(e.Index).Visible = e.NewValue = CheckState.Checked
            f.Controls.Add(list)
            AddHandler f.FormClosed, Sub() RaiseEvent HideCustomizationForm(Me, EventArgs.Empty)
            f.Show(GridControl?.FindForm())
        End Sub
        Public Event HideCustomizationForm As EventHandler

        ' Master-detail: the detail view of the focused row is shown under the rows (see GridControl).
        Friend DetailShownFor As Integer = InvalidRowHandle
        ''' <summary>
        ''' Only the row in DetailShownFor, which follows the focused row, has a detail view here,
        ''' so at most one master row counts as expanded. DevExpress lets several master rows be
        ''' expanded at the same time and returns the detail view of each.
        ''' </summary>
        Public Function GetDetailView(rowHandle As Integer, relationIndex As Integer) As BaseView
            If rowHandle <> DetailShownFor OrElse GridControl Is Nothing Then Return Nothing
            Return GridControl.DetailViewFor(Me, relationIndex)
        End Function
        Friend Overrides Sub OnFocusedRowShown()
            GridControl?.ShowDetail(Me)
        End Sub
        Friend Sub RaiseMasterRowExpanded(h As Integer, rel As Integer)
            RaiseEvent MasterRowExpanded(Me, New CustomMasterRowEventArgs(h, rel))
        End Sub
        Friend Function RelationCaption(h As Integer, rel As Integer, name As String) As String
            Dim e As New MasterRowGetRelationNameEventArgs(h, rel, name)
            RaiseEvent MasterRowGetRelationDisplayCaption(Me, e)
            Return e.RelationName
        End Function
        Public Event MasterRowExpanded As CustomMasterRowEventHandler
        Public Event MasterRowGetRelationDisplayCaption As MasterRowGetRelationNameEventHandler
    End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Grid.ViewInfo
    Public Enum GridHitTest
        None
        Row
        RowCell
        RowIndicator
        Column
    End Enum
    Public Class GridHitInfo
        Public Property HitTest As GridHitTest
        Public Property HitPoint As Point
        Public Property RowHandle As Integer
        Public Property Column As GridColumn
        Public Property InRow As Boolean
        Public Property InRowCell As Boolean
    End Class
    ' The rows on screen.
    Public Class GridViewInfo
        Friend Sub New(rows As List(Of Integer))
            RowsInfo = rows
        End Sub
        Public ReadOnly Property RowsInfo As List(Of Integer)
    End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Views.BandedGrid
    Public Class GridBandOptions
        Public Property ShowCaption As Boolean = True
    End Class
    Public Class GridBand
        Inherits Component
        Public Property Name As String
        Public Property Caption As String
        Public Property VisibleIndex As Integer
        Public Property Width As Integer
        Public ReadOnly Property OptionsBand As New GridBandOptions
        Public ReadOnly Property Columns As New List(Of BandedGridColumn)
    End Class
    Public Class GridBandCollection
        Inherits List(Of GridBand)
    End Class
    Public Class BandedGridColumn
        Inherits GridColumn
        Public Property RowIndex As Integer
    End Class
    Public Class BandedGridView
        Inherits DevExpress.XtraGrid.Views.Grid.GridView
        Public ReadOnly Property Bands As New GridBandCollection
        Friend Overrides Function CreateColumn() As GridColumn
            Return New BandedGridColumn
        End Function
    End Class
    Public Class AdvBandedGridView
        Inherits BandedGridView
    End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Card
    ' Cards are shown as rows.
    Public Class CardView
        Inherits ColumnView
        Public Property FocusedCardTopFieldIndex As Integer
        Friend Overrides ReadOnly Property CanEditView As Boolean
            Get
                Return True
            End Get
        End Property
    End Class
End Namespace
