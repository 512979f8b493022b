' Shows appointment statistics in a dashboard built from an embedded XML resource and fed by an
' XPO collection filtered to a date range. On load and on each refresh click, AggiornaDati sets
' the collection's criteria and reloads it. The first call builds the dashboard; later calls only
' reload its data. The DataLoading handler supplies the collection to the data source named
' "appuntamenti-source".
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraLayout

Public Class frmStatisticheAppuntamenti


    Private Sub frmStatisticheAppuntamenti_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        dteAData.EditValue = Today
        ' The default range runs from the first of the current month to today.
        dteDaData.EditValue = DateSerial(Today.Year, Today.Month, 1)
        AggiornaDati()
    End Sub


    Private Sub AggiornaDati()
        ' The upper bound is the day after the end date and is exclusive, so an appointment at
        ' 18:00 on the end date is included, while one at midnight of the following day is not.
        xpcAppuntamenti.Criteria = CriteriaOperator.Parse("date >= ? and date < ?", dteDaData.EditValue, CDate(dteAData.EditValue).AddDays(1))
        xpcAppuntamenti.Reload()
        If DashboardViewer1.Dashboard Is Nothing Then LoadDashboardFromResource() Else DashboardViewer1.ReloadData()
    End Sub

    Private Sub LoadDashboardFromResource()
        Using stream As System.IO.Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("eStudio.Sales.xml")
            If stream Is Nothing Then
                Throw New Exception("Manifest resource 'eStudio.Sales.xml' not found")
            End If
            Dim dashboard As New DevExpress.DashboardCommon.Dashboard()
            dashboard.LoadFromXml(stream)
            dashboard.Title.Text = "Statistiche Appuntamenti"
            dashboard.Title.Visible = True

            DashboardViewer1.Dashboard = dashboard
        End Using
    End Sub


    Private Sub DashboardViewer1_DataLoading(sender As Object, e As DevExpress.DataAccess.DataLoadingEventArgs) Handles DashboardViewer1.DataLoading
        If e.DataSourceName = "appuntamenti-source" Then
            e.Data = xpcAppuntamenti
        End If
    End Sub
    Private Sub cmdAggiorna_Click(sender As Object, e As EventArgs) Handles cmdAggiorna.Click
        AggiornaDati()
    End Sub

    Private Sub cmdEsci_Click(sender As Object, e As EventArgs) Handles cmdEsci.Click
        Me.Close()
    End Sub


End Class
