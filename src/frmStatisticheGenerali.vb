Imports DevExpress.Data.Filtering

Public Class frmStatisticheGenerali

    Public Sub New()
        ' Set before InitializeComponent so the controls the designer creates pick up the 8pt
        ' default font.
        Me.Appearance.Font = New Font("Tahoma", 8.0!)
        InitializeComponent()
        ' The designer gives the viewer 12pt Tahoma; this brings it back to 8pt.
        Me.DashboardViewer1.Appearance.Font = New Font("Tahoma", 8.0!)
    End Sub

    Private Sub frmStatisticheGenerali_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.dteAData.EditValue = Today
        ' Range runs from the first of the current month to today, so on the 17th it covers days 1
        ' to 17.
        Me.dteDaData.EditValue = New Date(Today.Year, Today.Month, 1)

        LoadDati()
    End Sub

    Private Sub LoadDati()
        ' Both days are included and come from the editors on every load; the lines take the date
        ' of their document.
        xpcDocTes.Criteria = CriteriaOperator.Parse("[data] >= ? And [data] < ?", dteDaData.EditValue, CDate(dteAData.EditValue).AddDays(1))
        xpcDocRigs.Criteria = CriteriaOperator.Parse("[idDocTes.data] >= ? And [idDocTes.data] < ?", dteDaData.EditValue, CDate(dteAData.EditValue).AddDays(1))

        Me.xpcDocTes.Reload()
        Me.xpcDocRigs.Reload()

        ' check whether the Dashboard is already created
        If DashboardViewer1.Dashboard Is Nothing Then
            LoadDashboard()
            ' if the Dashboard is already created then reload the data in a data storage
        Else
            ' ReloadData raises DataLoading again, which hands over the collections reloaded
            ' above.
            DashboardViewer1.ReloadData()
        End If
    End Sub

    Private Sub LoadDashboard()
        Using resourceStream As System.IO.Stream = System.Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("synoTro.Statistiche_Generali_di_vendita.xml")
            If resourceStream Is Nothing Then
                Throw New Exception("Dashboard definition is not found.")
            End If
            Dim dashboard As New DevExpress.DashboardCommon.Dashboard
            dashboard.LoadFromXml(resourceStream)
            dashboard.Title.Text = "Statistiche generali di vendita"
            dashboard.Title.Visible = True

            ' assign Dashboard to the DashboardViewer 
            DashboardViewer1.Dashboard = dashboard
        End Using
    End Sub

    Private Sub DashboardViewer1_DataLoading(ByVal sender As Object, ByVal e As DevExpress.DataAccess.DataLoadingEventArgs) Handles DashboardViewer1.DataLoading
        ' This method provides the XPobject data from corresponding XPCollection to DashboardViewer for each datasource
        Select Case e.DataSourceName
            ' These names must match the data source names in the dashboard XML exactly; any other
            ' name gets no data.
            Case "Fatture di Vendita Testate per Statistiche generali"
                e.Data = xpcDocTes
            Case "Fatture di Vendita Righe per Statistiche generali"
                e.Data = xpcDocRigs
        End Select
    End Sub

    Private Sub cmdAggiorna_Click(sender As Object, e As EventArgs) Handles cmdAggiorna.Click
        LoadDati()
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        Me.Close()
    End Sub
End Class
