Imports DevExpress.XtraReports.UI

''' <summary>
''' Monthly VAT register: the sold lines of a period (parameter xRange) grouped by VAT rate, with
''' the taxable amount and, when SetCancelPrint(True), the VAT and the total beside it.
''' </summary>
Public Class InvoiceDetailReport
    Inherits XtraReport

    ''' <summary>
    ''' Every label built with vat True is collected here. SetCancelPrint then shows or hides them
    ''' together, so the IVA and Totale columns of the header, detail and both footers always switch
    ''' as one.
    ''' </summary>
    Private ReadOnly vatDetail As New List(Of XRControl)

    Public Sub New()
        ' This is a hidden parameter. Its value is printed as the second header line through the
        ' Parameters.xRange binding.
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = "xRange", .Visible = False})
        ' Per-line amounts come from price and quantity. For example, listino 10, listinoIvato
        ' 12.2 and qta 3 give imponibile 30, iva (12.2 - 10) * 3 = 6.6 and totale 36.6.
        CalculatedFields.Add(New CalculatedField With {.Name = "imponibile", .Expression = "[listino] * [qta]"})
        CalculatedFields.Add(New CalculatedField With {.Name = "iva", .Expression = "([listinoIvato] - [listino]) * [qta]"})
        CalculatedFields.Add(New CalculatedField With {.Name = "totale", .Expression = "[listinoIvato] * [qta]"})
        Dim header As New PageHeaderBand With {.HeightF = 75.0!}
        header.Controls.AddRange(New XRControl() {Label(0, 650, 0, "Registro IVA mensile"), Label(0, 650, 23, "", "Parameters.xRange"),
            Label(0, 80, 50, "Data"), Label(85, 50, 50, "Doc."), Label(140, 80, 50, "Articolo"), Label(225, 190, 50, "Descrizione"), Label(420, 50, 50, "Qta"), Label(475, 80, 50, "Imponibile"),
            Label(560, 70, 50, "IVA", Nothing, Nothing, SummaryRunning.None, True), Label(635, 80, 50, "Totale", Nothing, Nothing, SummaryRunning.None, True)})
        Dim group As New GroupHeaderBand With {.HeightF = 25.0!}
        ' Rows are grouped by VAT rate, and the group header prints that rate, so 22 becomes
        ' "Aliquota IVA 22%".
        group.GroupFields.Add(New GroupField("percIva"))
        group.Controls.Add(Label(0, 650, 0, "", "percIva", "Aliquota IVA {0:0.##}%"))
        Dim detail As New DetailBand With {.HeightF = 23.0!}
        detail.Controls.AddRange(New XRControl() {Label(0, 80, 0, "", "idDocTes.data", "{0:d}"), Label(85, 50, 0, "", "idDocTes.numDoc"), Label(140, 80, 0, "", "idArt"), Label(225, 190, 0, "", "desCassa"),
            Label(420, 50, 0, "", "qta", "{0:0.##}"), Label(475, 80, 0, "", "imponibile", "{0:c}"), Label(560, 70, 0, "", "iva", "{0:c}", SummaryRunning.None, True), Label(635, 80, 0, "", "totale", "{0:c}", SummaryRunning.None, True)})
        Dim groupFooter As New GroupFooterBand With {.HeightF = 30.0!}
        Dim footer As New ReportFooterBand With {.HeightF = 30.0!}
        ' The group footer and report footer are built with the same layout. Only the title and
        ' the summary scope differ: Group restarts the sums for each rate, and Report sums the
        ' whole period.
        For Each f As Band In New Band() {groupFooter, footer}
            Dim running As SummaryRunning = If(f Is footer, SummaryRunning.Report, SummaryRunning.Group)
            f.Controls.AddRange(New XRControl() {Label(225, 190, 5, If(f Is footer, "Totale periodo", "Totale aliquota")), Label(475, 80, 5, "", "imponibile", "{0:c}", running),
                Label(560, 70, 5, "", "iva", "{0:c}", running, True), Label(635, 80, 5, "", "totale", "{0:c}", running, True)})
        Next
        Bands.AddRange(New Band() {header, group, detail, groupFooter, footer})
        PaperKind = System.Drawing.Printing.PaperKind.A4
        Margins = New System.Drawing.Printing.Margins(50, 50, 100, 100)
    End Sub

    ''' <summary>
    ''' True shows the VAT apart ("IVA di separata indicazione"), False the taxable amounts only.
    ''' </summary>
    Friend Sub SetCancelPrint(ByVal ivaSeparata As Boolean)
        For Each c As XRControl In vatDetail
            c.Visible = ivaSeparata
        Next
    End Sub

    ''' <summary>
    ''' Builds the label through SalesDocumentReport.NewLabel at (x, y) with width w. When vat is
    ''' True, it also records the label in vatDetail so that SetCancelPrint can reach it.
    ''' </summary>
    Private Function Label(ByVal x As Single, ByVal w As Single, ByVal y As Single, ByVal text As String, Optional ByVal field As String = Nothing, Optional ByVal format As String = Nothing, Optional ByVal running As SummaryRunning = SummaryRunning.None, Optional ByVal vat As Boolean = False) As XRLabel
        Dim l As XRLabel = SalesDocumentReport.NewLabel(x, w, y, text, field, format, running)
        If vat Then vatDetail.Add(l)
        Return l
    End Function

End Class
