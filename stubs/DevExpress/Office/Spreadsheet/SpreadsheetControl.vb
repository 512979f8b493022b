' Stand-in for DevExpress.XtraSpreadsheet.SpreadsheetControl: the active worksheet shown and edited in a DataGridView.
Imports DevExpress.Spreadsheet

Namespace DevExpress.XtraSpreadsheet

    Public Class SpreadsheetControl
        Inherits UserControl
        Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False, .RowHeadersWidth = 24, .SelectionMode = DataGridViewSelectionMode.CellSelect}
        Private WithEvents book As Workbook
        Private WithEvents sheet As Worksheet
        Public Event DocumentLoaded As EventHandler

        Public Sub New()
            Controls.Add(grid)
            AddHandler grid.CellValueNeeded, Sub(s, e) e.Value = sheet?.PeekCell(e.RowIndex, e.ColumnIndex)?.DisplayText
            ' Typed text is stored only as a number or as text, so an entry starting with = stays
            ' plain text here, while the DevExpress control takes it as a formula and shows its
            ' result.
            AddHandler grid.CellValuePushed, Sub(s, e) sheet.GetCell(e.RowIndex, e.ColumnIndex).Value = CellValue.Parse(CStr(e.Value))
            AddHandler grid.CellFormatting, AddressOf FormatCell
            SetWorkbook(New Workbook())
        End Sub

        Public ReadOnly Property Document As IWorkbook
            Get
                Return book
            End Get
        End Property
        Public Property ActiveWorksheet As Worksheet
            Get
                Return book.Worksheets.ActiveWorksheet
            End Get
            Set(value As Worksheet)
                book.Worksheets.ActiveWorksheet = value : ShowSheet()
            End Set
        End Property
        Public Property [ReadOnly] As Boolean
            Get
                Return grid.ReadOnly
            End Get
            Set(value As Boolean)
                grid.ReadOnly = value
            End Set
        End Property

        Public Sub CreateNewDocument()
            book.CreateNewDocument() : ShowSheet()
        End Sub
        Public Sub LoadDocument(fileName As String)
            book.LoadDocument(fileName)
        End Sub
        Public Sub LoadDocument(fileName As String, format As DevExpress.Spreadsheet.DocumentFormat)
            book.LoadDocument(fileName, format)
        End Sub
        Public Sub SaveDocument(fileName As String)
            book.SaveDocument(fileName)
        End Sub
        Public Sub SaveDocument(fileName As String, format As DevExpress.Spreadsheet.DocumentFormat)
            book.SaveDocument(fileName, format)
        End Sub

        Private Sub SetWorkbook(b As Workbook)
            book = b : ShowSheet()
        End Sub

        Private Sub book_DocumentLoaded(sender As Object, e As EventArgs) Handles book.DocumentLoaded
            ShowSheet()
            RaiseEvent DocumentLoaded(Me, EventArgs.Empty)
        End Sub

        ''' <summary>
        ''' Only the active worksheet is shown, and there are no sheet tabs for switching to another
        ''' worksheet, unlike the DevExpress control.
        ''' </summary>
        Private Sub ShowSheet()
            sheet = book.Worksheets.ActiveWorksheet
            grid.RowCount = 0 : grid.ColumnCount = 0
            Fit(sheet.UsedExtent())
            grid.Invalidate()
        End Sub

        ' The grid shows the used area plus some empty room to type in.
        Private Sub Fit(ext As Size)
            Dim cols = Math.Max(ext.Width + 2, 10), rows = Math.Max(ext.Height + 20, 50)
            While grid.ColumnCount < cols
                Dim i = grid.ColumnCount
                grid.Columns.Add("c" & i.ToString(), ColumnName(i))
                grid.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            End While
            If grid.RowCount < rows Then grid.RowCount = rows
        End Sub

        Private Shared Function ColumnName(i As Integer) As String
            Dim s = ""
            i += 1
            While i > 0
                s = ChrW(65 + (i - 1) Mod 26) & s : i = (i - 1) \ 26
            End While
            Return s
        End Function

        Private Sub sheet_Changed(cell As Cell) Handles sheet.Changed
            If cell.RowIndex >= grid.RowCount - 1 OrElse cell.ColumnIndex >= grid.ColumnCount - 1 Then Fit(sheet.UsedExtent())
            If cell.RowIndex < grid.RowCount AndAlso cell.ColumnIndex < grid.ColumnCount Then grid.InvalidateCell(cell.ColumnIndex, cell.RowIndex)
        End Sub

        Private Sub sheet_AutoFitRequested(first As Integer, last As Integer) Handles sheet.AutoFitRequested
            For i = first To Math.Min(last, grid.ColumnCount - 1)
                grid.AutoResizeColumn(i, DataGridViewAutoSizeColumnMode.DisplayedCells)
            Next
        End Sub

        Private Sub FormatCell(sender As Object, e As DataGridViewCellFormattingEventArgs)
            If sheet Is Nothing OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return
            Dim c = sheet.PeekCell(e.RowIndex, e.ColumnIndex)
            If c Is Nothing Then Return
            If Not c.FillColor.IsEmpty Then e.CellStyle.BackColor = c.FillColor
            If Not c.Font.Color.IsEmpty Then e.CellStyle.ForeColor = c.Font.Color
            If c.Value.IsNumeric Then e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End Sub
    End Class

End Namespace
