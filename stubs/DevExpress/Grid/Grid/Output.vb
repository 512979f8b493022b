' Stand-in for the grid's printing (a PrintPreviewDialog of the rows as a table) and layout persistence
' (columns' order, visibility, width and sort as XML, in a file, a stream or the registry).
Imports System.Drawing.Printing
Imports System.Xml.Linq
Imports DevExpress.Data
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base

Namespace Global.DevExpress.XtraGrid
    Friend NotInheritable Class GridPrinter
        Public Shared Function CreateDocument(view As ColumnView) As PrintDocument
            Dim doc As New PrintDocument With {.DocumentName = If(view?.Name, "Grid")}
            Dim rows = If(view Is Nothing, New List(Of String()), view.TextTable())
            Dim widths = If(view Is Nothing, New Integer() {}, view.VisibleColumns.Select(Function(c) c.Width).ToArray())
            Dim index = 1
            AddHandler doc.BeginPrint, Sub() index = 1
            AddHandler doc.PrintPage, Sub(s, e)
                                          Dim b = e.MarginBounds
                                          Using f As New Font("Arial", 8), hf As New Font("Arial", 8, FontStyle.Bold)
                                              Dim total = Math.Max(1, widths.Sum())
                                              Dim xs = widths.Select(Function(w) CInt(w * b.Width / total)).ToArray()
                                              Dim y = b.Top, lh = hf.Height + 4
                                              Dim drawRow = Sub(cells As String(), font As Font)
                                                                Dim x = b.Left
                                                                For i = 0 To cells.Length - 1
                                                                    Dim w = If(cells.Length = 1, b.Width, If(i < xs.Length, xs(i), 0))
                                                                    e.Graphics.DrawString(cells(i), font, Brushes.Black, New RectangleF(x, y, w - 2, lh), New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap})
                                                                    x += w
                                                                Next
                                                                y += lh
                                                            End Sub
                                              If rows.Count > 0 Then drawRow(rows(0), hf) : e.Graphics.DrawLine(Pens.Black, b.Left, y - 1, b.Right, y - 1)
                                              Do While index < rows.Count AndAlso y + lh <= b.Bottom
                                                  drawRow(rows(index), If(rows(index).Length = 1 AndAlso widths.Length > 1, hf, f))
                                                  index += 1
                                              Loop
                                          End Using
                                          e.HasMorePages = index < rows.Count
                                      End Sub
            Return doc
        End Function
        Public Shared Sub Preview(view As ColumnView, owner As IWin32Window)
            Using doc = CreateDocument(view), dlg As New PrintPreviewDialog With {.Document = doc, .Width = 900, .Height = 700}
                dlg.ShowDialog(owner)
            End Using
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraGrid.Views.Base
    Partial Public MustInherit Class ColumnView
        ' A path under HKEY_CURRENT_USER (or starting with a hive name); the layout is its "Layout" value.
        Public Sub SaveLayoutToRegistry(path As String)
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
