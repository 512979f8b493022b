Public NotInheritable Class PurchaseValueReport
    Inherits PriceListReport

    Public Sub New()
        InitializeComponent()
    End Sub

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the XtraReport designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents valMagAcquisto As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    'NOTE: The following procedure is required by the report designer
    'It can be modified using the XtraReports Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim XrSummary1 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Dim XrSummary2 As DevExpress.XtraReports.UI.XRSummary = New DevExpress.XtraReports.UI.XRSummary
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand
        Me.valMagAcquisto = New DevExpress.XtraReports.UI.CalculatedField
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'FooterTotalLabel
        '
        Me.GetFooterTotalLabel().LocationFloat = New DevExpress.Utils.PointFloat(766.6667!, 0.0!)
        Me.GetFooterTotalLabel().SizeF = New System.Drawing.SizeF(5.500061!, 23.0!)
        Me.GetFooterTotalLabel().StylePriority.UseTextAlignment = False
        Me.GetFooterTotalLabel().Visible = False
        '
        'GroupFooter
        '
        Me.GetGroupFooter().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5})
        Me.GetGroupFooter().Controls.SetChildIndex(Me.GetGroupTitleLabel(), 0)
        Me.GetGroupFooter().Controls.SetChildIndex(Me.GetGroupTotalLabel(), 0)
        Me.GetGroupFooter().Controls.SetChildIndex(Me.XrLabel5, 0)
        '
        'GroupTitleLabel
        '
        Me.GetGroupTitleLabel().StylePriority.UseTextAlignment = False
        '
        'GroupTotalLabel
        '
        Me.GetGroupTotalLabel().LocationFloat = New DevExpress.Utils.PointFloat(768.75!, 0.0!)
        Me.GetGroupTotalLabel().SizeF = New System.Drawing.SizeF(3.416687!, 23.0!)
        Me.GetGroupTotalLabel().StylePriority.UseTextAlignment = False
        Me.GetGroupTotalLabel().Visible = False
        '
        'ReportFooter
        '
        Me.GetReportFooter().Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel6})
        Me.GetReportFooter().Controls.SetChildIndex(Me.GetFooterTotalLabel(), 0)
        Me.GetReportFooter().Controls.SetChildIndex(Me.GetFooterTitleLabel(), 0)
        Me.GetReportFooter().Controls.SetChildIndex(Me.XrLabel6, 0)
        '
        'FooterTitleLabel
        '
        Me.GetFooterTitleLabel().StylePriority.UseFont = False
        Me.GetFooterTitleLabel().StylePriority.UseTextAlignment = False
        Me.GetFooterTitleLabel().Text = "AAAAAA"
        '
        'Detail
        '
        Me.Detail.HeightF = 100.0!
        Me.Detail.Name = "Detail"
        '
        'TopMargin
        '
        Me.TopMargin.HeightF = 100.0!
        Me.TopMargin.Name = "TopMargin"
        '
        'BottomMargin
        '
        Me.BottomMargin.HeightF = 100.0!
        Me.BottomMargin.Name = "BottomMargin"
        '
        'valMagAcquisto
        '
        Me.valMagAcquisto.Expression = "[esistenza] * [prezzoAcquisto]"
        Me.valMagAcquisto.Name = "valMagAcquisto"
        '
        'XrLabel5
        '
        Me.XrLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "valMagAcquisto")})
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(610.4167!, 0.0!)
        Me.XrLabel5.Name = "XrLabel5"
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(129.1666!, 23.0!)
        XrSummary1.FormatString = "{0:c}"
        XrSummary1.Running = DevExpress.XtraReports.UI.SummaryRunning.Group
        Me.XrLabel5.Summary = XrSummary1
        '
        'XrLabel6
        '
        Me.XrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding("Text", Nothing, "valMagAcquisto")})
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(610.4167!, 0.0!)
        Me.XrLabel6.Name = "XrLabel6"
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(2, 2, 0, 0, 100.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(129.1666!, 23.0!)
        XrSummary2.FormatString = "{0:c}"
        XrSummary2.Running = DevExpress.XtraReports.UI.SummaryRunning.Report
        Me.XrLabel6.Summary = XrSummary2
        '
        'PurchaseValueReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.GetGroupFooter(), Me.GetReportFooter()})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.valMagAcquisto})
        Me.Version = "15.1"
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
