' Stand-in for DevExpress.XtraPrinting document pages: built pages drawn on screen, on a printer (PrintDocument) and into PDF.
Imports System.Drawing.Printing
Imports PdfSharpCore.Drawing
Imports PdfSharpCore.Pdf

Namespace Global.DevExpress.XtraPrinting
    ''' One built page; sizes and positions in hundredths of an inch.
    Public Class Page
        Friend ReadOnly Items As New List(Of PageItem)
        Public ReadOnly Property Width As Single
        Public ReadOnly Property Height As Single
        Friend Sub New(w As Single, h As Single)
            Width = w : Height = h
        End Sub
        ''' The page's texts as lines, top to bottom, left to right.
        Public Function TextLines() As List(Of String)
            Dim rows = Items.Where(Function(i) Not String.IsNullOrEmpty(i.Text)).GroupBy(Function(i) CInt(Math.Round(i.Bounds.Top / 5))).OrderBy(Function(g) g.Key)
            Return rows.Select(Function(g) String.Join(vbTab, g.OrderBy(Function(i) i.Bounds.Left).Select(Function(i) i.Text.Replace(vbCrLf, " ").Replace(vbLf, " ")))).ToList()
        End Function
    End Class

    Friend Class PageItem
        Public Bounds, TextBounds As RectangleF
        Public Text As String
        Public Font As Font
        Public ForeColor As Color = Color.Black
        Public BackColor As Color = Color.Empty
        Public BorderColor As Color = Color.Black
        Public Align As TextAlignment = TextAlignment.TopLeft
        Public WordWrap As Boolean = True
        Public Image As Image
        Public Sizing As ImageSizeMode
        Public Bars As List(Of RectangleF)
        Public Borders As BorderSide
        Public BorderWidth As Single = 1
        Public LineFrom, LineTo As PointF
        Public IsLine As Boolean
        Public PageInfo As PageInfo
        Public Format As String
    End Class

    Friend Interface ICanvas
        Sub Fill(r As RectangleF, c As Color)
        Sub Line(a As PointF, b As PointF, c As Color, w As Single)
        Sub Text(r As RectangleF, s As String, f As Font, c As Color, a As TextAlignment, wrap As Boolean)
        Sub Picture(r As RectangleF, img As Image)
    End Interface

    Friend Module PageDraw
        Sub Draw(p As Page, cv As ICanvas)
            For Each it In p.Items
                If it.BackColor.A > 0 Then cv.Fill(it.Bounds, it.BackColor)
                If it.Image IsNot Nothing Then cv.Picture(ImageRect(it), it.Image)
                If it.Bars IsNot Nothing Then
                    For Each b In it.Bars
                        cv.Fill(b, it.ForeColor)
                    Next
                End If
                If it.IsLine Then cv.Line(it.LineFrom, it.LineTo, it.ForeColor, it.BorderWidth)
                If Not String.IsNullOrEmpty(it.Text) Then cv.Text(it.TextBounds, it.Text, it.Font, it.ForeColor, it.Align, it.WordWrap)
                Dim r = it.Bounds
                If (it.Borders And BorderSide.Left) <> 0 Then cv.Line(New PointF(r.Left, r.Top), New PointF(r.Left, r.Bottom), it.BorderColor, it.BorderWidth)
                If (it.Borders And BorderSide.Right) <> 0 Then cv.Line(New PointF(r.Right, r.Top), New PointF(r.Right, r.Bottom), it.BorderColor, it.BorderWidth)
                If (it.Borders And BorderSide.Top) <> 0 Then cv.Line(New PointF(r.Left, r.Top), New PointF(r.Right, r.Top), it.BorderColor, it.BorderWidth)
                If (it.Borders And BorderSide.Bottom) <> 0 Then cv.Line(New PointF(r.Left, r.Bottom), New PointF(r.Right, r.Bottom), it.BorderColor, it.BorderWidth)
            Next
        End Sub

        Private Function ImageRect(it As PageItem) As RectangleF
            Dim r = it.Bounds, img = it.Image
            Dim w = img.Width * 100.0F / Math.Max(1, img.HorizontalResolution), h = img.Height * 100.0F / Math.Max(1, img.VerticalResolution)
            Select Case it.Sizing
                ' Tile is drawn as one image stretched over the bounds, the same as StretchImage.
                ' XtraPrinting instead repeats the image across the bounds.
                Case ImageSizeMode.StretchImage, ImageSizeMode.Tile
                    Return r
                Case ImageSizeMode.ZoomImage, ImageSizeMode.Squeeze
                    Dim k = Math.Min(r.Width / w, r.Height / h)
                    If it.Sizing = ImageSizeMode.Squeeze Then k = Math.Min(k, 1)
                    Return New RectangleF(r.X + (r.Width - w * k) / 2, r.Y + (r.Height - h * k) / 2, w * k, h * k)
                Case ImageSizeMode.CenterImage
                    Return New RectangleF(r.X + (r.Width - w) / 2, r.Y + (r.Height - h) / 2, w, h)
                Case Else
                    Return New RectangleF(r.X, r.Y, Math.Min(w, r.Width), Math.Min(h, r.Height))
            End Select
        End Function

        Function Format(a As TextAlignment, wrap As Boolean) As StringFormat
            Dim sf As New StringFormat
            Dim v = CInt(a)
            sf.Alignment = If((v And (2 Or 32 Or 512)) <> 0, StringAlignment.Center, If((v And (4 Or 64 Or 1024)) <> 0, StringAlignment.Far, StringAlignment.Near))
            sf.LineAlignment = If(v >= 256, StringAlignment.Far, If(v >= 16, StringAlignment.Center, StringAlignment.Near))
            If Not wrap Then sf.FormatFlags = StringFormatFlags.NoWrap
            Return sf
        End Function

        ''' Renders a page to a bitmap at the given resolution (dots per inch).
        Function ToBitmap(p As Page, dpi As Single) As Bitmap
            Dim bmp As New Bitmap(CInt(p.Width * dpi / 100), CInt(p.Height * dpi / 100))
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.White)
                Draw(p, New GdiCanvas(g, dpi))
            End Using
            Return bmp
        End Function
    End Module

    Friend Class GdiCanvas : Implements ICanvas
        Private ReadOnly g As Graphics, k As Single, dpi As Single
        Sub New(g As Graphics, dpi As Single)
            Me.g = g : Me.dpi = dpi : k = dpi / 100
            g.PageUnit = GraphicsUnit.Pixel
        End Sub
        Private Function S(r As RectangleF) As RectangleF
            Return New RectangleF(r.X * k, r.Y * k, r.Width * k, r.Height * k)
        End Function
        Public Sub Fill(r As RectangleF, c As Color) Implements ICanvas.Fill
            Using b As New SolidBrush(c)
                g.FillRectangle(b, S(r))
            End Using
        End Sub
        Public Sub Line(a As PointF, b As PointF, c As Color, w As Single) Implements ICanvas.Line
            Using p As New Pen(c, Math.Max(1, w * dpi / 96))
                g.DrawLine(p, a.X * k, a.Y * k, b.X * k, b.Y * k)
            End Using
        End Sub
        Public Sub Text(r As RectangleF, s1 As String, f As Font, c As Color, a As TextAlignment, wrap As Boolean) Implements ICanvas.Text
            Using fnt As New Font(f.FontFamily, f.SizeInPoints * dpi / 72, f.Style, GraphicsUnit.Pixel), b As New SolidBrush(c), sf = PageDraw.Format(a, wrap)
                g.DrawString(s1, fnt, b, S(r), sf)
            End Using
        End Sub
        Public Sub Picture(r As RectangleF, img As Image) Implements ICanvas.Picture
            g.DrawImage(img, S(r))
        End Sub
    End Class

    ''' Prints built pages through the framework's printing.
    Friend Class PageDocument : Inherits PrintDocument
        Private ReadOnly pages As List(Of Page)
        Private index As Integer
        Sub New(pages As List(Of Page))
            Me.pages = pages
            If pages.Count > 0 Then
                DefaultPageSettings.PaperSize = New PaperSize("Report", CInt(pages(0).Width), CInt(pages(0).Height))
                DefaultPageSettings.Margins = New Margins(0, 0, 0, 0)
            End If
        End Sub
        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            MyBase.OnBeginPrint(e)
            index = If(PrinterSettings.PrintRange = PrintRange.SomePages, Math.Max(0, PrinterSettings.FromPage - 1), 0)
        End Sub
        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            If index >= pages.Count Then Return
            Dim g = e.Graphics
            Dim dpi = g.DpiX
            g.TranslateTransform(-e.PageSettings.HardMarginX * dpi / 100, -e.PageSettings.HardMarginY * dpi / 100)
            PageDraw.Draw(pages(index), New GdiCanvas(g, dpi))
            index += 1
            Dim last = If(PrinterSettings.PrintRange = PrintRange.SomePages, Math.Min(pages.Count, PrinterSettings.ToPage), pages.Count)
            e.HasMorePages = index < last
        End Sub
    End Class

    Friend Class PdfCanvas : Implements ICanvas
        Private ReadOnly g As XGraphics
        Private Const K As Double = 0.72
        Sub New(g As XGraphics)
            Me.g = g
        End Sub
        Private Shared Function R(x As RectangleF) As XRect
            Return New XRect(x.X * K, x.Y * K, x.Width * K, x.Height * K)
        End Function
        Public Sub Fill(x As RectangleF, c As Color) Implements ICanvas.Fill
            g.DrawRectangle(New XSolidBrush(XColor.FromArgb(c.ToArgb())), R(x))
        End Sub
        Public Sub Line(a As PointF, b As PointF, c As Color, w As Single) Implements ICanvas.Line
            g.DrawLine(New XPen(XColor.FromArgb(c.ToArgb()), w * 0.75), a.X * K, a.Y * K, b.X * K, b.Y * K)
        End Sub
        ''' <summary>
        ''' The wrap argument is ignored here. Text is split only at its own line feeds, and each
        ''' line is drawn in one row one font height tall, so long lines are not word-wrapped in the
        ''' PDF as XtraPrinting wraps them.
        ''' </summary>
        Public Sub Text(x As RectangleF, s As String, f As Font, c As Color, a As TextAlignment, wrap As Boolean) Implements ICanvas.Text
            Dim st = If(f.Bold, XFontStyle.Bold, XFontStyle.Regular) Or If(f.Italic, XFontStyle.Italic, XFontStyle.Regular)
            Dim xf As New XFont(f.FontFamily.Name, f.SizeInPoints, st, New XPdfFontOptions(PdfFontEncoding.Unicode))
            Dim sf = PageDraw.Format(a, wrap)
            Dim fmt As New XStringFormat With {.Alignment = CType(CInt(sf.Alignment), XStringAlignment), .LineAlignment = CType(CInt(sf.LineAlignment), XLineAlignment)}
            Dim lines = s.Replace(vbCr, "").Split(ChrW(10))
            Dim lh = xf.GetHeight()
            Dim rr = R(x)
            Dim top = rr.Y
            If fmt.LineAlignment = XLineAlignment.Center Then top = rr.Y + (rr.Height - lh * lines.Length) / 2
            If fmt.LineAlignment = XLineAlignment.Far Then top = rr.Bottom - lh * lines.Length
            fmt.LineAlignment = XLineAlignment.Near
            For i = 0 To lines.Length - 1
                g.DrawString(lines(i), xf, New XSolidBrush(XColor.FromArgb(c.ToArgb())), New XRect(rr.X, top + i * lh, rr.Width, lh), fmt)
            Next
        End Sub
        Public Sub Picture(x As RectangleF, img As Image) Implements ICanvas.Picture
            Dim ms As New MemoryStream
            img.Save(ms, Imaging.ImageFormat.Png)
            Dim bytes = ms.ToArray()
            g.DrawImage(XImage.FromStream(Function() New MemoryStream(bytes)), R(x))
        End Sub
    End Class

    ''' Finds the system's font files for the PDF by family and style (by file name), falling back to DejaVu Sans.
    Friend Class FontFiles : Implements PdfSharpCore.Fonts.IFontResolver
        Private Shared ReadOnly files As New Dictionary(Of String, String)
        Shared Sub New()
            For Each d In {"/usr/share/fonts", "/usr/local/share/fonts", Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".fonts"), Environment.GetFolderPath(Environment.SpecialFolder.Fonts)}
                If String.IsNullOrEmpty(d) OrElse Not Directory.Exists(d) Then Continue For
                For Each f In Directory.EnumerateFiles(d, "*.*", SearchOption.AllDirectories).Where(Function(x) x.EndsWith(".ttf", StringComparison.OrdinalIgnoreCase) OrElse x.EndsWith(".otf", StringComparison.OrdinalIgnoreCase))
                    Dim k = Norm(Path.GetFileNameWithoutExtension(f))
                    If Not files.ContainsKey(k) Then files(k) = f
                Next
            Next
        End Sub
        Private Shared Function Norm(s As String) As String
            Return New String(s.ToLowerInvariant().Where(AddressOf Char.IsLetterOrDigit).ToArray())
        End Function
        Public Function ResolveTypeface(familyName As String, isBold As Boolean, isItalic As Boolean) As PdfSharpCore.Fonts.FontResolverInfo Implements PdfSharpCore.Fonts.IFontResolver.ResolveTypeface
            Dim styles = If(isBold AndAlso isItalic, {"bolditalic", "boldoblique"}, If(isBold, {"bold"}, If(isItalic, {"italic", "oblique"}, {"", "regular", "book", "roman"})))
            For Each fam In {familyName, "DejaVu Sans", "Liberation Sans", "Arial"}
                Dim b = Norm(If(fam, ""))
                For Each st In styles
                    If files.ContainsKey(b & st) Then Return New PdfSharpCore.Fonts.FontResolverInfo(b & st)
                Next
                For Each st In {"", "regular", "book", "roman"}
                    If files.ContainsKey(b & st) Then Return New PdfSharpCore.Fonts.FontResolverInfo(b & st, isBold, isItalic)
                Next
            Next
            Return New PdfSharpCore.Fonts.FontResolverInfo(files.Keys.First(), isBold, isItalic)
        End Function
        Public Function GetFont(faceName As String) As Byte() Implements PdfSharpCore.Fonts.IFontResolver.GetFont
            Return File.ReadAllBytes(files(faceName))
        End Function
        Public ReadOnly Property DefaultFontName As String Implements PdfSharpCore.Fonts.IFontResolver.DefaultFontName
            Get
                Return "DejaVu Sans"
            End Get
        End Property
    End Class

    Friend Module PdfWriter
        Sub Write(pages As List(Of Page), stream As Stream)
            If Not TypeOf PdfSharpCore.Fonts.GlobalFontSettings.FontResolver Is FontFiles Then PdfSharpCore.Fonts.GlobalFontSettings.FontResolver = New FontFiles
            If MigraDocCore.DocumentObjectModel.MigraDoc.DocumentObjectModel.Shapes.ImageSource.ImageSourceImpl Is Nothing Then
                MigraDocCore.DocumentObjectModel.MigraDoc.DocumentObjectModel.Shapes.ImageSource.ImageSourceImpl = New PdfSharpCore.Utils.ImageSharpImageSource(Of SixLabors.ImageSharp.PixelFormats.Rgba32)()
            End If
            Using doc As New PdfDocument()
                For Each p In pages
                    Dim pp = doc.AddPage()
                    pp.Width = XUnit.FromPoint(p.Width * 0.72) : pp.Height = XUnit.FromPoint(p.Height * 0.72)
                    Using g = XGraphics.FromPdfPage(pp)
                        PageDraw.Draw(p, New PdfCanvas(g))
                    End Using
                Next
                If pages.Count = 0 Then doc.AddPage()
                doc.Save(stream, False)
            End Using
        End Sub
    End Module
End Namespace
