Imports DevExpress.XtraReports.UI

''' <summary>
''' Daily report: the sale documents of a period (parameter strPeriodo) with their totals.
''' </summary>
Public Class SalesDocumentReport
    Inherits XtraReport

    ''' <summary>
    ''' Builds the whole layout in code: a header with title, period and captions, one detail row
    ''' per record, and a footer with the period totals.
    ''' </summary>
    Public Sub New()
        ' The parameter is hidden, so the preview does not prompt for it. The caller sets its
        ' value, which the header's second label shows through the binding
        ' "Parameters.strPeriodo".
        Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = "strPeriodo", .Visible = False})
        Dim header As New PageHeaderBand With {.HeightF = 75.0!}
        ' Columns are 5 units apart: 0–110, 115–175, 180–340, 345–465, 470–560 and 565–655. The
        ' detail and footer reuse these x values, so the figures line up under their captions.
        header.Controls.AddRange(New XRControl() {NewLabel(0, 650, 0, "Riepilogo documenti di vendita"), NewLabel(0, 650, 23, "", "Parameters.strPeriodo"),
            NewLabel(0, 110, 50, "Data"), NewLabel(115, 60, 50, "Numero"), NewLabel(180, 160, 50, "Tipo"), NewLabel(345, 120, 50, "Pagamento"), NewLabel(470, 90, 50, "Imponibile"), NewLabel(565, 90, 50, "Totale")})
        Dim detail As New DetailBand With {.HeightF = 23.0!}
        detail.Controls.AddRange(New XRControl() {NewLabel(0, 110, 0, "", "data", "{0:d}"), NewLabel(115, 60, 0, "", "numDoc"), NewLabel(180, 160, 0, "", "tipoDoc"),
            NewLabel(345, 120, 0, "", "modalitaPagamento"), NewLabel(470, 90, 0, "", "totDoc", "{0:c}"), NewLabel(565, 90, 0, "", "totDocIvato", "{0:c}")})
        Dim footer As New ReportFooterBand With {.HeightF = 30.0!}
        ' SummaryRunning.Report sums totDoc and totDocIvato over every detail row of the report,
        ' not per page.
        footer.Controls.AddRange(New XRControl() {NewLabel(345, 120, 5, "Totale periodo"), NewLabel(470, 90, 5, "", "totDoc", "{0:c}", SummaryRunning.Report), NewLabel(565, 90, 5, "", "totDocIvato", "{0:c}", SummaryRunning.Report)})
        Bands.AddRange(New Band() {header, detail, footer})
        PaperKind = System.Drawing.Printing.PaperKind.A4
    End Sub

    ' A label at (x, y) of width w: fixed text, or bound to field (a sum when running is set).
    Friend Shared Function NewLabel(ByVal x As Single, ByVal w As Single, ByVal y As Single, ByVal text As String, Optional ByVal field As String = Nothing, Optional ByVal format As String = Nothing, Optional ByVal running As SummaryRunning = SummaryRunning.None) As XRLabel
        Dim l As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(x, y), .SizeF = New SizeF(w, 23.0!), .Text = text}
        ' The binding has no data source of its own, so the field is read from the report's data,
        ' and the format (for example "{0:c}") is applied to each value.
        If field IsNot Nothing Then l.DataBindings.Add(New XRBinding("Text", Nothing, field, format))
        ' The summary gets the same format, because its result is what the label shows.
        If running <> SummaryRunning.None Then l.Summary = New XRSummary(running, SummaryFunc.Sum, format)
        Return l
    End Function

End Class
