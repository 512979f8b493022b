' Stand-in for DevExpress.XtraRichEdit (RichEditControl over a RichTextBox, its Document API as the program calls it, HTML export).
Imports System.Net
Imports System.Text
Imports System.Text.RegularExpressions
Imports DevExpress.Office.Services
Imports DevExpress.XtraRichEdit.API.Native

Namespace DevExpress.Office.Utils
    Public Enum OfficeImageFormat
        None
        Bmp
        Emf
        Exif
        Gif
        Icon
        Jpeg
        MemoryBmp
        Png
        Tiff
        Wmf
    End Enum

    Public Class OfficeImage
        Public Sub New(image As Image)
            NativeImage = image
            Dim f = image.RawFormat
            RawFormat = If(f.Equals(Imaging.ImageFormat.Png), OfficeImageFormat.Png, If(f.Equals(Imaging.ImageFormat.Jpeg), OfficeImageFormat.Jpeg,
                        If(f.Equals(Imaging.ImageFormat.Gif), OfficeImageFormat.Gif, If(f.Equals(Imaging.ImageFormat.Bmp), OfficeImageFormat.Bmp, OfficeImageFormat.MemoryBmp))))
        End Sub
        Public ReadOnly Property NativeImage As Image
        Public ReadOnly Property RawFormat As OfficeImageFormat
    End Class
End Namespace

Namespace DevExpress.Office.Services
    Public Interface IUriProvider
        Function CreateCssUri(cssText As String, relativeUri As String, fileName As String) As String
        Function CreateImageUri(cssClassName As String, image As DevExpress.Office.Utils.OfficeImage, fileName As String) As String
    End Interface
End Namespace

Namespace DevExpress.XtraRichEdit.Export.Html
    Public Enum CssPropertiesExportType
        Style
        Link
        Inline
    End Enum
End Namespace

Namespace DevExpress.XtraRichEdit.Export
    Public Class HtmlDocumentExporterOptions
        Public Property Encoding As Encoding = Encoding.UTF8
        Public Property CssPropertiesExportType As Html.CssPropertiesExportType = Html.CssPropertiesExportType.Style
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit
    Public Enum DocumentFormat
        Undefined
        PlainText
        Rtf
        Html
        OpenXml
    End Enum

    Public Enum RichEditViewType
        Simple
        Draft
        PrintLayout
    End Enum

    Public Class BeforeExportEventArgs
        Inherits EventArgs
        Public Sub New(format As DocumentFormat, options As Object)
            Me.Format = format : Me.Options = options
        End Sub
        Public ReadOnly Property Format As DocumentFormat
        Public ReadOnly Property Options As Object
    End Class
    Public Delegate Sub BeforeExportEventHandler(sender As Object, e As BeforeExportEventArgs)

    Public Class RichEditControl
        Inherits RichTextBox
        Private doc As Document
        Public Event BeforeExport As BeforeExportEventHandler
        Public Event ContentChanged As EventHandler

        Public Sub New()
            AddHandler TextChanged, Sub() RaiseEvent ContentChanged(Me, EventArgs.Empty)
        End Sub
        ''' <summary>
        ''' Only stored here: changing it does not change how the box lays out text, whereas the
        ''' DevExpress control switches between its Simple, Draft and Print Layout views.
        ''' </summary>
        Public Property ActiveViewType As RichEditViewType = RichEditViewType.Simple
        Public Property MenuManager As Object
        Public ReadOnly Property Document As Document
            Get
                If doc Is Nothing Then doc = New Document(Me)
                Return doc
            End Get
        End Property
        Public Property RtfText As String
            Get
                Return Rtf
            End Get
            Set(value As String)
                Rtf = value
            End Set
        End Property
        Public Property HtmlText As String
            Get
                Return Document.GetHtmlText(Document.Range, Nothing)
            End Get
            Set(value As String)
                ' Tags are stripped and only the decoded plain text is kept, so fonts, colors and
                ' alignment in the HTML are lost; the DevExpress control imports HTML with its
                ' formatting.
                Text = HtmlToText(value)
            End Set
        End Property

        Friend Sub OnBeforeExport(e As BeforeExportEventArgs)
            RaiseEvent BeforeExport(Me, e)
        End Sub

        Friend Shared Function HtmlToText(html As String) As String
            Dim s = Regex.Replace(If(html, ""), "(?is)<(head|style|script)\b.*?</\1>", "")
            s = Regex.Replace(s, "\s*\r?\n\s*", " ")
            s = Regex.Replace(s, "(?i)<br\s*/?>|</p\s*>|</div\s*>|</tr\s*>|</h\d\s*>", vbLf)
            s = WebUtility.HtmlDecode(Regex.Replace(s, "<[^>]*>", ""))
            Return s.TrimEnd(ControlChars.Lf)
        End Function
    End Class
