' Stand-in for DevExpress.Spreadsheet (workbook, worksheets, ranges, rows and cells; xlsx through ClosedXML, CSV by hand).
Imports System.Globalization
Imports System.Text
Imports ClosedXML.Excel

Namespace DevExpress.Spreadsheet

    Public Enum DocumentFormat
        Undefined
        OpenXml
        Xlsx
        Csv
        Text
        Xls
    End Enum

    Public Enum CellValueType
        None
        Numeric
        Text
        [Boolean]
        DateTime
    End Enum

    Public Class CellValue
        Private ReadOnly v As Object
        Public Shared ReadOnly Empty As New CellValue(Nothing)

        Private Sub New(value As Object)
            v = value
        End Sub

        Public Shared Function FromObject(value As Object) As CellValue
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return Empty
            If TypeOf value Is CellValue Then Return DirectCast(value, CellValue)
            If TypeOf value Is String Then Return If(CStr(value) = "", Empty, New CellValue(value))
            If TypeOf value Is Boolean OrElse TypeOf value Is Date Then Return New CellValue(value)
            If TypeOf value Is TimeSpan Then Return New CellValue(DirectCast(value, TimeSpan).TotalDays)
            If TypeOf value Is IConvertible AndAlso Information.IsNumeric(value) Then Return New CellValue(Convert.ToDouble(value))
            Return New CellValue(value.ToString())
        End Function

        Public ReadOnly Property Type As CellValueType
            Get
                If v Is Nothing Then Return CellValueType.None
                If TypeOf v Is Double Then Return CellValueType.Numeric
                If TypeOf v Is Boolean Then Return CellValueType.Boolean
                If TypeOf v Is Date Then Return CellValueType.DateTime
                Return CellValueType.Text
            End Get
        End Property
        Public ReadOnly Property IsEmpty As Boolean
            Get
                Return v Is Nothing
            End Get
        End Property
        Public ReadOnly Property IsText As Boolean
            Get
                Return TypeOf v Is String
            End Get
        End Property
        Public ReadOnly Property IsNumeric As Boolean
            Get
                Return TypeOf v Is Double
            End Get
        End Property
        Public ReadOnly Property IsBoolean As Boolean
            Get
                Return TypeOf v Is Boolean
            End Get
        End Property
        Public ReadOnly Property IsDateTime As Boolean
            Get
                Return TypeOf v Is Date
            End Get
        End Property
        Public ReadOnly Property TextValue As String
            Get
                Return TryCast(v, String)
            End Get
        End Property
        Public ReadOnly Property NumericValue As Double
            Get
                If TypeOf v Is Double Then Return CDbl(v)
                If TypeOf v Is Date Then Return CDate(v).ToOADate()
                Return 0
            End Get
        End Property
        Public ReadOnly Property BooleanValue As Boolean
            Get
                Return TypeOf v Is Boolean AndAlso CBool(v)
            End Get
        End Property
        Public ReadOnly Property DateTimeValue As Date
            Get
                If TypeOf v Is Date Then Return CDate(v)
                If TypeOf v Is Double Then Return Date.FromOADate(CDbl(v))
                Return Date.MinValue
            End Get
        End Property
        Friend ReadOnly Property RawValue As Object
            Get
                Return v
            End Get
        End Property

        Public Overrides Function ToString() As String
            If v Is Nothing Then Return String.Empty
            If TypeOf v Is Boolean Then Return If(CBool(v), "TRUE", "FALSE")
            Return Convert.ToString(v, CultureInfo.CurrentCulture)
        End Function

        Public Shared Widening Operator CType(value As String) As CellValue
            Return FromObject(value)
        End Operator
        Public Shared Widening Operator CType(value As Double) As CellValue
            Return FromObject(value)
        End Operator
        Public Shared Widening Operator CType(value As Integer) As CellValue
            Return FromObject(value)
        End Operator
        Public Shared Widening Operator CType(value As Decimal) As CellValue
            Return FromObject(value)
        End Operator
        Public Shared Widening Operator CType(value As Boolean) As CellValue
            Return FromObject(value)
        End Operator
        Public Shared Widening Operator CType(value As Date) As CellValue
            Return FromObject(value)
        End Operator

        ' Text typed or read from CSV becomes a number when it reads as one, as in the real control.
        Friend Shared Function Parse(text As String) As CellValue
            If String.IsNullOrEmpty(text) Then Return Empty
            Dim d As Double
            Dim t = text.Trim()
            ' A comma decimal (Italian files) is read as such when the machine's culture does not.
            If t <> "" AndAlso (Double.TryParse(t, NumberStyles.Float, CultureInfo.CurrentCulture, d) OrElse
                                Double.TryParse(t, NumberStyles.Float, CultureInfo.InvariantCulture, d) OrElse
                                Double.TryParse(t, NumberStyles.Float Or NumberStyles.AllowThousands, CultureInfo.GetCultureInfo("it-IT"), d)) Then Return New CellValue(d)
            Return New CellValue(text)
        End Function
    End Class

    ''' <summary>
    ''' Only the font colour is kept in this stub, while the DevExpress font also carries name,
    ''' size, bold, italic and the like.
    ''' </summary>
    Public Class SpreadsheetFont
        Private ReadOnly owner As Cell
        Private c As Color = Color.Empty
        Friend Sub New(cell As Cell)
            owner = cell
        End Sub
        Public Property Color As Color
            Get
                Return c
            End Get
            Set(value As Color)
                c = value : owner.Touch()
            End Set
        End Property
    End Class

    Public Class Range
        Implements IEnumerable(Of Cell)
        Protected ReadOnly Sheet As Worksheet

        Friend Sub New(sheet As Worksheet, top As Integer, left As Integer, rowCount As Integer, columnCount As Integer)
            Me.Sheet = sheet : TopRowIndex = top : LeftColumnIndex = left : Me.RowCount = rowCount : Me.ColumnCount = columnCount
        End Sub
        Public ReadOnly Property TopRowIndex As Integer
        Public ReadOnly Property LeftColumnIndex As Integer
        Public ReadOnly Property RowCount As Integer
        Public ReadOnly Property ColumnCount As Integer
        Public ReadOnly Property Worksheet As Worksheet
            Get
                Return Sheet
            End Get
        End Property
        Public ReadOnly Property BottomRowIndex As Integer
            Get
                Return TopRowIndex + RowCount - 1
            End Get
        End Property
        Public ReadOnly Property RightColumnIndex As Integer
            Get
                Return LeftColumnIndex + ColumnCount - 1
            End Get
        End Property

        Default Public ReadOnly Property Item(rowOffset As Integer, columnOffset As Integer) As Cell
            Get
                Return Sheet.GetCell(TopRowIndex + rowOffset, LeftColumnIndex + columnOffset)
            End Get
        End Property

        ' Copies values, fill and font colour of the source range, cell by cell, to the same offsets here.
        Public Sub CopyFrom(source As Range)
            For Each c In source
                Sheet.GetCell(TopRowIndex + c.RowIndex - source.TopRowIndex, LeftColumnIndex + c.ColumnIndex - source.LeftColumnIndex).Assign(c)
            Next
        End Sub

        ' Walks the cells of the range that lie inside the worksheet's used area.
        Public Function GetEnumerator() As IEnumerator(Of Cell) Implements IEnumerable(Of Cell).GetEnumerator
            Dim used = Sheet.UsedExtent()
            Dim lastRow = Math.Min(BottomRowIndex, used.Height - 1), lastCol = Math.Min(RightColumnIndex, used.Width - 1)
            Dim list As New List(Of Cell)
            For r = TopRowIndex To lastRow
                For c = LeftColumnIndex To lastCol
                    list.Add(Sheet.GetCell(r, c))
                Next
            Next
            Return list.GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class Row
        Inherits Range
        Friend Sub New(sheet As Worksheet, index As Integer)
            MyBase.New(sheet, index, 0, 1, Worksheet.MaxColumns)
        End Sub
        Public ReadOnly Property Index As Integer
            Get
                Return TopRowIndex
            End Get
        End Property
        Default Public Overloads ReadOnly Property Item(columnIndex As Integer) As Cell
            Get
                Return Sheet.GetCell(TopRowIndex, columnIndex)
            End Get
        End Property
    End Class

    Public Class Column
        Inherits Range
        Friend Sub New(sheet As Worksheet, index As Integer)
            MyBase.New(sheet, 0, index, Worksheet.MaxRows, 1)
        End Sub
        Public ReadOnly Property Index As Integer
            Get
                Return LeftColumnIndex
            End Get
        End Property
        Default Public Overloads ReadOnly Property Item(rowIndex As Integer) As Cell
            Get
                Return Sheet.GetCell(rowIndex, LeftColumnIndex)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A cell here holds only a value, a fill colour and a font colour, with no formula, number
    ''' format, borders or alignment as the DevExpress cell has.
    ''' </summary>
    Public Class Cell
        Inherits Range
        Private val As CellValue = CellValue.Empty
        Private fill As Color = Color.Empty
        Private ReadOnly fnt As SpreadsheetFont

        Friend Sub New(sheet As Worksheet, row As Integer, column As Integer)
            MyBase.New(sheet, row, column, 1, 1)
            fnt = New SpreadsheetFont(Me)
        End Sub
        Public ReadOnly Property RowIndex As Integer
            Get
                Return TopRowIndex
            End Get
        End Property
        Public ReadOnly Property ColumnIndex As Integer
            Get
                Return LeftColumnIndex
            End Get
        End Property
        Public Property Value As CellValue
            Get
                Return val
            End Get
            Set(v As CellValue)
                val = If(v, CellValue.Empty) : Touch()
            End Set
        End Property
        Public ReadOnly Property DisplayText As String
            Get
                Return val.ToString()
            End Get
        End Property
        Public Property FillColor As Color
            Get
                Return fill
            End Get
            Set(v As Color)
                fill = v : Touch()
            End Set
        End Property
        Public ReadOnly Property Font As SpreadsheetFont
            Get
                Return fnt
            End Get
        End Property
        Friend ReadOnly Property HasContent As Boolean
            Get
                Return Not val.IsEmpty OrElse Not fill.IsEmpty OrElse Not fnt.Color.IsEmpty
            End Get
        End Property
        Friend Sub Assign(source As Cell)
            val = source.val : fill = source.fill : fnt.Color = source.fnt.Color
        End Sub
        Friend Sub Touch()
            Sheet.CellChanged(Me)
        End Sub
    End Class

    Public Class RowCollection
        Private ReadOnly sheet As Worksheet
        Friend Sub New(s As Worksheet)
            sheet = s
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Row
            Get
                Return New Row(sheet, index)
            End Get
        End Property
    End Class

    Public Class ColumnCollection
        Private ReadOnly sheet As Worksheet
        Friend Sub New(s As Worksheet)
            sheet = s
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As Column
            Get
                Return New Column(sheet, index)
            End Get
        End Property
        ''' <summary>
        ''' No column width is computed or stored in the worksheet here: the call only raises
        ''' AutoFitRequested, which the control uses to resize its grid columns, whereas DevExpress
        ''' sets the widths in the document itself.
        ''' </summary>
        Public Sub AutoFit(first As Integer, last As Integer)
            sheet.RaiseAutoFit(first, last)
        End Sub
    End Class

    Public Class Worksheet
        Friend Const MaxRows As Integer = 1048576, MaxColumns As Integer = 16384
        Private ReadOnly store As New Dictionary(Of Long, Cell)
        Private maxR As Integer = -1, maxC As Integer = -1
        Friend Event Changed(cell As Cell)
        Friend Event AutoFitRequested(first As Integer, last As Integer)

        Friend Sub New(book As Workbook, name As String)
            Workbook = book : Me.Name = name
            Rows = New RowCollection(Me) : Columns = New ColumnCollection(Me)
        End Sub
        Public ReadOnly Property Workbook As Workbook
        Public Property Name As String
        Public ReadOnly Property Rows As RowCollection
        Public ReadOnly Property Columns As ColumnCollection
        Default Public ReadOnly Property Item(rowIndex As Integer, columnIndex As Integer) As Cell
            Get
                Return GetCell(rowIndex, columnIndex)
            End Get
        End Property
        Public ReadOnly Property Cells(rowIndex As Integer, columnIndex As Integer) As Cell
            Get
                Return GetCell(rowIndex, columnIndex)
            End Get
        End Property
        Public ReadOnly Property Index As Integer
            Get
                Return Workbook.Worksheets.IndexOf(Me)
            End Get
        End Property

        ' The used range starts at A1 and reaches the last cell that holds a value or a format.
        Public Function GetUsedRange() As Range
            Dim s = UsedExtent()
            Return New Range(Me, 0, 0, Math.Max(1, s.Height), Math.Max(1, s.Width))
        End Function

        Friend Function UsedExtent() As Size
            If maxR < 0 Then
                maxC = -1
                For Each c In store.Values
                    If c.HasContent Then maxR = Math.Max(maxR, c.RowIndex) : maxC = Math.Max(maxC, c.ColumnIndex)
                Next
            End If
            Return New Size(maxC + 1, maxR + 1)
        End Function

        Friend Function GetCell(r As Integer, c As Integer) As Cell
            If r < 0 OrElse c < 0 OrElse r >= MaxRows OrElse c >= MaxColumns Then Throw New ArgumentOutOfRangeException()
            Dim key = CLng(r) * MaxColumns + c
            Dim cell As Cell = Nothing
            If Not store.TryGetValue(key, cell) Then cell = New Cell(Me, r, c) : store(key) = cell
            Return cell
        End Function

        Friend Function PeekCell(r As Integer, c As Integer) As Cell
            Dim cell As Cell = Nothing
            store.TryGetValue(CLng(r) * MaxColumns + c, cell)
            Return cell
        End Function

        Friend Function UsedCells() As IEnumerable(Of Cell)
            Return store.Values.Where(Function(c) c.HasContent)
        End Function

        Friend Sub CellChanged(cell As Cell)
            If cell.HasContent Then
                If maxR >= 0 Then maxR = Math.Max(maxR, cell.RowIndex) : maxC = Math.Max(maxC, cell.ColumnIndex)
            Else
                maxR = -1
            End If
            RaiseEvent Changed(cell)
        End Sub

        Friend Sub RaiseAutoFit(first As Integer, last As Integer)
            RaiseEvent AutoFitRequested(first, last)
        End Sub
    End Class

    Public Class WorksheetCollection
        Inherits ObjectModel.Collection(Of Worksheet)
        Private ReadOnly book As Workbook
        Private active As Worksheet
        Friend Sub New(b As Workbook)
            book = b
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As Worksheet
            Get
                Return Me.First(Function(w) String.Equals(w.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Overloads Function Add(name As String) As Worksheet
            Dim w As New Worksheet(book, name)
            Add(w)
            Return w
        End Function
        Public Overloads Function Add() As Worksheet
            Return Add("Sheet" & (Count + 1).ToString())
        End Function
        Public Property ActiveWorksheet As Worksheet
            Get
                If active Is Nothing OrElse Not Contains(active) Then active = If(Count > 0, Me(0), Nothing)
                Return active
            End Get
            Set(value As Worksheet)
                active = value
            End Set
        End Property
    End Class

    Public Interface IWorkbook
        Inherits IDisposable
        ReadOnly Property Worksheets As WorksheetCollection
        Sub CreateNewDocument()
        Sub LoadDocument(fileName As String)
        Sub LoadDocument(fileName As String, format As DocumentFormat)
        Sub SaveDocument(fileName As String)
        Sub SaveDocument(fileName As String, format As DocumentFormat)
    End Interface

    Public Class Workbook
        Implements IWorkbook
        Public Sub New()
            Worksheets = New WorksheetCollection(Me)
            CreateNewDocument()
        End Sub
        Public ReadOnly Property Worksheets As WorksheetCollection Implements IWorkbook.Worksheets
        Public Event DocumentLoaded As EventHandler

        Public Sub CreateNewDocument() Implements IWorkbook.CreateNewDocument
            Worksheets.Clear()
            Worksheets.Add("Sheet1")
        End Sub

        Public Sub LoadDocument(fileName As String) Implements IWorkbook.LoadDocument
            LoadDocument(fileName, FormatOf(fileName))
        End Sub
        Public Sub LoadDocument(fileName As String, format As DocumentFormat) Implements IWorkbook.LoadDocument
            Using s = File.OpenRead(fileName)
                LoadDocument(s, format)
            End Using
        End Sub
        ''' <summary>
        ''' Every format other than Csv and Text, Xls included, goes to the xlsx reader in this
        ''' stub, while DevExpress reads the binary xls format as such.
        ''' </summary>
        Public Sub LoadDocument(stream As Stream, format As DocumentFormat)
            Dim sheets As New List(Of Worksheet)
            If format = DocumentFormat.Csv OrElse format = DocumentFormat.Text Then
                sheets.Add(ReadCsv(stream, If(format = DocumentFormat.Text, ControlChars.Tab, Nothing)))
            Else
                sheets.AddRange(ReadXlsx(stream))
            End If
            Worksheets.Clear()
            For Each w In sheets
                Worksheets.Add(w)
            Next
            If Worksheets.Count = 0 Then Worksheets.Add("Sheet1")
            RaiseEvent DocumentLoaded(Me, EventArgs.Empty)
        End Sub

        Public Sub SaveDocument(fileName As String) Implements IWorkbook.SaveDocument
            SaveDocument(fileName, FormatOf(fileName))
        End Sub
        Public Sub SaveDocument(fileName As String, format As DocumentFormat) Implements IWorkbook.SaveDocument
            Using s = File.Create(fileName)
                SaveDocument(s, format)
            End Using
        End Sub
        ' xls is not written by the package behind this stand-in: it gets xlsx content.
        Public Sub SaveDocument(stream As Stream, format As DocumentFormat)
            If format = DocumentFormat.Csv OrElse format = DocumentFormat.Text Then
                WriteCsv(stream, If(format = DocumentFormat.Text, ControlChars.Tab, ";"c))
            Else
                WriteXlsx(stream)
            End If
        End Sub

        ''' <summary>
        ''' Dispose does nothing in this stub, while the DevExpress workbook releases its resources
        ''' here.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub

        Private Shared Function FormatOf(fileName As String) As DocumentFormat
            Select Case Path.GetExtension(fileName).ToLowerInvariant()
                Case ".csv" : Return DocumentFormat.Csv
                Case ".txt" : Return DocumentFormat.Text
                Case ".xls" : Return DocumentFormat.Xls
                Case Else : Return DocumentFormat.OpenXml
            End Select
        End Function

        ''' <summary>
        ''' Formulas are read only as their values and theme colours are dropped, so a file that is
        ''' loaded and saved again loses them, while DevExpress keeps formulas and formatting.
        ''' </summary>
        Private Function ReadXlsx(stream As Stream) As List(Of Worksheet)
            Dim result As New List(Of Worksheet)
            Using book As New XLWorkbook(stream)
                For Each xs In book.Worksheets
                    Dim w As New Worksheet(Me, xs.Name)
                    For Each xc In xs.CellsUsed(XLCellsUsedOptions.Contents Or XLCellsUsedOptions.NormalFormats)
                        Dim c = w.GetCell(xc.Address.RowNumber - 1, xc.Address.ColumnNumber - 1)
                        c.Value = CellValue.FromObject(XlValue(xc))
                        Try
                            If xc.Style.Fill.PatternType <> XLFillPatternValues.None AndAlso xc.Style.Fill.BackgroundColor.ColorType <> XLColorType.Theme Then c.FillColor = xc.Style.Fill.BackgroundColor.Color
                            If xc.Style.Font.FontColor.ColorType <> XLColorType.Theme AndAlso xc.Style.Font.FontColor.Color.ToArgb() <> Color.Black.ToArgb() Then c.Font.Color = xc.Style.Font.FontColor.Color
                        Catch
                        End Try
                    Next
                    result.Add(w)
                Next
            End Using
            Return result
        End Function

        Private Shared Function XlValue(xc As IXLCell) As Object
            Try
                If xc.HasFormula Then Return xc.Value
                Select Case xc.DataType
                    Case XLDataType.Number : Return xc.GetDouble()
                    Case XLDataType.Boolean : Return xc.GetBoolean()
                    Case XLDataType.DateTime : Return xc.GetDateTime()
                    Case XLDataType.TimeSpan : Return xc.GetTimeSpan()
                    Case Else : Return xc.GetString()
                End Select
            Catch
                Return If(xc.HasFormula, xc.CachedValue, Nothing)
            End Try
        End Function

        ''' <summary>
        ''' Only values, fill colour and font colour are written, so number formats, column widths,
        ''' borders and other formatting are not saved, unlike in DevExpress.
        ''' </summary>
        Private Sub WriteXlsx(stream As Stream)
            Using book As New XLWorkbook()
                For Each w In Worksheets
                    Dim xs = book.Worksheets.Add(w.Name)
                    For Each c In w.UsedCells()
                        Dim xc = xs.Cell(c.RowIndex + 1, c.ColumnIndex + 1)
                        Dim v = c.Value.RawValue
                        If TypeOf v Is String Then
                            xc.SetValue(CStr(v))
                        ElseIf TypeOf v Is Double Then
                            xc.SetValue(CDbl(v))
                        ElseIf TypeOf v Is Date Then
                            xc.SetValue(CDate(v))
                        ElseIf TypeOf v Is Boolean Then
                            xc.SetValue(CBool(v))
                        End If
                        If Not c.FillColor.IsEmpty Then xc.Style.Fill.BackgroundColor = XLColor.FromColor(c.FillColor)
                        If Not c.Font.Color.IsEmpty Then xc.Style.Font.FontColor = XLColor.FromColor(c.Font.Color)
                    Next
                Next
                book.SaveAs(stream)
            End Using
        End Sub

        ' CSV: the separator is the one of ; , or tab found most in the first line; quotes may span lines.
        Private Function ReadCsv(stream As Stream, sep As Char) As Worksheet
            Dim text As String
            Using rd As New StreamReader(stream, Encoding.Default, True)
                text = rd.ReadToEnd()
            End Using
            If sep = Nothing Then
                Dim first = text.Split(ControlChars.Lf)(0)
                sep = {";"c, ","c, ControlChars.Tab}.OrderByDescending(Function(ch) first.Count(Function(x) x = ch)).First()
            End If
            Dim w As New Worksheet(Me, "Sheet1")
            Dim r = 0, c = 0, i = 0, field As New StringBuilder(), quoted = False, any = False
            While i <= text.Length
                Dim ch = If(i < text.Length, text(i), ControlChars.Lf)
                If quoted Then
                    If ch = """"c AndAlso i + 1 < text.Length AndAlso text(i + 1) = """"c Then
                        field.Append(ch) : i += 1
                    ElseIf ch = """"c Then
                        quoted = False
                    ElseIf i < text.Length Then
                        field.Append(ch)
                    End If
                ElseIf ch = """"c Then
                    quoted = True : any = True
                ElseIf ch = sep OrElse ch = ControlChars.Lf Then
                    If field.Length > 0 Then w.GetCell(r, c).Value = CellValue.Parse(field.ToString())
                    field.Clear()
                    If ch = sep Then
                        c += 1 : any = True
                    Else
                        If any OrElse c > 0 Then r += 1
                        c = 0 : any = False
                    End If
                ElseIf ch <> ControlChars.Cr Then
                    field.Append(ch) : any = True
                End If
                i += 1
            End While
            Return w
        End Function

        Private Sub WriteCsv(stream As Stream, sep As Char)
            Dim w = Worksheets.ActiveWorksheet
            Dim ext = w.UsedExtent()
            Using wr As New StreamWriter(stream, New UTF8Encoding(False), 4096, True)
                For r = 0 To ext.Height - 1
                    Dim parts As New List(Of String)
                    For c = 0 To ext.Width - 1
                        Dim s = w.GetCell(r, c).Value.ToString()
                        If s.IndexOfAny({sep, """"c, ControlChars.Cr, ControlChars.Lf}) >= 0 Then s = """" & s.Replace("""", """""") & """"
                        parts.Add(s)
                    Next
                    wr.WriteLine(String.Join(sep, parts))
                Next
            End Using
        End Sub
    End Class

End Namespace
