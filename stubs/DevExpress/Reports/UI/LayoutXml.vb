' Stand-in for XtraReports layout files (.repx): a plain XML of the report's bands, controls, texts, positions, bindings and parameters.
Imports System.Globalization
Imports System.Reflection
Imports System.Xml.Linq
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace Global.DevExpress.XtraReports.UI
    Friend Module LayoutXml
        ''' <summary>
        ''' DataSource is never written to the layout, so a report saved here carries no data
        ''' source. XtraReports itself stores serializable data source components in its layout
        ''' files.
        ''' </summary>
        Private ReadOnly Skip As String() = {"Parent", "Tag", "DataSource", "Symbology", "Summary", "SizeF", "Width", "Height", "Image", "Padding", "Report", "Kind"}
        Private ReadOnly Inherited As String() = {"Font", "Dpi", "TextAlignment"}

        Private Function XrType(t As Type) As Type
            While t.Assembly IsNot GetType(XRControl).Assembly
                t = t.BaseType
            End While
            Return t
        End Function

        Private Function Props(t As Type) As IEnumerable(Of PropertyInfo)
            Return t.GetProperties(BindingFlags.Public Or BindingFlags.Instance).Where(Function(p) p.CanRead AndAlso p.CanWrite AndAlso p.GetIndexParameters().Length = 0 AndAlso
                p.DeclaringType.Assembly Is GetType(XRControl).Assembly AndAlso Not Skip.Contains(p.Name) AndAlso
                (p.PropertyType.IsPrimitive OrElse p.PropertyType.IsEnum OrElse p.PropertyType Is GetType(String) OrElse p.PropertyType Is GetType(Color) OrElse
                 p.PropertyType Is GetType(Font) OrElse p.PropertyType Is GetType(Printing.Margins)))
        End Function

        Private Function Str(v As Object) As String
            If TypeOf v Is Image Then
                Using ms As New MemoryStream
                    CType(v, Image).Save(ms, Imaging.ImageFormat.Png)
                    Return Convert.ToBase64String(ms.ToArray())
                End Using
            End If
            Return TypeDescriptor.GetConverter(v.GetType()).ConvertToInvariantString(v)
        End Function

        Private Function Parse(t As Type, s As String) As Object
            If t Is GetType(Image) Then Return Image.FromStream(New MemoryStream(Convert.FromBase64String(s)))
            If t Is GetType(Object) Then Return s
            Return TypeDescriptor.GetConverter(t).ConvertFromInvariantString(s)
        End Function

        ''' <summary>
        ''' Writes a schema of its own under an XtraReportsLayout root. This is not the XML that
        ''' XtraReports' SaveLayout produces, whose root element is XtraReportsLayoutSerializer.
        ''' </summary>
        Sub Save(r As XtraReport, stream As Stream)
            Call New XDocument(New XElement("XtraReportsLayout", New XAttribute("Version", "1"), ToXml(r))).Save(stream)
        End Sub

        Private Function ToXml(c As XRControl) As XElement
            Dim e As New XElement(If(TypeOf c Is XtraReport, "Report", If(TypeOf c Is Band, "Band", "Control")), New XAttribute("Type", XrType(c.GetType()).Name))
            For Each p In Props(c.GetType())
                Dim v = p.GetValue(c, Nothing)
                If v Is Nothing Then Continue For
                If c.Parent IsNot Nothing AndAlso Inherited.Contains(p.Name) AndAlso Equals(v, p.GetValue(c.Parent, Nothing)) Then Continue For
                e.SetAttributeValue(p.Name, Str(v))
            Next
            e.SetAttributeValue("Padding", c.Padding.ToString())
            Dim pb = TryCast(c, XRPictureBox)
            If pb IsNot Nothing AndAlso pb.Image IsNot Nothing Then e.SetAttributeValue("Image", Str(pb.Image))
            For Each b In c.DataBindings
                Dim prm = TryCast(b.DataSource, Parameter)
                e.Add(New XElement("Binding", New XAttribute("Property", b.PropertyName), New XAttribute("Member", If(prm IsNot Nothing, "Parameters." & prm.Name, If(b.DataMember, ""))), New XAttribute("Format", If(b.FormatString, ""))))
            Next
            Dim lbl = TryCast(c, XRLabel)
            If lbl IsNot Nothing AndAlso lbl.Summary IsNot Nothing Then e.Add(New XElement("Summary", New XAttribute("Running", lbl.Summary.Running), New XAttribute("Func", lbl.Summary.Func), New XAttribute("Format", If(lbl.Summary.FormatString, ""))))
            Dim bc = TryCast(c, XRBarCode)
            If bc IsNot Nothing AndAlso TypeOf bc.Symbology Is BarCode.Code128Generator Then e.Add(New XElement("Code128", New XAttribute("Charset", CType(bc.Symbology, BarCode.Code128Generator).CharacterSet)))
            Dim d = TryCast(c, DetailBand)
            If d IsNot Nothing Then
                e.Add(New XElement("MultiColumn", New XAttribute("Count", d.MultiColumn.ColumnCount), New XAttribute("Width", Str(d.MultiColumn.ColumnWidth)), New XAttribute("Spacing", Str(d.MultiColumn.ColumnSpacing)), New XAttribute("Layout", d.MultiColumn.Layout), New XAttribute("Mode", d.MultiColumn.Mode)))
                e.Add(d.SortFields.Select(Function(f) New XElement("SortField", New XAttribute("Field", f.FieldName), New XAttribute("Order", f.SortOrder))))
            End If
            Dim gh = TryCast(c, GroupHeaderBand)
            If gh IsNot Nothing Then e.Add(gh.GroupFields.Select(Function(f) New XElement("GroupField", New XAttribute("Field", f.FieldName), New XAttribute("Order", f.SortOrder))))
            Dim rpt = TryCast(c, XtraReport)
            If rpt IsNot Nothing Then
                e.SetAttributeValue("PageWidth", rpt.PageWidth) : e.SetAttributeValue("PageHeight", rpt.PageHeight)
                e.Add(rpt.Parameters.Select(Function(p) New XElement("Parameter", New XAttribute("Name", p.Name), New XAttribute("Type", p.Type.FullName), New XAttribute("Description", If(p.Description, "")), If(p.Value Is Nothing, Nothing, New XAttribute("Value", Str(p.Value))))))
                e.Add(rpt.CalculatedFields.Select(Function(f) New XElement("CalculatedField", New XAttribute("Name", f.Name), New XAttribute("Expression", If(f.Expression, "")), New XAttribute("DataMember", If(f.DataMember, "")))))
            End If
            Dim rb = TryCast(c, XtraReportBase)
            If rb IsNot Nothing Then e.Add(rb.Bands.Select(AddressOf ToXml))
            e.Add(c.Controls.Select(AddressOf ToXml))
            Return e
        End Function

        Sub Load(r As XtraReport, stream As Stream)
            Dim root = XDocument.Load(stream).Root
            ' Accepts only the root that Save writes here, so a layout file saved by XtraReports
            ' itself is rejected with InvalidDataException.
            If root.Name.LocalName <> "XtraReportsLayout" OrElse root.Element("Report") Is Nothing Then Throw New InvalidDataException("The file is not a report layout.")
            Apply(r, root.Element("Report"))
        End Sub

        Private Function Att(e As XElement, n As String) As String
            Dim a = e.Attribute(n)
            Return If(a Is Nothing, Nothing, a.Value)
        End Function

        Private Function EnumOf(Of T)(s As String) As T
            Return CType(System.Enum.Parse(GetType(T), s), T)
        End Function

        Private Sub Apply(c As XRControl, e As XElement)
            For Each p In Props(c.GetType())
                Dim s = Att(e, p.Name)
                If s IsNot Nothing Then p.SetValue(c, Parse(p.PropertyType, s), Nothing)
            Next
            If Att(e, "Padding") IsNot Nothing Then c.Padding = PaddingInfo.Parse(Att(e, "Padding"))
            Dim pb = TryCast(c, XRPictureBox)
            If pb IsNot Nothing AndAlso Att(e, "Image") IsNot Nothing Then pb.Image = CType(Parse(GetType(Image), Att(e, "Image")), Image)
            c.DataBindings.Clear()
            For Each b In e.Elements("Binding")
                c.DataBindings.Add(Att(b, "Property"), Nothing, Att(b, "Member"), If(Att(b, "Format") = "", Nothing, Att(b, "Format")))
            Next
            Dim lbl = TryCast(c, XRLabel), se = e.Element("Summary")
            If lbl IsNot Nothing Then lbl.Summary = If(se Is Nothing, Nothing, New XRSummary(EnumOf(Of SummaryRunning)(Att(se, "Running")), EnumOf(Of SummaryFunc)(Att(se, "Func")), If(Att(se, "Format") = "", Nothing, Att(se, "Format"))))
            Dim bc = TryCast(c, XRBarCode), ce = e.Element("Code128")
            If bc IsNot Nothing AndAlso ce IsNot Nothing Then bc.Symbology = New BarCode.Code128Generator With {.CharacterSet = EnumOf(Of BarCode.Code128Charset)(Att(ce, "Charset"))}
            Dim d = TryCast(c, DetailBand), me1 = e.Element("MultiColumn")
            If d IsNot Nothing AndAlso me1 IsNot Nothing Then
                d.MultiColumn.ColumnCount = CInt(Att(me1, "Count")) : d.MultiColumn.ColumnWidth = CSng(Parse(GetType(Single), Att(me1, "Width")))
                d.MultiColumn.ColumnSpacing = CSng(Parse(GetType(Single), Att(me1, "Spacing")))
                d.MultiColumn.Layout = EnumOf(Of ColumnLayout)(Att(me1, "Layout")) : d.MultiColumn.Mode = EnumOf(Of MultiColumnMode)(Att(me1, "Mode"))
                d.SortFields.Clear()
                d.SortFields.AddRange(e.Elements("SortField").Select(Function(f) New GroupField(Att(f, "Field"), EnumOf(Of XRColumnSortOrder)(Att(f, "Order")))))
            End If
            Dim gh = TryCast(c, GroupHeaderBand)
            If gh IsNot Nothing Then
                gh.GroupFields.Clear()
                gh.GroupFields.AddRange(e.Elements("GroupField").Select(Function(f) New GroupField(Att(f, "Field"), EnumOf(Of XRColumnSortOrder)(Att(f, "Order")))))
            End If
            Dim rpt = TryCast(c, XtraReport)
            If rpt IsNot Nothing Then
                rpt.PageWidth = CInt(Att(e, "PageWidth")) : rpt.PageHeight = CInt(Att(e, "PageHeight"))
                For Each pe In e.Elements("Parameter")
                    Dim p = rpt.Parameters(Att(pe, "Name"))
                    If p Is Nothing Then
                        p = New Parameter With {.Name = Att(pe, "Name"), .Type = If(Type.GetType(Att(pe, "Type")), GetType(String))}
                        rpt.Parameters.Add(p)
                    End If
                    p.Description = Att(pe, "Description")
                    If Att(pe, "Value") IsNot Nothing Then p.Value = Parse(p.Type, Att(pe, "Value"))
                Next
                For Each fe In e.Elements("CalculatedField")
                    Dim f = rpt.CalculatedFields(Att(fe, "Name"))
                    If f Is Nothing Then
                        f = New CalculatedField With {.Name = Att(fe, "Name")}
                        rpt.CalculatedFields.Add(f)
                    End If
                    f.Expression = Att(fe, "Expression") : f.DataMember = Att(fe, "DataMember")
                Next
            End If
            Dim rb = TryCast(c, XtraReportBase)
            If rb IsNot Nothing Then
                Dim used As New HashSet(Of XRControl)
                Dim bands = e.Elements("Band").Select(Function(be) Child(rb.Bands.Cast(Of XRControl), be, used)).ToList()
                rb.Bands.Clear()
                rb.Bands.AddRange(bands.Cast(Of Band))
            End If
            Dim usedC As New HashSet(Of XRControl)
            Dim ctrls = e.Elements("Control").Select(Function(ce2) Child(c.Controls, ce2, usedC)).ToList()
            c.Controls.Clear()
            c.Controls.AddRange(ctrls)
        End Sub

        ' The existing element of that type and name (so that the report's fields and handlers stay attached), or a new one.
        Private Function Child(existing As IEnumerable(Of XRControl), e As XElement, used As HashSet(Of XRControl)) As XRControl
            Dim t = GetType(XRControl).Assembly.GetType("DevExpress.XtraReports.UI." & Att(e, "Type"), True)
            Dim c = existing.FirstOrDefault(Function(x) XrType(x.GetType()) Is t AndAlso x.Name = Att(e, "Name") AndAlso Not used.Contains(x))
            If c Is Nothing Then c = CType(Activator.CreateInstance(t), XRControl)
            used.Add(c)
            Apply(c, e)
            Return c
        End Function
    End Module
End Namespace
