<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class OrderReport
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Detail = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel1 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel2 = New DevExpress.XtraReports.UI.XRLabel()
        Me.lblOrdine = New DevExpress.XtraReports.UI.XRLabel()
        Me.Session1 = New DevExpress.Xpo.Session(Me.components)
        Me.TopMargin = New DevExpress.XtraReports.UI.TopMarginBand()
        Me.BottomMargin = New DevExpress.XtraReports.UI.BottomMarginBand()
        Me.PageHeader = New DevExpress.XtraReports.UI.PageHeaderBand()
        Me.XrLabel11 = New DevExpress.XtraReports.UI.XRLabel()
        Me.picLogo = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.DetailReport = New DevExpress.XtraReports.UI.DetailReportBand()
        Me.Detail1 = New DevExpress.XtraReports.UI.DetailBand()
        Me.XrLabel5 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel4 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel3 = New DevExpress.XtraReports.UI.XRLabel()
        Me.GroupHeader1 = New DevExpress.XtraReports.UI.GroupHeaderBand()
        Me.XrLabel16 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel15 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel14 = New DevExpress.XtraReports.UI.XRLabel()
        Me.xpcTo = New DevExpress.Xpo.XPCollection(Me.components)
        Me.PageFooter = New DevExpress.XtraReports.UI.PageFooterBand()
        Me.XrLabel13 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel12 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrPictureBox1 = New DevExpress.XtraReports.UI.XRPictureBox()
        Me.XrPageInfo2 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.XrPageInfo1 = New DevExpress.XtraReports.UI.XRPageInfo()
        Me.FormattingRule1 = New DevExpress.XtraReports.UI.FormattingRule()
        Me.XrLabel6 = New DevExpress.XtraReports.UI.XRLabel()
        Me.ReportHeader = New DevExpress.XtraReports.UI.ReportHeaderBand()
        Me.XrLabel10 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel9 = New DevExpress.XtraReports.UI.XRLabel()
        Me.XrLabel7 = New DevExpress.XtraReports.UI.XRLabel()
        Me.Tel = New DevExpress.XtraReports.UI.CalculatedField()
        Me.Fax = New DevExpress.XtraReports.UI.CalculatedField()
        Me.Recapiti = New DevExpress.XtraReports.UI.CalculatedField()
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.xpcTo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel1, Me.XrLabel2, Me.lblOrdine})
        Me.Detail.Dpi = 254.0!
        Me.Detail.HeightF = 127.0!
        Me.Detail.Name = StringDecoder.GetString(1379038579)
        Me.Detail.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.Detail.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'XrLabel1
        '
        Me.XrLabel1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040677))})
        Me.XrLabel1.Dpi = 254.0!
        Me.XrLabel1.LocationFloat = New DevExpress.Utils.PointFloat(1230.313!, 58.41998!)
        Me.XrLabel1.Name = StringDecoder.GetString(1379038381)
        Me.XrLabel1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel1.SizeF = New System.Drawing.SizeF(649.2875!, 58.42001!)
        Me.XrLabel1.Text = StringDecoder.GetString(1379038381)
        '
        'XrLabel2
        '
        Me.XrLabel2.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040699))})
        Me.XrLabel2.Dpi = 254.0!
        Me.XrLabel2.LocationFloat = New DevExpress.Utils.PointFloat(25.39993!, 58.41995!)
        Me.XrLabel2.Name = StringDecoder.GetString(1379038394)
        Me.XrLabel2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel2.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.XrLabel2.Text = StringDecoder.GetString(1379038394)
        '
        'lblOrdine
        '
        Me.lblOrdine.Dpi = 254.0!
        Me.lblOrdine.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblOrdine.LocationFloat = New DevExpress.Utils.PointFloat(25.40002!, 0.0!)
        Me.lblOrdine.Name = StringDecoder.GetString(1379040663)
        Me.lblOrdine.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.lblOrdine.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.lblOrdine.StylePriority.UseFont = False
        Me.lblOrdine.Text = StringDecoder.GetString(1379040743)
        '
        'Session1
        '
        Me.Session1.AutoCreateOption = DevExpress.Xpo.DB.AutoCreateOption.None
        Me.Session1.IsObjectModifiedOnNonPersistentPropertyChange = Nothing
        Me.Session1.TrackPropertiesModifications = False
        '
        'TopMargin
        '
        Me.TopMargin.Dpi = 254.0!
        Me.TopMargin.HeightF = 21.0!
        Me.TopMargin.Name = StringDecoder.GetString(1379038347)
        Me.TopMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.TopMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'BottomMargin
        '
        Me.BottomMargin.Dpi = 254.0!
        Me.BottomMargin.HeightF = 19.0!
        Me.BottomMargin.Name = StringDecoder.GetString(1379038363)
        Me.BottomMargin.Padding = New DevExpress.XtraPrinting.PaddingInfo(0, 0, 0, 0, 254.0!)
        Me.BottomMargin.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopLeft
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel11})
        Me.PageHeader.Dpi = 254.0!
        Me.PageHeader.HeightF = 61.92044!
        Me.PageHeader.Name = StringDecoder.GetString(1379039799)
        Me.PageHeader.PrintOn = DevExpress.XtraReports.UI.PrintOnPages.NotWithReportFooter
        '
        'XrLabel11
        '
        Me.XrLabel11.Dpi = 254.0!
        Me.XrLabel11.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 9.75!)
        Me.XrLabel11.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrLabel11.Name = StringDecoder.GetString(1379040551)
        Me.XrLabel11.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel11.SizeF = New System.Drawing.SizeF(1175.808!, 58.42!)
        Me.XrLabel11.StylePriority.UseFont = False
        Me.XrLabel11.Text = StringDecoder.GetString(1379040743)
        '
        'picLogo
        '
        Me.picLogo.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379039750), Nothing, StringDecoder.GetString(1379040567))})
        Me.picLogo.Dpi = 254.0!
        Me.picLogo.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.picLogo.Name = StringDecoder.GetString(1379040520)
        Me.picLogo.SizeF = New System.Drawing.SizeF(751.4166!, 224.8958!)
        Me.picLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'DetailReport
        '
        Me.DetailReport.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail1, Me.GroupHeader1})
        Me.DetailReport.DataMember = StringDecoder.GetString(1379040534)
        Me.DetailReport.DataSource = Me.xpcTo
        Me.DetailReport.Dpi = 254.0!
        Me.DetailReport.Level = 0
        Me.DetailReport.Name = StringDecoder.GetString(1379040616)
        '
        'Detail1
        '
        Me.Detail1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel5, Me.XrLabel4, Me.XrLabel3})
        Me.Detail1.Dpi = 254.0!
        Me.Detail1.HeightF = 58.42!
        Me.Detail1.Name = StringDecoder.GetString(1379040637)
        Me.Detail1.SortFields.AddRange(New DevExpress.XtraReports.UI.GroupField() {New DevExpress.XtraReports.UI.GroupField(StringDecoder.GetString(1379115622), DevExpress.XtraReports.UI.XRColumnSortOrder.Ascending)})
        '
        'XrLabel5
        '
        Me.XrLabel5.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040587))})
        Me.XrLabel5.Dpi = 254.0!
        Me.XrLabel5.LocationFloat = New DevExpress.Utils.PointFloat(1692.275!, 0.0!)
        Me.XrLabel5.Name = StringDecoder.GetString(1379038213)
        Me.XrLabel5.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel5.SizeF = New System.Drawing.SizeF(212.725!, 58.42!)
        '
        'XrLabel4
        '
        Me.XrLabel4.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040425))})
        Me.XrLabel4.Dpi = 254.0!
        Me.XrLabel4.LocationFloat = New DevExpress.Utils.PointFloat(328.0833!, 0.0!)
        Me.XrLabel4.Name = StringDecoder.GetString(1379038539)
        Me.XrLabel4.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel4.SizeF = New System.Drawing.SizeF(1341.438!, 58.42!)
        '
        'XrLabel3
        '
        Me.XrLabel3.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040398))})
        Me.XrLabel3.Dpi = 254.0!
        Me.XrLabel3.LocationFloat = New DevExpress.Utils.PointFloat(28.04585!, 0.0!)
        Me.XrLabel3.Name = StringDecoder.GetString(1379040500)
        Me.XrLabel3.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel3.SizeF = New System.Drawing.SizeF(254.0!, 58.42!)
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel16, Me.XrLabel15, Me.XrLabel14})
        Me.GroupHeader1.Dpi = 254.0!
        Me.GroupHeader1.HeightF = 45.79219!
        Me.GroupHeader1.Name = StringDecoder.GetString(1379039117)
        '
        'XrLabel16
        '
        Me.XrLabel16.Dpi = 254.0!
        Me.XrLabel16.LocationFloat = New DevExpress.Utils.PointFloat(1692.275!, 0.0!)
        Me.XrLabel16.Name = StringDecoder.GetString(1379040115)
        Me.XrLabel16.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel16.SizeF = New System.Drawing.SizeF(212.725!, 45.79216!)
        Me.XrLabel16.Text = StringDecoder.GetString(1379110347)
        '
        'XrLabel15
        '
        Me.XrLabel15.Dpi = 254.0!
        Me.XrLabel15.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 9.75!)
        Me.XrLabel15.LocationFloat = New DevExpress.Utils.PointFloat(328.0834!, 2.400532!)
        Me.XrLabel15.Name = StringDecoder.GetString(1379040453)
        Me.XrLabel15.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel15.SizeF = New System.Drawing.SizeF(1341.438!, 43.39165!)
        Me.XrLabel15.StylePriority.UseFont = False
        Me.XrLabel15.Text = StringDecoder.GetString(1379117039)
        '
        'XrLabel14
        '
        Me.XrLabel14.Dpi = 254.0!
        Me.XrLabel14.LocationFloat = New DevExpress.Utils.PointFloat(28.04582!, 0.0!)
        Me.XrLabel14.Name = StringDecoder.GetString(1379040469)
        Me.XrLabel14.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel14.SizeF = New System.Drawing.SizeF(254.0!, 45.79216!)
        Me.XrLabel14.Text = StringDecoder.GetString(1379114612)
        '
        'xpcTo
        '
        Me.xpcTo.LoadingEnabled = False
        Me.xpcTo.ObjectType = GetType(synoTro.dradeTor.ordineTes)
        Me.xpcTo.Session = Me.Session1
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel13, Me.XrLabel12, Me.XrPictureBox1, Me.XrPageInfo2, Me.XrPageInfo1})
        Me.PageFooter.Dpi = 254.0!
        Me.PageFooter.HeightF = 108.0!
        Me.PageFooter.Name = StringDecoder.GetString(1379039810)
        '
        'XrLabel13
        '
        Me.XrLabel13.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040293))})
        Me.XrLabel13.Dpi = 254.0!
        Me.XrLabel13.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 8.0!)
        Me.XrLabel13.LocationFloat = New DevExpress.Utils.PointFloat(281.7291!, 43.39173!)
        Me.XrLabel13.Name = StringDecoder.GetString(1379040313)
        Me.XrLabel13.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel13.SizeF = New System.Drawing.SizeF(558.2709!, 43.39165!)
        Me.XrLabel13.StylePriority.UseFont = False
        '
        'XrLabel12
        '
        Me.XrLabel12.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040265))})
        Me.XrLabel12.Dpi = 254.0!
        Me.XrLabel12.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 8.0!)
        Me.XrLabel12.LocationFloat = New DevExpress.Utils.PointFloat(281.7291!, 0.0!)
        Me.XrLabel12.Name = StringDecoder.GetString(1379040355)
        Me.XrLabel12.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel12.SizeF = New System.Drawing.SizeF(558.2709!, 43.39165!)
        Me.XrLabel12.StylePriority.UseFont = False
        Me.XrLabel12.Text = StringDecoder.GetString(1379038323)
        '
        'XrPictureBox1
        '
        Me.XrPictureBox1.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379039750), Nothing, StringDecoder.GetString(1379040567))})
        Me.XrPictureBox1.Dpi = 254.0!
        Me.XrPictureBox1.LocationFloat = New DevExpress.Utils.PointFloat(0.0!, 0.0!)
        Me.XrPictureBox1.Name = StringDecoder.GetString(1379039775)
        Me.XrPictureBox1.SizeF = New System.Drawing.SizeF(235.4791!, 101.6!)
        Me.XrPictureBox1.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
        '
        'XrPageInfo2
        '
        Me.XrPageInfo2.Dpi = 254.0!
        Me.XrPageInfo2.Format = StringDecoder.GetString(1379038444)
        Me.XrPageInfo2.LocationFloat = New DevExpress.Utils.PointFloat(1436.688!, 0.0!)
        Me.XrPageInfo2.Name = StringDecoder.GetString(1379038403)
        Me.XrPageInfo2.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo2.PageInfo = DevExpress.XtraPrinting.PageInfo.DateTime
        Me.XrPageInfo2.SizeF = New System.Drawing.SizeF(468.3125!, 58.42!)
        '
        'XrPageInfo1
        '
        Me.XrPageInfo1.Dpi = 254.0!
        Me.XrPageInfo1.LocationFloat = New DevExpress.Utils.PointFloat(840.0!, 0.0!)
        Me.XrPageInfo1.Name = StringDecoder.GetString(1379038421)
        Me.XrPageInfo1.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrPageInfo1.SizeF = New System.Drawing.SizeF(222.1296!, 52.91666!)
        Me.XrPageInfo1.StylePriority.UseTextAlignment = False
        Me.XrPageInfo1.TextAlignment = DevExpress.XtraPrinting.TextAlignment.TopCenter
        '
        'FormattingRule1
        '
        Me.FormattingRule1.Name = StringDecoder.GetString(1379040371)
        '
        'XrLabel6
        '
        Me.XrLabel6.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040265))})
        Me.XrLabel6.Dpi = 254.0!
        Me.XrLabel6.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 9.75!, System.Drawing.FontStyle.Bold)
        Me.XrLabel6.LocationFloat = New DevExpress.Utils.PointFloat(793.75!, 0.0!)
        Me.XrLabel6.Name = StringDecoder.GetString(1379038323)
        Me.XrLabel6.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel6.SizeF = New System.Drawing.SizeF(1111.25!, 47.04687!)
        Me.XrLabel6.StylePriority.UseFont = False
        Me.XrLabel6.Text = StringDecoder.GetString(1379038323)
        '
        'ReportHeader
        '
        Me.ReportHeader.Controls.AddRange(New DevExpress.XtraReports.UI.XRControl() {Me.XrLabel10, Me.XrLabel9, Me.XrLabel7, Me.picLogo, Me.XrLabel6})
        Me.ReportHeader.Dpi = 254.0!
        Me.ReportHeader.HeightF = 235.4792!
        Me.ReportHeader.Name = StringDecoder.GetString(1379039541)
        '
        'XrLabel10
        '
        Me.XrLabel10.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040329))})
        Me.XrLabel10.Dpi = 254.0!
        Me.XrLabel10.LocationFloat = New DevExpress.Utils.PointFloat(793.75!, 49.58012!)
        Me.XrLabel10.Name = StringDecoder.GetString(1379039151)
        Me.XrLabel10.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel10.SizeF = New System.Drawing.SizeF(1111.25!, 39.75178!)
        Me.XrLabel10.Text = StringDecoder.GetString(1379039151)
        '
        'XrLabel9
        '
        Me.XrLabel9.DataBindings.AddRange(New DevExpress.XtraReports.UI.XRBinding() {New DevExpress.XtraReports.UI.XRBinding(StringDecoder.GetString(1379038590), Nothing, StringDecoder.GetString(1379040347))})
        Me.XrLabel9.Dpi = 254.0!
        Me.XrLabel9.LocationFloat = New DevExpress.Utils.PointFloat(793.7497!, 162.0107!)
        Me.XrLabel9.Name = StringDecoder.GetString(1379038302)
        Me.XrLabel9.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel9.SizeF = New System.Drawing.SizeF(1111.25!, 48.46851!)
        '
        'XrLabel7
        '
        Me.XrLabel7.Dpi = 254.0!
        Me.XrLabel7.LocationFloat = New DevExpress.Utils.PointFloat(793.7498!, 98.19826!)
        Me.XrLabel7.Name = StringDecoder.GetString(1379038272)
        Me.XrLabel7.Padding = New DevExpress.XtraPrinting.PaddingInfo(5, 5, 0, 0, 254.0!)
        Me.XrLabel7.SizeF = New System.Drawing.SizeF(1111.25!, 45.62521!)
        Me.XrLabel7.Text = StringDecoder.GetString(1379041192)
        '
        'Tel
        '
        Me.Tel.Expression = StringDecoder.GetString(1379041178)
        Me.Tel.Name = StringDecoder.GetString(1379041063)
        '
        'Fax
        '
        Me.Fax.Expression = StringDecoder.GetString(1379041073)
        Me.Fax.Name = StringDecoder.GetString(1379041140)
        '
        'Recapiti
        '
        Me.Recapiti.Expression = StringDecoder.GetString(1379041150)
        Me.Recapiti.Name = StringDecoder.GetString(1379040347)
        '
        'OrderReport
        '
        Me.Bands.AddRange(New DevExpress.XtraReports.UI.Band() {Me.Detail, Me.TopMargin, Me.BottomMargin, Me.PageHeader, Me.DetailReport, Me.PageFooter, Me.ReportHeader})
        Me.CalculatedFields.AddRange(New DevExpress.XtraReports.UI.CalculatedField() {Me.Tel, Me.Fax, Me.Recapiti})
        Me.DataSource = Me.xpcTo
        Me.Dpi = 254.0!
        Me.Font = New System.Drawing.Font(StringDecoder.GetString(1379108844), 9.75!)
        Me.FormattingRuleSheet.AddRange(New DevExpress.XtraReports.UI.FormattingRule() {Me.FormattingRule1})
        Me.Margins = New System.Drawing.Printing.Margins(104, 91, 21, 19)
        Me.PageHeight = 2970
        Me.PageWidth = 2100
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.ReportUnit = DevExpress.XtraReports.UI.ReportUnit.TenthsOfAMillimeter
        Me.ScriptLanguage = DevExpress.XtraReports.ScriptLanguage.VisualBasic
        Me.SnapGridSize = 5.0!
        Me.Version = StringDecoder.GetString(1379039134)
        CType(Me.Session1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.xpcTo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents TopMargin As DevExpress.XtraReports.UI.TopMarginBand
    Friend WithEvents BottomMargin As DevExpress.XtraReports.UI.BottomMarginBand
    Friend WithEvents Session1 As DevExpress.Xpo.Session
    Friend WithEvents xpcTo As DevExpress.Xpo.XPCollection
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents XrPageInfo2 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblOrdine As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents FormattingRule1 As DevExpress.XtraReports.UI.FormattingRule
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents picLogo As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents ReportHeader As DevExpress.XtraReports.UI.ReportHeaderBand
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPictureBox1 As DevExpress.XtraReports.UI.XRPictureBox
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Tel As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents Fax As DevExpress.XtraReports.UI.CalculatedField
    Friend WithEvents Recapiti As DevExpress.XtraReports.UI.CalculatedField
End Class
