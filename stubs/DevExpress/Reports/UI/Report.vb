' Stand-in for DevExpress.XtraReports.UI bands and XtraReport: data binding, document creation, preview, print, PDF export and layout files.
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.Parameters

Namespace Global.DevExpress.XtraReports.UI
    Public Enum ReportUnit
        HundredthsOfAnInch = 0 : TenthsOfAMillimeter = 1 : Pixels = 2
    End Enum
    Public Enum MultiColumnMode
        None = 0 : UseColumnCount = 1 : UseColumnWidth = 2
    End Enum
    Public Enum PrintOnPages
        AllPages = 0 : NotWithReportHeader = 1 : NotWithReportFooter = 2 : NotWithReportHeaderAndReportFooter = 3
    End Enum
    Public Enum XRColumnSortOrder
        None = 0 : Ascending = 1 : Descending = 2
    End Enum
    Public Enum BandKind
        TopMargin = 0 : ReportHeader = 1 : PageHeader = 2 : GroupHeader = 3 : Detail = 4 : DetailReport = 5 : GroupFooter = 6 : ReportFooter = 7 : PageFooter = 8 : BottomMargin = 9
    End Enum

    Public Class GroupField
        Public Sub New()
        End Sub
        Public Sub New(fieldName As String)
            Me.FieldName = fieldName
        End Sub
        Public Sub New(fieldName As String, sortOrder As XRColumnSortOrder)
            Me.FieldName = fieldName : Me.SortOrder = sortOrder
        End Sub
        Public Property FieldName As String
        Public Property SortOrder As XRColumnSortOrder = XRColumnSortOrder.Ascending
    End Class

    Public Class MultiColumn
        Public Property ColumnCount As Integer = 1
        Public Property ColumnWidth As Single
        Public Property ColumnSpacing As Single
        Public Property Layout As ColumnLayout = ColumnLayout.DownThenAcross
        Public Property Mode As MultiColumnMode
    End Class

    Public MustInherit Class Band : Inherits XRControl
        Public MustOverride ReadOnly Property Kind As BandKind
        Public Property PageBreak As Integer
        Public Overrides Property HeightF As Single = 100
    End Class

    Public Class DetailBand : Inherits Band
        Public ReadOnly Property MultiColumn As New MultiColumn
        Public ReadOnly Property SortFields As New XRCollection(Of GroupField)
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.Detail
    End Class
    Public Class GroupHeaderBand : Inherits Band
        Public ReadOnly Property GroupFields As New XRCollection(Of GroupField)
        Public Property Level As Integer
        Public Property RepeatEveryPage As Boolean
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.GroupHeader
    End Class
    Public Class GroupFooterBand : Inherits Band
        Public Property Level As Integer
        Public Property RepeatEveryPage As Boolean
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.GroupFooter
    End Class
    Public Class PageHeaderBand : Inherits Band
        Public Property PrintOn As PrintOnPages
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageHeader
    End Class
    Public Class PageFooterBand : Inherits Band
        Public Property PrintOn As PrintOnPages
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.PageFooter
    End Class
    Public Class ReportHeaderBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportHeader
    End Class
    Public Class ReportFooterBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.ReportFooter
    End Class
    Public Class TopMarginBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.TopMargin
    End Class
    Public Class BottomMarginBand : Inherits Band
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.BottomMargin
    End Class

    Public Class BandCollection : Inherits XRCollection(Of Band)
        Private ReadOnly _owner As XtraReportBase
        Friend Sub New(owner As XtraReportBase)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As Band)
            If Contains(item) Then Return
            item.Parent = _owner
            MyBase.InsertItem(index, item)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
        End Sub
        Protected Overrides Sub ClearItems()
            For Each b In Me
                b.Parent = Nothing
            Next
            MyBase.ClearItems()
        End Sub
        Default Public Overloads ReadOnly Property Item(kind As BandKind) As Band
            Get
                Return Me.FirstOrDefault(Function(b) b.Kind = kind)
            End Get
        End Property
    End Class

    ''' A data-bound level of a report: the report itself or a detail report band.
    Public MustInherit Class XtraReportBase : Inherits Band
        Public Sub New()
            Bands = New BandCollection(Me)
        End Sub
        Public ReadOnly Property Bands As BandCollection
        Public Property DataSource As Object
        Public Property DataMember As String = ""
        Public Property FilterString As String
    End Class

    Public Class DetailReportBand : Inherits XtraReportBase
        Public Property Level As Integer
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.DetailReport
    End Class

    Public Class ReportPrintOptions
        Public Property DetailCountOnEmptyDataSource As Integer = 1
        Public Property BlankDetailCount As Integer
        Public Property PrintOnEmptyDataSource As Boolean = True
    End Class

    Public Class XtraReport : Inherits XtraReportBase
        Implements ISupportInitialize
        Private _pw, _ph As Integer, _unit As ReportUnit, _ps As PrintingSystem
        Friend CurrentRow As RowCtx

        Public Sub New()
            Dpi = 100
        End Sub
        Public Overrides ReadOnly Property Kind As BandKind = BandKind.Detail
        Public ReadOnly Property CalculatedFields As New XRCollection(Of CalculatedField)
        Public ReadOnly Property Parameters As New ParameterCollection
        Public ReadOnly Property FormattingRuleSheet As New XRCollection(Of FormattingRule)
        Public ReadOnly Property ReportPrintOptions As New ReportPrintOptions
        Public Property PaperKind As PaperKind = PaperKind.Letter
        Public Property Margins As New Margins(100, 100, 100, 100)
        Public Property Landscape As Boolean
        Public Property RequestParameters As Boolean = True
        Public Property Version As String
        Public Property ScriptLanguage As ScriptLanguage
        Public Property SnapGridSize As Single
        Public Property DisplayName As String

        Public Property ReportUnit As ReportUnit
            Get
                Return _unit
            End Get
            Set(value As ReportUnit)
                _unit = value
                ' Setting the unit here only changes Dpi, so sizes already set on bands and
                ' controls keep their numbers; DevExpress converts them to the new unit instead.
                Dpi = If(value = ReportUnit.TenthsOfAMillimeter, 254.0F, If(value = ReportUnit.Pixels, 96.0F, 100.0F))
            End Set
        End Property
        Private Function PaperSize() As SizeF
            Select Case PaperKind
                Case PaperKind.A4 : Return New SizeF(827, 1169)
                Case PaperKind.A5 : Return New SizeF(583, 827)
                Case PaperKind.A3 : Return New SizeF(1169, 1654)
                Case PaperKind.Legal : Return New SizeF(850, 1400)
                ' Any paper kind other than A3, A4, A5 and Legal gets the Letter size in this
                ' stub, unlike DevExpress, which uses each kind's own dimensions.
                Case Else : Return New SizeF(850, 1100)
            End Select
        End Function
        Public Property PageWidth As Integer
            Get
                Return If(_pw > 0, _pw, CInt(PaperSize().Width * Dpi / 100))
            End Get
            Set(value As Integer)
                _pw = value
            End Set
        End Property
        Public Property PageHeight As Integer
            Get
                Return If(_ph > 0, _ph, CInt(PaperSize().Height * Dpi / 100))
            End Get
            Set(value As Integer)
                _ph = value
            End Set
        End Property

        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                If _ps Is Nothing Then _ps = New PrintingSystem With {.Source = Function() New ReportBuilder(Me).Build()}
                Return _ps
            End Get
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' The value of a data field in the row being printed (for BeforePrint handlers).
        Public Function GetCurrentColumnValue(fieldName As String) As Object
            Return If(CurrentRow Is Nothing, Nothing, New ReportBuilder(Me).GetValue(CurrentRow, fieldName))
        End Function

        Public Sub CreateDocument()
            PrintingSystem.Build()
        End Sub
        Public Sub ExportToPdf(path As String)
            CreateDocument()
            PrintingSystem.ExportToPdf(path)
        End Sub
        Public Sub ExportToPdf(stream As Stream)
            CreateDocument()
            PrintingSystem.ExportToPdf(stream)
        End Sub
        Public Sub ExportToText(path As String)
            Using fs As New FileStream(path, FileMode.Create)
                ExportToText(fs)
            End Using
        End Sub
        Public Sub ExportToText(stream As Stream)
            CreateDocument()
            PrintingSystem.ExportToText(stream)
        End Sub

        Public Sub ShowPreview()
            Call New ReportPrintTool(Me).ShowPreview()
        End Sub
        Public Sub ShowPreviewDialog()
            Using t As New ReportPrintTool(Me)
                t.ShowPreviewDialog()
            End Using
        End Sub
        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub
        Public Sub ShowRibbonPreviewDialog()
            ShowPreviewDialog()
        End Sub
        Public Sub Print()
            Print(Nothing)
        End Sub
        Public Sub Print(printerName As String)
            CreateDocument()
            PrintingSystem.Print(printerName, False, Nothing)
        End Sub
        Public Function PrintDialog() As Boolean?
            CreateDocument()
            PrintingSystem.Print(Nothing, True, Nothing)
            ' Always returns Nothing in this stub, whereas DevExpress returns the outcome of the
            ' print dialog.
            Return Nothing
        End Function

        Public Sub SaveLayout(path As String)
            Using fs As New FileStream(path, FileMode.Create)
                SaveLayout(fs)
            End Using
        End Sub
        Public Sub SaveLayout(stream As Stream)
            LayoutXml.Save(Me, stream)
        End Sub
        Public Sub LoadLayout(path As String)
            Using fs As New FileStream(path, FileMode.Open, FileAccess.Read)
                LoadLayout(fs)
            End Using
        End Sub
        Public Sub LoadLayout(stream As Stream)
            LayoutXml.Load(Me, stream)
        End Sub
    End Class

    ''' Shows, prints and exports one report.
    Public Class ReportPrintTool : Implements IDisposable
        Private _form As Preview.PrintPreviewRibbonFormEx
        Public Sub New(report As XtraReport)
            Me.Report = report
        End Sub
        Public ReadOnly Property Report As XtraReport
        Public ReadOnly Property PrintingSystem As PrintingSystem
            Get
                Return Report.PrintingSystem
            End Get
        End Property
        Public ReadOnly Property PreviewRibbonForm As Preview.PrintPreviewRibbonFormEx
            Get
                If _form Is Nothing OrElse _form.IsDisposed Then _form = New Preview.PrintPreviewRibbonFormEx With {.PrintingSystem = PrintingSystem}
                Return _form
            End Get
        End Property
        Public ReadOnly Property PreviewForm As Preview.PrintPreviewFormEx
            Get
                ' In this stub this returns the same ribbon form object as PreviewRibbonForm,
                ' while DevExpress keeps a separate standard preview form.
                Return PreviewRibbonForm
            End Get
        End Property
        Public Sub ShowPreview()
            Report.CreateDocument()
            PreviewRibbonForm.Show()
        End Sub
        Public Sub ShowRibbonPreview()
            ShowPreview()
        End Sub
        Public Sub ShowPreviewDialog()
            Report.CreateDocument()
            PreviewRibbonForm.ShowDialog()
        End Sub
        Public Sub ShowPreviewDialog(owner As IWin32Window)
            Report.CreateDocument()
            PreviewRibbonForm.ShowDialog(owner)
        End Sub
        Public Sub ShowRibbonPreviewDialog()
            ShowPreviewDialog()
        End Sub
        Public Sub Print()
            Report.Print()
        End Sub
        Public Sub Print(printerName As String)
            Report.Print(printerName)
        End Sub
        Public Function PrintDialog() As Boolean?
            Return PrintDialog(Nothing)
        End Function
        Public Function PrintDialog(owner As IWin32Window) As Boolean?
            Report.CreateDocument()
            PrintingSystem.Print(Nothing, True, owner)
            ' Always returns Nothing in this stub, whereas DevExpress returns the outcome of the
            ' print dialog.
            Return Nothing
        End Function
        Public Sub Dispose() Implements IDisposable.Dispose
            If _form IsNot Nothing Then _form.Dispose()
        End Sub
    End Class
End Namespace