End Namespace

Namespace DevExpress.XtraRichEdit.API.Native
    Public Enum AutoFitBehaviorType
        AutoFitToContents
        AutoFitToWindow
        FixedColumnWidth
    End Enum

    Public Enum TableBorderLineStyle
        None
        [Single]
        Thick
        [Double]
        Dotted
        Dashed
    End Enum

    Public Class DocumentPosition
        Private ReadOnly pos As Integer
        Friend Sub New(p As Integer)
            pos = p
        End Sub
        Public Function ToInt() As Integer
            Return pos
        End Function
        Public Overrides Function ToString() As String
            Return pos.ToString()
        End Function
    End Class

    Public Class DocumentRange
        Friend Sub New(start As Integer, length As Integer)
            Me.Start = New DocumentPosition(start) : [End] = New DocumentPosition(start + length) : Me.Length = length
        End Sub
        Public ReadOnly Property Start As DocumentPosition
        Public ReadOnly Property [End] As DocumentPosition
        Public ReadOnly Property Length As Integer
    End Class

    Public Class Paragraph
        Friend Sub New(r As DocumentRange)
            Range = r
        End Sub
        Public ReadOnly Property Range As DocumentRange
    End Class

    ''' <summary>
    ''' Line style and color are only stored in this stub and are never drawn or exported, unlike
    ''' DevExpress tables, whose cell borders are rendered.
    ''' </summary>
    Public Class TableBorder
        Public Property LineStyle As TableBorderLineStyle = TableBorderLineStyle.Single
        Public Property LineColor As Color = Color.Black
    End Class

    Public Class TableCellBorders
        Public ReadOnly Property Left As New TableBorder
        Public ReadOnly Property Top As New TableBorder
        Public ReadOnly Property Right As New TableBorder
        Public ReadOnly Property Bottom As New TableBorder
    End Class

    Public Class TableCell
        Friend Sub New(pos As Integer)
            Range = New DocumentRange(pos, 0)
        End Sub
        Public ReadOnly Property Range As DocumentRange
        Public ReadOnly Property Borders As New TableCellBorders
    End Class

    Public Delegate Sub TableCellProcessorDelegate(cell As TableCell, rowIndex As Integer, cellIndex As Integer)

    ' A table is laid into the text as lines of tab-separated cells; each cell keeps the position where its text goes.
    Public Class Table
        Private ReadOnly cells As TableCell(,)
        Friend Sub New(c As TableCell(,))
            cells = c
        End Sub
        Default Public ReadOnly Property Item(row As Integer, column As Integer) As TableCell
            Get
                Return cells(row, column)
            End Get
        End Property
        Public Sub ForEachCell(processor As TableCellProcessorDelegate)
            For r = 0 To cells.GetLength(0) - 1
                For c = 0 To cells.GetLength(1) - 1
                    processor(cells(r, c), r, c)
                Next
            Next
        End Sub
    End Class

    Public Class TableCollection
        Inherits ObjectModel.Collection(Of Table)
        Private ReadOnly doc As Document
        Friend Sub New(d As Document)
            doc = d
        End Sub
        ''' <summary>
        ''' The autoFit argument is ignored and no table object enters the text. Rows become lines
        ''' and cells become tab-separated text, and each TableCell holds only an empty range at its
        ''' insertion point. DevExpress builds a real table in the document instead.
        ''' </summary>
        Public Overloads Function Add(pos As DocumentPosition, rowCount As Integer, columnCount As Integer, autoFit As AutoFitBehaviorType) As Table
            Dim cells(rowCount - 1, columnCount - 1) As TableCell
            Dim text As New StringBuilder(), p = pos.ToInt()
            If p > 0 AndAlso doc.Box.Text(p - 1) <> ControlChars.Lf Then text.Append(ControlChars.Lf)
            For r = 0 To rowCount - 1
                For c = 0 To columnCount - 1
                    If c > 0 Then text.Append(ControlChars.Tab)
                    cells(r, c) = New TableCell(p + text.Length)
                Next
                If r < rowCount - 1 Then text.Append(ControlChars.Lf)
            Next
            doc.Insert(p, text.ToString())
            Dim t As New Table(cells)
            Add(t)
            Return t
        End Function
        Public Overloads Function Add(pos As DocumentPosition, rowCount As Integer, columnCount As Integer) As Table
            Return Add(pos, rowCount, columnCount, AutoFitBehaviorType.AutoFitToContents)
        End Function
    End Class

    Public Class Document
        Friend ReadOnly Box As RichEditControl
        Friend Sub New(owner As RichEditControl)
            Box = owner
            Tables = New TableCollection(Me)
        End Sub
        Public ReadOnly Property Tables As TableCollection
        Public ReadOnly Property Range As DocumentRange
            Get
                Return New DocumentRange(0, Box.TextLength)
            End Get
        End Property
        Public Property Text As String
            Get
                Return Box.Text
            End Get
            Set(value As String)
                Box.Text = value
            End Set
        End Property
        Public Sub BeginUpdate()
            Box.SuspendLayout()
        End Sub
        Public Sub EndUpdate()
            Box.ResumeLayout()
        End Sub

        Friend Function Insert(pos As Integer, text As String) As DocumentRange
            Dim s = Box.SelectionStart, l = Box.SelectionLength
            Box.Select(Math.Min(pos, Box.TextLength), 0)
            Box.SelectedText = text
            Box.Select(If(s >= pos, s + text.Length, s), l)
            Return New DocumentRange(pos, text.Length)
        End Function
        Public Function AppendParagraph() As Paragraph
            Return New Paragraph(Insert(Box.TextLength, vbLf))
        End Function
        Public Function InsertText(pos As DocumentPosition, text As String) As DocumentRange
            Return Insert(pos.ToInt(), text)
        End Function
        Public Function InsertHtmlText(pos As DocumentPosition, html As String) As DocumentRange
            ' Inserts only the plain text left after tags are stripped, so the HTML's formatting
            ' is dropped, unlike DevExpress, which inserts formatted content.
            Return Insert(pos.ToInt(), RichEditControl.HtmlToText(html))
        End Function

        ' HTML of the range: one <p> per line, one <span> per run of equal character formatting, styles inline.
        Public Function GetHtmlText(range As DocumentRange, provider As IUriProvider) As String
            ' The provider argument is ignored, and styles are always written inline on each span
            ' even though the options default to Style export. The DevExpress exporter follows
            ' CssPropertiesExportType and uses the provider to build image and CSS URIs.
            Dim options As New Export.HtmlDocumentExporterOptions()
            Box.OnBeforeExport(New BeforeExportEventArgs(DocumentFormat.Html, options))
            Dim sb As New StringBuilder()
            sb.Append("<html><head><meta http-equiv=""Content-Type"" content=""text/html; charset=").Append(options.Encoding.WebName).Append(""" /><title></title></head><body>")
            Using tmp As New RichTextBox()
                tmp.Rtf = Box.Rtf
                Dim start = range.Start.ToInt(), [end] = Math.Min(range.End.ToInt(), tmp.TextLength)
                Dim text = tmp.Text, i = start
                While i <= [end]
                    Dim lineEnd = text.IndexOf(ControlChars.Lf, i)
                    If lineEnd < 0 OrElse lineEnd > [end] Then lineEnd = [end]
                    tmp.Select(i, 0)
                    Dim align = If(tmp.SelectionAlignment = HorizontalAlignment.Center, "center", If(tmp.SelectionAlignment = HorizontalAlignment.Right, "right", "left"))
                    sb.Append("<p style=""margin:0;text-align:").Append(align).Append(""">")
                    Dim runStyle As String = Nothing, run As New StringBuilder()
                    For k = i To lineEnd - 1
                        tmp.Select(k, 1)
                        Dim st = CharStyle(tmp.SelectionFont, tmp.SelectionColor)
                        If st <> runStyle AndAlso run.Length > 0 Then sb.Append(Span(runStyle, run.ToString())) : run.Clear()
                        runStyle = st : run.Append(text(k))
                    Next
                    If run.Length > 0 Then sb.Append(Span(runStyle, run.ToString())) Else sb.Append("&nbsp;")
                    sb.Append("</p>")
                    i = lineEnd + 1
                End While
            End Using
            Return sb.Append("</body></html>").ToString()
        End Function

        Private Shared Function CharStyle(f As Font, c As Color) As String
            Dim s As New StringBuilder()
            If f IsNot Nothing Then
                s.Append("font-family:'").Append(f.FontFamily.Name).Append("';font-size:").Append(f.SizeInPoints.ToString(Globalization.CultureInfo.InvariantCulture)).Append("pt;")
                If f.Bold Then s.Append("font-weight:bold;")
                If f.Italic Then s.Append("font-style:italic;")
                If f.Underline OrElse f.Strikeout Then s.Append("text-decoration:").Append(If(f.Underline, "underline ", "")).Append(If(f.Strikeout, "line-through", "")).Append(";")
            End If
            If Not c.IsEmpty Then s.Append("color:#").Append((c.ToArgb() And &HFFFFFF).ToString("X6")).Append(";")
            Return s.ToString()
        End Function

        Private Shared Function Span(style As String, text As String) As String
            Dim t = WebUtility.HtmlEncode(text).Replace(ControlChars.Tab, "&nbsp;&nbsp;&nbsp;&nbsp;").Replace("  ", " &nbsp;")
            Return "<span style=""" & style & """>" & t & "</span>"
        End Function
    End Class
End Namespace
