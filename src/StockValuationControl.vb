' Each click handler builds one report, wraps it in a ReportPrintTool and, based on the clicked
' button's Tag, opens a ribbon preview or the print dialog. Each handler serves a pair of buttons.
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Public NotInheritable Class StockValuationControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    Private Sub oStampa(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cmdStampa.Click, _
        cmdStampaMagazzino.Click

        ' Both dialogs are modal, so the Using blocks dispose the report and tool only after the
        ' user closes them.
        Using report As New ArticleListReport
            Using printTool As New ReportPrintTool(report)
                ' Tag "stampa" opens the preview, and any other Tag opens the print dialog; sender
                ' must be a SimpleButton with a non-null Tag.
                If CType(sender, DevExpress.XtraEditors.SimpleButton).Tag.ToString = "stampa" Then
                    printTool.ShowRibbonPreviewDialog()
                Else
                    printTool.PrintDialog()
                End If
            End Using
        End Using

    End Sub

    ''' <summary>
    ''' Same Tag rule and disposal order as oStampa, for the price list report.
    ''' </summary>
    Private Sub oStampa1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdValorizzazioneStampa.Click, cmdValorizzazioneAnteprima.Click
        Using report As New PriceListReport
            Using printTool As New ReportPrintTool(report)
                If CType(sender, DevExpress.XtraEditors.SimpleButton).Tag.ToString = "stampa" Then
                    printTool.ShowRibbonPreviewDialog()
                Else
                    printTool.PrintDialog()
                End If
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Same pattern again, for the purchase value report.
    ''' </summary>
    Private Sub oStampa2(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdValorizzazioneAcquistoStampa.Click, cmdValorizzazioneAcquistoAnteprima.Click
        Using report As New PurchaseValueReport
            Using printTool As New ReportPrintTool(report)
                If CType(sender, DevExpress.XtraEditors.SimpleButton).Tag.ToString = "stampa" Then
                    printTool.ShowRibbonPreviewDialog()
                Else
                    printTool.PrintDialog()
                End If
            End Using
        End Using
    End Sub
End Class
