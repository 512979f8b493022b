' Prints documents whose date falls in a user-chosen range. On load, both date editors are set to
' today and the email option is hidden. Print filters docTes records by that range and binds them
' to SalesDocumentReport with a period caption, then opens a ribbon preview.
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor
Public Class frmReportGiornaliero

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Using Session As New DevExpress.Xpo.Session
            Using ds As New DevExpress.Xpo.XPCollection(Of docTes)(Session)
                ' The end date counts in full: the range stops before the next day.
                ds.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("[data] >= ? AND [data] < ? ", dteDaData.EditValue, CDate(dteAData.EditValue).AddDays(1))

                ' Load runs the query now, so Count reflects the filtered rows before the report
                ' is bound.
                ds.Load()

                ' An empty range stops here, so no blank preview opens.
                If ds.Count = 0 Then
                    XtraMessageBox.Show("Nessun documento trovato!")
                    Exit Sub
                End If

                Using rpt As New SalesDocumentReport
                    rpt.DataSource = ds
                    ' Both dates default to today, so the caption then shows the same date twice.
                    rpt.Parameters("strPeriodo").Value = String.Format("Periodo dal {0} al {1}", CDate(dteDaData.EditValue).ToShortDateString, CDate(dteAData.EditValue).ToShortDateString)

                    ' The preview opens inside the Using blocks, so the session and collection
                    ' stay alive while the report reads them.
                    Using pr As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
                        pr.ShowRibbonPreviewDialog()
                    End Using
                End Using
            End Using
        End Using
    End Sub

    Private Sub frmReportGiornaliero_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dteDaData.EditValue = Today
        dteAData.EditValue = Today

        layInviaPerEmail.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

        ' Equal weights let BestFit split the space evenly between the two buttons.
        layExit.BestFitWeight = 50
        layPrint.BestFitWeight = 50
        LayoutControl1.BestFit()


    End Sub

    Private Sub cmdChiudi_Click(sender As Object, e As EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub
End Class
