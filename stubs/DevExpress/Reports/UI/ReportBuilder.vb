' Stand-in for the XtraReports document engine: binds each band to its data rows and lays the filled controls out on pages.
Imports DevExpress.XtraPrinting

Namespace Global.DevExpress.XtraReports.UI
    Friend Class RowCtx
        Public Row As Object
        Public Rows As IList(Of Object)
        Public Scope As IList(Of Object)
        Public Parent As RowCtx
        Public Level As XtraReportBase
    End Class

    Friend Class ReportBuilder
        Private ReadOnly R As XtraReport
        Private ReadOnly pages As New List(Of Page)
        Private pg As Page
        Private y, contentTop, contentBottom, pageW, pageH, mL, mT, mB As Single
        Private col As Integer, colTop, colH As Single
        Private pendingHeader As Boolean
        Private lastCtx As RowCtx
        Private ReadOnly pageRows As New Dictionary(Of XtraReportBase, List(Of Object))
        Private ReadOnly savedText As New Dictionary(Of XRControl, String)
        Private Shared measure As Graphics = Graphics.FromImage(New Bitmap(1, 1))

        Sub New(report As XtraReport)
            R = report
        End Sub

        Function Build() As List(Of Page)
            Dim k = 100 / R.Dpi
            pageW = R.PageWidth * k : pageH = R.PageHeight * k
            If R.Landscape AndAlso pageW < pageH Then
                Dim t = pageW : pageW = pageH : pageH = t
            End If
            mL = R.Margins.Left * k : mT = R.Margins.Top * k : mB = R.Margins.Bottom * k
            If Not R.FireBeforePrint() Then Return pages
            Try
                lastCtx = New RowCtx With {.Level = R, .Rows = New List(Of Object), .Scope = New List(Of Object)}
                NewPage()
                PrintLevel(R, Nothing)
                FlushColumns()
                FinishPage()
            Finally
                For Each kv In savedText
                    kv.Key.Text = kv.Value
                Next
                R.CurrentRow = Nothing
            End Try
            For i = 0 To pages.Count - 1
                For Each it In pages(i).Items.Where(Function(x) x.PageInfo <> PageInfo.None)
                    it.Text = PageInfoText(it, i + 1, pages.Count)
                Next
            Next
            R.FireAfterPrint()
            Return pages
        End Function

        Private Shared Function PageInfoText(it As PageItem, n As Integer, total As Integer) As String
            Dim f = it.Format
            Select Case it.PageInfo
                Case PageInfo.DateTime
                    Return If(String.IsNullOrEmpty(f), Now.ToString(), If(f.Contains("{"), String.Format(f, Now), Now.ToString(f)))
                Case PageInfo.UserName
                    Return If(String.IsNullOrEmpty(f), Environment.UserName, String.Format(f, Environment.UserName))
                Case PageInfo.NumberOfTotal
                    Return String.Format(If(String.IsNullOrEmpty(f), "{0} / {1}", f), n, total)
                Case Else
                    Return String.Format(If(String.IsNullOrEmpty(f), "{0}", f), n)
            End Select
        End Function

        ' ---- pages ----
        Private Function BandHeight(b As Band) As Single
            Return If(b Is Nothing OrElse Not b.Visible, 0, b.HeightF * 100 / b.Dpi)
        End Function
        Private Sub NewPage()
            If pg IsNot Nothing Then FinishPage()
            pg = New Page(pageW, pageH)
            pages.Add(pg)
            For Each l In pageRows.Values
                l.Clear()
            Next
            PrintAt(R.Bands(BandKind.TopMargin), lastCtx, mL, 0)
            contentBottom = pageH - mB - BandHeight(R.Bands(BandKind.PageFooter))
            y = mT
            ' On the first page the report header comes before the page header.
            pendingHeader = pages.Count = 1 AndAlso R.Bands(BandKind.ReportHeader) IsNot Nothing
            ' PrintOn is never read, so the page header prints on every page, unlike DevExpress,
            ' which can leave it off the pages that hold the report header or footer.
            If Not pendingHeader Then y += PrintAt(R.Bands(BandKind.PageHeader), lastCtx, mL, y)
            contentTop = y
        End Sub
        Private Sub FinishPage()
            If pendingHeader Then PrintBand(Nothing, lastCtx)
            PrintAt(R.Bands(BandKind.PageFooter), lastCtx, mL, contentBottom)
            PrintAt(R.Bands(BandKind.BottomMargin), lastCtx, mL, pageH - mB)
        End Sub
        Private Sub FlushColumns()
            If col > 0 Then y = colTop + colH
            col = 0 : colH = 0
        End Sub

        ' Prints a band at a fixed place; returns its height.
        Private Function PrintAt(b As Band, ctx As RowCtx, x As Single, top As Single) As Single
            If b Is Nothing OrElse Not b.Visible OrElse Not b.FireBeforePrint() Then Return 0
            Dim items As New List(Of PageItem)
            Dim h = Math.Max(BandHeight(b), Layout(b.Controls, ctx, 0, 0, items))
            Place(items, x, top)
            b.FireAfterPrint()
            Return h
        End Function
        Private Sub Place(items As List(Of PageItem), dx As Single, dy As Single)
            For Each it In items
                it.Bounds.Offset(dx, dy) : it.TextBounds.Offset(dx, dy)
                it.LineFrom = New PointF(it.LineFrom.X + dx, it.LineFrom.Y + dy) : it.LineTo = New PointF(it.LineTo.X + dx, it.LineTo.Y + dy)
                If it.Bars IsNot Nothing Then it.Bars = it.Bars.Select(Function(r) New RectangleF(r.X + dx, r.Y + dy, r.Width, r.Height)).ToList()
                pg.Items.Add(it)
            Next
        End Sub

        ' Prints a band in the flow of the page, breaking pages and filling detail columns.
        Private Sub PrintBand(b As Band, ctx As RowCtx, Optional blank As Boolean = False)
            If pendingHeader AndAlso Not (b IsNot Nothing AndAlso b.Kind = BandKind.ReportHeader AndAlso b.Parent Is R) Then
                pendingHeader = False
                y += PrintAt(R.Bands(BandKind.PageHeader), lastCtx, mL, y)
            End If
            If b Is Nothing OrElse Not b.Visible Then Return
            R.CurrentRow = ctx
            If Not blank AndAlso Not b.FireBeforePrint() Then Return
            Dim items As New List(Of PageItem)
            Dim h = Math.Max(BandHeight(b), If(blank, 0, Layout(b.Controls, ctx, 0, 0, items)))
            Dim d = TryCast(b, DetailBand)
            Dim mc = If(d IsNot Nothing AndAlso d.MultiColumn.Mode <> MultiColumnMode.None AndAlso d.MultiColumn.ColumnCount > 1, d.MultiColumn, Nothing)
            If mc IsNot Nothing Then
                Dim sp = mc.ColumnSpacing * 100 / b.Dpi
                Dim w = If(mc.ColumnWidth > 0, mc.ColumnWidth * 100 / b.Dpi, (pageW - mL - R.Margins.Right * 100 / R.Dpi - sp * (mc.ColumnCount - 1)) / mc.ColumnCount)
                If col = 0 Then
                    If y + h > contentBottom AndAlso y > contentTop Then NewPage()
                    colTop = y
                End If
                ' Columns fill across and then down here whatever MultiColumn.Layout says, while
                ' DevExpress with DownThenAcross fills one column to the bottom before starting
                ' the next.
                Place(items, mL + col * (w + sp), colTop)
                colH = Math.Max(colH, h)
                col += 1
                If col >= mc.ColumnCount Then FlushColumns()
            Else
                FlushColumns()
                ' Band PageBreak values are not read, so a new page starts only when the band does
                ' not fit, whereas DevExpress also breaks before or after a band when asked.
                If y + h > contentBottom AndAlso y > contentTop Then NewPage()
                Place(items, mL, y)
                y += h
            End If
            If Not blank Then b.FireAfterPrint()
        End Sub

        ' ---- data ----
        Private Class Grp
            Public Level As Integer, Header As GroupHeaderBand, Footer As GroupFooterBand, Fields As New List(Of GroupField)
        End Class

        Private Sub PrintLevel(lvl As XtraReportBase, parent As RowCtx)
            Dim rows = GetRows(lvl, parent)
            If TypeOf lvl Is DetailReportBand AndAlso rows.Count = 0 Then Return
            Dim levels = lvl.Bands.OfType(Of GroupHeaderBand).Select(Function(g) g.Level).Union(lvl.Bands.OfType(Of GroupFooterBand).Select(Function(g) g.Level)).OrderByDescending(Function(l) l)
            Dim groups = levels.Select(Function(l) New Grp With {.Level = l, .Header = lvl.Bands.OfType(Of GroupHeaderBand).FirstOrDefault(Function(g) g.Level = l), .Footer = lvl.Bands.OfType(Of GroupFooterBand).FirstOrDefault(Function(g) g.Level = l)}).ToList()
            For Each g In groups.Where(Function(x) x.Header IsNot Nothing)
                g.Fields.AddRange(g.Header.GroupFields)
            Next
            rows = Sorted(rows, groups.SelectMany(Function(g) g.Fields).Concat(lvl.Bands.OfType(Of DetailBand).SelectMany(Function(d) d.SortFields)), lvl, parent)
            If Not pageRows.ContainsKey(lvl) Then pageRows(lvl) = New List(Of Object)
            Dim detail = lvl.Bands(BandKind.Detail)
            Dim ctxOf = Function(i As Integer, scope As IList(Of Object)) New RowCtx With {.Row = If(i >= 0 AndAlso i < rows.Count, rows(i), Nothing), .Rows = rows, .Scope = scope, .Parent = parent, .Level = lvl}
            lastCtx = ctxOf(0, rows)
            PrintBand(lvl.Bands(BandKind.ReportHeader), lastCtx)
            If lvl Is R Then
                For j = 1 To R.ReportPrintOptions.BlankDetailCount
                    PrintBand(detail, lastCtx, True)
                Next
            End If
            Dim starts(groups.Count - 1) As Integer
            For i = 0 To rows.Count - 1
                Dim ch = If(i = 0, 0, Changed(groups, rows, i, lvl, parent))
                If i > 0 Then
                    For g = groups.Count - 1 To ch Step -1
                        PrintBand(groups(g).Footer, ctxOf(i - 1, Slice(rows, starts(g), i - 1)))
                    Next
                End If
                For g = ch To groups.Count - 1
                    starts(g) = i
                    Dim e = i
                    While e + 1 < rows.Count AndAlso Changed(groups, rows, e + 1, lvl, parent) > g
                        e += 1
                    End While
                    ' RepeatEveryPage is not read here, so a group header prints once per group
                    ' even when the group spans pages, unlike DevExpress, which repeats it on each
                    ' page.
                    PrintBand(groups(g).Header, ctxOf(i, Slice(rows, i, e)))
                Next
                lastCtx = ctxOf(i, rows)
                pageRows(lvl).Add(rows(i))
                PrintBand(detail, lastCtx)
                For Each sub1 In lvl.Bands.OfType(Of DetailReportBand).OrderBy(Function(b) b.Level).ToList()
                    PrintLevel(sub1, lastCtx)
                Next
            Next
            If rows.Count > 0 Then
                For g = groups.Count - 1 To 0 Step -1
                    PrintBand(groups(g).Footer, ctxOf(rows.Count - 1, Slice(rows, starts(g), rows.Count - 1)))
                Next
            End If
            lastCtx = ctxOf(rows.Count - 1, rows)
            PrintBand(lvl.Bands(BandKind.ReportFooter), lastCtx)
        End Sub

        Private Shared Function Slice(rows As IList(Of Object), a As Integer, b As Integer) As IList(Of Object)
            Return rows.Skip(a).Take(b - a + 1).ToList()
        End Function

        ' Index of the outermost group whose key changes between row i-1 and row i (groups.Count when none).
        Private Function Changed(groups As List(Of Grp), rows As IList(Of Object), i As Integer, lvl As XtraReportBase, parent As RowCtx) As Integer
            Dim a As New RowCtx With {.Row = rows(i - 1), .Rows = rows, .Scope = rows, .Parent = parent, .Level = lvl}
            Dim b As New RowCtx With {.Row = rows(i), .Rows = rows, .Scope = rows, .Parent = parent, .Level = lvl}
            For g = 0 To groups.Count - 1
                If groups(g).Fields.Any(Function(f) Expr.Compare(GetValue(a, f.FieldName), GetValue(b, f.FieldName)) <> 0) Then Return g
            Next
            Return groups.Count
        End Function

        Private Function Sorted(rows As IList(Of Object), fields As IEnumerable(Of GroupField), lvl As XtraReportBase, parent As RowCtx) As IList(Of Object)
            Dim fs = fields.Where(Function(f) f.SortOrder <> XRColumnSortOrder.None AndAlso Not String.IsNullOrEmpty(f.FieldName)).ToList()
            If fs.Count = 0 Then Return rows
            Dim cmp = Function(x As Object, z As Object) As Integer
                          For Each f In fs
                              Dim c = Expr.Compare(GetValue(New RowCtx With {.Row = x, .Level = lvl, .Parent = parent, .Rows = rows, .Scope = rows}, f.FieldName), GetValue(New RowCtx With {.Row = z, .Level = lvl, .Parent = parent, .Rows = rows, .Scope = rows}, f.FieldName))
                              If c <> 0 Then Return If(f.SortOrder = XRColumnSortOrder.Descending, -c, c)
                          Next
                          Return 0
                      End Function
            Dim idx = Enumerable.Range(0, rows.Count).ToList()
            idx.Sort(Function(p, q)
                         Dim c = cmp(rows(p), rows(q))
                         Return If(c <> 0, c, p.CompareTo(q))
                     End Function)
            Return idx.Select(Function(i) rows(i)).ToList()
        End Function

        Private Function GetRows(lvl As XtraReportBase, parent As RowCtx) As IList(Of Object)
            Dim src As Object
            If TypeOf lvl Is DetailReportBand AndAlso parent IsNot Nothing AndAlso (lvl.DataSource Is Nothing OrElse lvl.DataSource Is parent.Level.DataSource) Then
                src = Nothing
                Dim path = StripMember(lvl.DataMember, parent.Level.DataMember)
                If Not String.IsNullOrEmpty(path) Then TryPath(parent.Row, path, src)
            Else
                src = ListOf(lvl.DataSource, lvl.DataMember)
            End If
            Dim rows As New List(Of Object)
            If src Is Nothing Then
                ' PrintOnEmptyDataSource is never read, so the report body is built even for an
                ' empty source; in DevExpress, setting it to False prints nothing in that case.
                If lvl Is R AndAlso R.DataSource Is Nothing Then rows.AddRange(Enumerable.Repeat(Of Object)(Nothing, R.ReportPrintOptions.DetailCountOnEmptyDataSource))
            ElseIf TypeOf src Is IEnumerable AndAlso Not TypeOf src Is String Then
                rows.AddRange(CType(src, IEnumerable).Cast(Of Object))
            Else
                rows.Add(src)
            End If
            If Not String.IsNullOrWhiteSpace(lvl.FilterString) Then
                rows = rows.Where(Function(x) Expr.Truthy(Expr.Eval(lvl.FilterString, Me, New RowCtx With {.Row = x, .Level = lvl, .Parent = parent, .Rows = rows, .Scope = rows}))).ToList()
            End If
            Return rows
        End Function

        Private Shared Function ListOf(ds As Object, dm As String) As Object
            If ds Is Nothing Then Return Nothing
            Dim set1 = TryCast(ds, DataSet)
            If set1 IsNot Nothing Then
                If set1.Tables.Count = 0 Then Return Nothing
                Dim parts = If(dm, "").Split("."c)
                Dim t = If(parts(0) <> "" AndAlso set1.Tables.Contains(parts(0)), set1.Tables(parts(0)), set1.Tables(0))
                Return t.DefaultView
            End If
            If TypeOf ds Is IListSource Then ds = CType(ds, IListSource).GetList()
            If Not String.IsNullOrEmpty(dm) AndAlso Not TypeOf ds Is IEnumerable Then
                Dim v As Object = Nothing
                If TryPath(ds, dm, v) Then Return v
            End If
            Return ds
        End Function

        Private Shared Function StripMember(path As String, prefix As String) As String
            If Not String.IsNullOrEmpty(prefix) AndAlso path IsNot Nothing AndAlso path.StartsWith(prefix & ".", StringComparison.OrdinalIgnoreCase) Then Return path.Substring(prefix.Length + 1)
            Return path
        End Function

        Friend Shared Function TryPath(obj As Object, path As String, ByRef result As Object) As Boolean
            result = obj
            For Each part In path.Split("."c)
                If result Is Nothing OrElse TypeOf result Is DBNull Then result = Nothing : Return True
                Dim dr = TryCast(result, DataRow)
                If dr IsNot Nothing Then
                    If Not dr.Table.Columns.Contains(part) Then Return False
                    result = dr(part)
                    Continue For
                End If
                Dim p = TypeDescriptor.GetProperties(result).Find(part, True)
                If p Is Nothing Then Return False
                result = p.GetValue(result)
            Next
            If TypeOf result Is DBNull Then result = Nothing
            Return True
        End Function

        Friend Function GetValue(ctx As RowCtx, member As String) As Object
            If ctx Is Nothing OrElse String.IsNullOrEmpty(member) Then Return Nothing
            If member.StartsWith("Parameters.", StringComparison.OrdinalIgnoreCase) Then
                Dim p = R.Parameters(member.Substring(11))
                Return If(p Is Nothing, Nothing, p.Value)
            End If
            member = StripMember(member, ctx.Level.DataMember)
            Dim cf = R.CalculatedFields(member)
            If cf IsNot Nothing Then Return Expr.Eval(cf.Expression, Me, ctx)
            Dim v As Object = Nothing
            If ctx.Row IsNot Nothing Then
                If TryPath(ctx.Row, member, v) Then Return v
                ' A path may start with the list's name (the row's class), as in "cliente.gid".
                Dim n = ctx.Row.GetType().Name & "."
                If member.StartsWith(n, StringComparison.OrdinalIgnoreCase) AndAlso TryPath(ctx.Row, member.Substring(n.Length), v) Then Return v
            End If
            Return GetValue(ctx.Parent, member)
        End Function

        ' ---- controls ----
        Private Shared Function Fmt(v As Object, f As String) As String
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If String.IsNullOrEmpty(f) Then Return Convert.ToString(v)
            If f.Contains("{") Then Return String.Format(f, v)
            Dim fo = TryCast(v, IFormattable)
            Return If(fo Is Nothing, Convert.ToString(v), fo.ToString(f, Nothing))
        End Function

        Private Function Summary(lbl As XRLabel, b As XRBinding, ctx As RowCtx) As String
            Dim s = lbl.Summary
            Dim scope = If(s.Running = SummaryRunning.Page, If(pageRows.ContainsKey(ctx.Level), pageRows(ctx.Level), New List(Of Object)), If(s.Running = SummaryRunning.Group, ctx.Scope, ctx.Rows))
            Dim sctx As New RowCtx With {.Row = ctx.Row, .Rows = ctx.Rows, .Scope = scope, .Parent = ctx.Parent, .Level = ctx.Level}
            Dim cf = R.CalculatedFields(StripMember(b.DataMember, ctx.Level.DataMember))
            Dim f = If(String.IsNullOrEmpty(s.FormatString), b.FormatString, s.FormatString)
            If cf IsNot Nothing AndAlso Expr.IsAggregate(cf.Expression) Then Return Fmt(Expr.Eval(cf.Expression, Me, sctx), f)
            Dim vals = scope.Select(Function(x) GetValue(New RowCtx With {.Row = x, .Rows = ctx.Rows, .Scope = scope, .Parent = ctx.Parent, .Level = ctx.Level}, b.DataMember)).Where(Function(v) v IsNot Nothing).ToList()
            Return Fmt(Expr.Aggregate(s.Func.ToString(), vals, scope.Count), f)
        End Function

        ' Fills and lays out controls relative to (ox, oy); returns the bottom of the lowest one.
        Private Function Layout(ctrls As XRControlCollection, ctx As RowCtx, ox As Single, oy As Single, items As List(Of PageItem)) As Single
            Dim bottom = 0.0F
            For Each c In ctrls.ToList()
                Dim image As Object = Nothing
                For Each b In c.DataBindings
                    Dim v = If(TypeOf b.DataSource Is Parameters.Parameter, CType(b.DataSource, Parameters.Parameter).Value, GetValue(ctx, b.DataMember))
                    Select Case b.PropertyName.ToLowerInvariant()
                        Case "text"
                            If Not savedText.ContainsKey(c) Then savedText(c) = c.Text
                            Dim lbl = TryCast(c, XRLabel)
                            c.Text = If(lbl IsNot Nothing AndAlso lbl.Summary IsNot Nothing AndAlso lbl.Summary.Running <> SummaryRunning.None, Summary(lbl, b, ctx), Fmt(v, If(b.FormatString, c.TextFormatString)))
                        Case "image", "imageurl", "imagesource"
                            image = v
                        Case "tag"
                            c.Tag = v
                    End Select
                Next
                If Not c.Visible OrElse Not c.FireBeforePrint() OrElse Not c.Visible Then Continue For
                Dim k = 100 / c.Dpi
                Dim it As New PageItem With {.Bounds = New RectangleF(ox + c.LeftF * k, oy + c.TopF * k, c.WidthF * k, c.HeightF * k), .Font = c.Font,
                    .ForeColor = If(c.ForeColor.IsEmpty, Color.Black, c.ForeColor), .BackColor = c.BackColor, .Borders = c.Borders, .BorderColor = c.BorderColor,
                    .BorderWidth = c.BorderWidth, .Align = c.TextAlignment, .WordWrap = c.WordWrap}
                Dim pad = c.Padding, pk = If(pad.Dpi > 0, 100 / pad.Dpi, k)
                it.TextBounds = New RectangleF(it.Bounds.X + pad.Left * pk, it.Bounds.Y + pad.Top * pk, it.Bounds.Width - (pad.Left + pad.Right) * pk, it.Bounds.Height - (pad.Top + pad.Bottom) * pk)
                items.Add(it)
                If TypeOf c Is XRPageInfo Then
                    Dim pi = CType(c, XRPageInfo)
                    it.PageInfo = pi.PageInfo : it.Format = If(pi.TextFormatString, pi.Format)
                    If pi.PageInfo = PageInfo.None Then it.Text = c.Text
                ElseIf TypeOf c Is XRPictureBox Then
                    Dim p = CType(c, XRPictureBox)
                    it.Sizing = p.Sizing
                    If image Is Nothing Then image = If(CObj(p.Image), p.ImageUrl)
                    it.Image = ToImage(image)
                ElseIf TypeOf c Is XRBarCode Then
                    BarCodeItem(CType(c, XRBarCode), it, k)
                ElseIf TypeOf c Is XRLine Then
                    Dim r = it.Bounds, ln = CType(c, XRLine)
                    it.IsLine = True : it.BorderWidth = ln.LineWidth
                    Select Case ln.LineDirection
                        Case LineDirection.Vertical : it.LineFrom = New PointF(r.X + r.Width / 2, r.Top) : it.LineTo = New PointF(r.X + r.Width / 2, r.Bottom)
                        Case LineDirection.Slant : it.LineFrom = New PointF(r.Left, r.Bottom) : it.LineTo = New PointF(r.Right, r.Top)
                        Case LineDirection.BackSlant : it.LineFrom = New PointF(r.Left, r.Top) : it.LineTo = New PointF(r.Right, r.Bottom)
                        Case Else : it.LineFrom = New PointF(r.Left, r.Y + r.Height / 2) : it.LineTo = New PointF(r.Right, r.Y + r.Height / 2)
                    End Select
                Else
                    it.Text = c.Text
                    If c.CanGrow AndAlso Not String.IsNullOrEmpty(c.Text) Then
                        Using f As New Font(c.Font.FontFamily, c.Font.SizeInPoints * 100 / 72, c.Font.Style, GraphicsUnit.Pixel)
                            Dim need = measure.MeasureString(c.Text, f, CInt(Math.Max(1, it.TextBounds.Width))).Height
                            If need > it.TextBounds.Height + 1 Then
                                it.Bounds.Height += need - it.TextBounds.Height : it.TextBounds.Height = need
                            End If
                        End Using
                    End If
                End If
                If c.Controls.Count > 0 Then bottom = Math.Max(bottom, Layout(c.Controls, ctx, it.Bounds.X, it.Bounds.Y, items))
                bottom = Math.Max(bottom, it.Bounds.Bottom)
                c.FireAfterPrint()
            Next
            Return bottom
        End Function

        Private Shared Function ToImage(v As Object) As Image
            Try
                If TypeOf v Is Image Then Return CType(v, Image)
                If TypeOf v Is Byte() AndAlso CType(v, Byte()).Length > 0 Then Return Image.FromStream(New MemoryStream(CType(v, Byte())))
                ' A string is loaded only as an existing local file in this stub, while DevExpress
                ' also loads an ImageUrl given as a web address.
                If TypeOf v Is String AndAlso File.Exists(CStr(v)) Then Return Image.FromFile(CStr(v))
            Catch ex As ArgumentException
            End Try
            Return Nothing
        End Function

        Private Sub BarCodeItem(bc As XRBarCode, it As PageItem, k As Single)
            Dim els = If(bc.Symbology, New BarCode.Code128Generator()).Elements(bc.Text)
            Dim total = els.Sum()
            Dim r = it.TextBounds
            Dim textH = If(bc.ShowText, bc.Font.GetHeight(100), 0)
            Dim m = If(bc.AutoModule, r.Width / total, bc.Module * k)
            Dim x = r.X + Math.Max(0, (r.Width - m * total) / 2)
            it.Bars = New List(Of RectangleF)
            For i = 0 To els.Count - 1
                If i Mod 2 = 0 Then it.Bars.Add(New RectangleF(x, r.Y, els(i) * m, Math.Max(1, r.Height - textH)))
                x += els(i) * m
            Next
            If bc.ShowText Then
                it.Text = bc.Text
                it.TextBounds = New RectangleF(r.X, r.Bottom - textH, r.Width, textH)
                it.Align = TextAlignment.BottomCenter
            End If
        End Sub
    End Class
End Namespace
