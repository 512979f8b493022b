Imports DevExpress.XtraReports.UI

Public Class PriceListReport
    Inherits XtraReport

    ''' <summary>
    ''' The container holds the Session made in InitializeComponent, so Dispose releases it with the
    ''' report. The data source lists only articles with movimentaMagazzino set to True.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Private Detail As DetailBand
    Private PageHeader As PageHeaderBand
    Private GroupHeader As GroupHeaderBand
    Private GroupFooter As GroupFooterBand
    Private ReportFooter As ReportFooterBand
    Private GroupTitleLabel, GroupTotalLabel, FooterTitleLabel, FooterTotalLabel As XRLabel
    ''' <summary>
    ''' The per-article value is esistenza * listinoIvato, so 4 at 12.50 gives 50.00. The group
    ''' footer sums it per producer and the report footer over all rows.
    ''' </summary>
    Private valMagazzino As CalculatedField

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Every label is 23 units high with its top at 0. When field is given, Text is bound to it
    ''' with the optional format. Otherwise the label shows the fixed text.
    ''' </summary>
    Private Shared Function NewLabel(ByVal x As Single, ByVal w As Single, ByVal text As String, Optional ByVal field As String = Nothing, Optional ByVal format As String = Nothing) As XRLabel
        Dim l As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(x, 0.0!), .SizeF = New SizeF(w, 23.0!), .Text = text}
        If field IsNot Nothing Then l.DataBindings.Add(New XRBinding("Text", Nothing, field, format))
        Return l
    End Function

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim session As New DevExpress.Xpo.Session(Me.components)
        Me.Detail = New DetailBand With {.HeightF = 23.0!}
        Me.PageHeader = New PageHeaderBand With {.HeightF = 60.0!}
        Me.GroupHeader = New GroupHeaderBand With {.HeightF = 25.0!}
        Me.GroupFooter = New GroupFooterBand With {.HeightF = 30.0!}
        Me.ReportFooter = New ReportFooterBand With {.HeightF = 30.0!}
        Me.valMagazzino = New CalculatedField With {.Name = "valMagazzino", .Expression = "[esistenza] * [listinoIvato]"}
        Me.PageHeader.Controls.Add(NewLabel(0, 650, "Valorizzazione magazzino a prezzo di listino"))
        Dim heads As XRControl() = {NewLabel(0, 100, "Codice"), NewLabel(110, 280, "Descrizione"), NewLabel(400, 80, "Esistenza"), NewLabel(490, 100, "Listino"), NewLabel(600, 130, "Valore")}
        For Each h As XRControl In heads
            h.TopF = 30
        Next
        Me.PageHeader.Controls.AddRange(heads)
        Me.GroupHeader.GroupFields.Add(New GroupField("produttore.descrizione"))
        Me.GroupHeader.Controls.Add(NewLabel(0, 650, "", "produttore.descrizione"))
        Me.Detail.Controls.AddRange(New XRControl() {NewLabel(0, 100, "", "idArticolo"), NewLabel(110, 280, "", "descrizione"), _
            NewLabel(400, 80, "", "esistenza", "{0:0.##}"), NewLabel(490, 100, "", "listinoIvato", "{0:c}"), NewLabel(600, 130, "", "valMagazzino", "{0:c}")})
        Me.GroupTitleLabel = NewLabel(400, 190, "Totale produttore")
        Me.GroupTotalLabel = NewLabel(600, 130, "", "valMagazzino")
        Me.GroupTotalLabel.Summary = New XRSummary(SummaryRunning.Group, SummaryFunc.Sum, "{0:c}")
        Me.GroupFooter.Controls.AddRange(New XRControl() {Me.GroupTitleLabel, Me.GroupTotalLabel})
        Me.FooterTitleLabel = NewLabel(400, 190, "Totale magazzino")
        Me.FooterTotalLabel = NewLabel(600, 130, "", "valMagazzino")
        Me.FooterTotalLabel.Summary = New XRSummary(SummaryRunning.Report, SummaryFunc.Sum, "{0:c}")
        Me.ReportFooter.Controls.AddRange(New XRControl() {Me.FooterTitleLabel, Me.FooterTotalLabel})
        Me.Bands.AddRange(New Band() {Me.PageHeader, Me.GroupHeader, Me.Detail, Me.GroupFooter, Me.ReportFooter})
        Me.CalculatedFields.Add(Me.valMagazzino)
        Me.DataSource = New DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.articolo)(session, DevExpress.Data.Filtering.CriteriaOperator.Parse("movimentaMagazzino = True"))
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
    End Sub

    ''' <summary>
    ''' These accessors expose the total and title labels and the two footer bands, so they can be
    ''' changed after construction.
    ''' </summary>
    Protected Friend Function GetFooterTotalLabel() As XRLabel
        Return FooterTotalLabel
    End Function
    Protected Friend Function GetFooterTitleLabel() As XRLabel
        Return FooterTitleLabel
    End Function
    Protected Friend Function GetGroupTotalLabel() As XRLabel
        Return GroupTotalLabel
    End Function
    Protected Friend Function GetGroupTitleLabel() As XRLabel
        Return GroupTitleLabel
    End Function
    Protected Friend Function GetGroupFooter() As GroupFooterBand
        Return GroupFooter
    End Function
    Protected Friend Function GetReportFooter() As ReportFooterBand
        Return ReportFooter
    End Function
End Class
