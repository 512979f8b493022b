' Stand-in for the grid's printing (a preview of the rows as table pages, printable) and layout persistence
' (columns' order, visibility, width and sort as XML, in a file, a stream or the registry).
Imports System.Drawing.Printing
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace Global.DevExpress.XtraGrid
    ' Pages of the view's rows as a table; previewed as page images (so no printer is needed), printed through a PrintDocument.
    Friend NotInheritable Class GridPrinter
        Private Shared Function DrawPage(g As Graphics, b As Rectangle, rows As List(Of String()), widths As Integer(), ByRef index As Integer) As Boolean
            Using f As New Font("Arial", 8), hf As New Font("Arial", 8, FontStyle.Bold), sf As New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                Dim total = Math.Max(1, widths.Sum())
                Dim y = b.Top, lh = hf.Height + 4
                For r = 0 To rows.Count - 1
                    If r > 0 AndAlso r < index Then Continue For
                    If r > 0 AndAlso y + lh > b.Bottom Then Exit For
                    Dim cells = rows(r), x = b.Left
                    For i = 0 To cells.Length - 1
                        Dim w = If(cells.Length = 1, b.Width, If(i < widths.Length, CInt(widths(i) * b.Width / total), 0))
                        g.DrawString(cells(i), If(r = 0 OrElse cells.Length = 1, hf, f), Brushes.Black, New RectangleF(x, y, w - 2, lh), sf)
                        x += w
                    Next
                    y += lh
                    If r = 0 Then g.DrawLine(Pens.Black, b.Left, y - 1, b.Right, y - 1) Else index = r + 1
                Next
            End Using
            Return index < rows.Count
        End Function
        ''' <summary>
        ''' The preview is this stub's own window of page images with Print and Close buttons, not
        ''' the DevExpress print preview. Each page holds only the text of the visible columns, with
        ''' their widths scaled in proportion to the page width.
        ''' </summary>
        Public Shared Sub Preview(view As ColumnView, owner As IWin32Window)
            Dim rows = view.TextTable(), widths = view.VisibleColumns.Select(Function(c) c.Width).ToArray()
            Dim doc As New PrintDocument With {.DocumentName = view.Name}
            Dim index = 1
            AddHandler doc.BeginPrint, Sub() index = 1
            AddHandler doc.PrintPage, Sub(s, e) e.HasMorePages = DrawPage(e.Graphics, e.MarginBounds, rows, widths, index)
            Using f As New Form With {.Text = "Print Preview", .Width = 900, .Height = 700, .StartPosition = FormStartPosition.CenterParent}
                Dim pagesPanel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .FlowDirection = FlowDirection.TopDown, .WrapContents = False, .BackColor = Color.Gray}
                Dim more = True, pi = 1
                Do While more
                    Dim bmp As New Bitmap(827, 1169)
                    Using g = Graphics.FromImage(bmp)
                        g.Clear(Color.White)
                        more = DrawPage(g, New Rectangle(60, 60, 707, 1049), rows, widths, pi)
                    End Using
                    pagesPanel.Controls.Add(New PictureBox With {.Image = bmp, .Size = bmp.Size, .Margin = New Padding(10)})
                Loop
                Dim bar As New ToolStrip
                bar.Items.Add("Print", Nothing, Sub()
                                                    Try
                                                        doc.Print()
                                                    Catch ex As Exception
                                                        MessageBox.Show(ex.Message, f.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                                                    End Try
                                                End Sub)
                bar.Items.Add("Close", Nothing, Sub() f.Close())
                f.Controls.Add(pagesPanel) : f.Controls.Add(bar)
                f.ShowDialog(owner)
            End Using
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Base
    Partial Public MustInherit Class ColumnView
        ' A path under HKEY_CURRENT_USER (or starting with a hive name); the layout is its "Layout" value.
        Public Sub SaveLayoutToRegistry(path As String)
            ' The stored XML is this stub's own View/Filter/Column shape, not the XtraSerializer
            ' layout that DevExpress writes. A layout saved by one therefore cannot be restored by
            ' the other.
            Using k = OpenKey(path, True)
                k?.SetValue("Layout", LayoutXml().ToString())
            End Using
        End Sub
        Public Sub RestoreLayoutFromRegistry(path As String)
            Using k = OpenKey(path, False)
                Dim s = TryCast(k?.GetValue("Layout"), String)
                If Not String.IsNullOrEmpty(s) Then ApplyLayoutXml(XElement.Parse(s))
            End Using
        End Sub
        Private Shared Function OpenKey(path As String, write As Boolean) As Microsoft.Win32.RegistryKey
            Dim root = Microsoft.Win32.Registry.CurrentUser
            Dim p = path.Trim("\"c)
            For Each hive In {Microsoft.Win32.Registry.CurrentUser, Microsoft.Win32.Registry.LocalMachine}
                If p.StartsWith(hive.Name & "\", StringComparison.OrdinalIgnoreCase) Then root = hive : p = p.Substring(hive.Name.Length + 1)
            Next
            Return If(write, root.CreateSubKey(p), root.OpenSubKey(p))
        End Function
        Private Function LayoutXml() As XElement
            Return New XElement("View", New XAttribute("Name", If(Name, "")),
                                New XElement("Filter", If(ReferenceEquals(ActiveFilterCriteria, Nothing), "", ActiveFilterCriteria.ToString())),
                                Columns.Select(Function(c) New XElement("Column", New XAttribute("Name", If(c.Name, "")), New XAttribute("FieldName", c.FieldName),
                                    New XAttribute("Visible", c.Visible), New XAttribute("VisibleIndex", c.VisibleIndex), New XAttribute("Width", c.Width),
                                    New XAttribute("SortOrder", SortInfo.OrderOf(c).ToString()), New XAttribute("SortIndex", SortInfo.ToList().FindIndex(Function(si) si.Column Is c)), New XAttribute("GroupIndex", c.GroupIndex))))
        End Function
        Private Sub ApplyLayoutXml(x As XElement)
            BeginUpdate()
            Try
                Dim sorts As New List(Of KeyValuePair(Of Integer, GridColumnSortInfo))
                For Each e In x.Elements("Column")
                    Dim c = If(Columns.FirstOrDefault(Function(cc) cc.Name <> "" AndAlso cc.Name = CStr(e.Attribute("Name"))), Columns(CStr(e.Attribute("FieldName"))))
                    If c Is Nothing Then Continue For
                    c.Width = CInt(e.Attribute("Width"))
                    c.Visible = CBool(e.Attribute("Visible"))
                    c.RawIndex = If(c.Visible, CInt(e.Attribute("VisibleIndex")), -1)
                    c.GroupIndex = CInt(e.Attribute("GroupIndex"))
                    Dim so = CType([Enum].Parse(GetType(ColumnSortOrder), CStr(e.Attribute("SortOrder"))), ColumnSortOrder)
                    If so <> ColumnSortOrder.None Then sorts.Add(New KeyValuePair(Of Integer, GridColumnSortInfo)(CInt(e.Attribute("SortIndex")), New GridColumnSortInfo(c, so)))
                Next
                SortInfo.Clear()
                SortInfo.AddRange(sorts.OrderBy(Function(s) s.Key).Select(Function(s) s.Value).ToArray())
                Dim f = CStr(x.Element("Filter"))
                If Not String.IsNullOrEmpty(f) Then ActiveFilterCriteria = CriteriaOperator.Parse(f)
            Finally
                EndUpdate()
            End Try
        End Sub
    End Class
End Namespace
