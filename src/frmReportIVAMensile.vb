' Prints a monthly VAT register: on load the form proposes the current month, and the print button
' loads the document headers dated in that range, gathers their rows that carry an article id and
' binds them to a report shown in a ribbon preview. A wait form opens only after documents are
' found and is closed both when the preview appears and after the preview dialog ends.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting

Public Class frmReportIVAMensile


    Private Sub frmReportIVAMensile_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Start of the range is the first day of the current month.
        dteDaData.EditValue = New Date(Today.Year, Today.Month, 1)
        ' Last day of the same month, whatever its length: 1 March plus one month is 1 April,
        ' minus one day is 31 March.
        dteAData.EditValue = CDate(dteDaData.EditValue).AddMonths(1).AddDays(-1)
    End Sub

    Private Sub cmdChiudi_Click(sender As System.Object, e As System.EventArgs) Handles cmdChiudi.Click
        Me.Close()
    End Sub

    Private Sub cmdPrint_Click(sender As System.Object, e As System.EventArgs) Handles cmdPrint.Click
        'filtro i documenti da stampare
        Using xSession As New Session
            Using xDocs As New XPCollection(Of dradeTor.docTes)(xSession)

                ' The end date counts in full: the range stops before the next day.
                xDocs.Criteria = CriteriaOperator.Parse("[data] >= ? AND [data] < ?", dteDaData.EditValue, CDate(dteAData.EditValue).AddDays(1))
                xDocs.Load()

                ' This return comes before the wait form is shown, so nothing is left to close.
                If xDocs.Count = 0 Then
                    XtraMessageBox.Show("Nessun documento trovato", "Registro IVA mensile", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Return
                End If

                Call Startup.GetMainMenu().ShowWaitForm()

                'prendo tutte le righe; evito di fare il caricamento di dati non necessari
                Using xRighe As New XPCollection(Of dradeTor.docRig)(xSession)
                    ' Disabling loading keeps the collection from querying the database, so it
                    ' holds only the rows added below.
                    xRighe.LoadingEnabled = False
                    For Each row As dradeTor.docTes In xDocs
                        For Each rig As dradeTor.docRig In row.docRigs
                            ' Rows whose idArt is null, empty or whitespace are left out of the
                            ' report.
                            If Not String.IsNullOrWhiteSpace(rig.idArt) Then
                                xRighe.Add(rig)
                            End If
                        Next
                    Next

                    Using report As New InvoiceDetailReport
                        report.DataSource = xRighe

                        Dim dett As Boolean = CBool(rdgDettagli.EditValue)
                        Call report.SetCancelPrint(dett)

                        report.Parameters("xRange").Value = String.Format("Periodo considerato: dal {0} al {1}", CDate(dteDaData.EditValue).ToShortDateString, CDate(dteAData.EditValue).ToShortDateString)
                        Using xRep As New ReportPrintTool(report)
                            ' The preview dialog is modal, so the wait form is closed from its
                            ' Shown event rather than after the call returns.
                            AddHandler xRep.PreviewRibbonForm.Shown, AddressOf showHandler
                            Try
                                Call xRep.ShowRibbonPreviewDialog()
                            Finally
                                ' Runs even if the preview fails before Shown fires, so the wait
                                ' form never stays open.
                                Call Startup.GetMainMenu().CloseWaitForm()
                            End Try
                        End Using
                    End Using

                End Using

            End Using
        End Using

    End Sub

    Private Sub showHandler(sender As Object, e As System.EventArgs)
        Call Startup.GetMainMenu().CloseWaitForm()
    End Sub

End Class
