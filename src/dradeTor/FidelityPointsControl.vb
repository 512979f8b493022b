' Shows fidelity point records in a grid fed by an XPO view, and lets the user refresh, clear or
' print them. Execute, the IRunnable entry point, drops Session1's identity map and reloads
' XpView1 while grid updates are suspended. The clear button deletes every fidelityPunto through
' Session1 after two Yes confirmations, then calls Execute so the grid shows the emptied data. The
' print button opens a ribbon print preview of the grid.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Data
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Managers
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports System.ComponentModel
Imports DevExpress.XtraGrid.Views.Base

Namespace dradeTor
Public NotInheritable Class FidelityPointsControl
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Public Sub Execute() Implements IRunnable.Execute
        Try
            Me.GridView1.BeginUpdate()
            ' Discarding the cached objects makes the reload read current rows instead of
            ' returning stale instances held by the session.
            Session1.DropIdentityMap()
            XpView1.Reload()
        Catch ex As Exception
            Dim Excp As New ErrorReporter("Scattato in RefreshView", ex, StringDecoder.GetString(1379011125))
            Excp.ShowErrorDialog(True)
        Finally
            ' Runs even when the reload throws, so the grid is not left in update mode.
            Me.GridView1.EndUpdate()

        End Try
    End Sub

    Private Sub cmdAzzeraPunti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAzzeraPunti.Click


        If XtraMessageBox.Show(StringDecoder.GetString(1379011100), StringDecoder.GetString(1379012017), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            If XtraMessageBox.Show(StringDecoder.GetString(1379011985), StringDecoder.GetString(1379012017), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' With no criteria the collection loads every fidelityPunto, so all points are
                ' removed, not just the rows shown.
                Using xpc As New XPCollection(Of fidelityPunto)(Session1)
                    Session1.Delete(xpc)
                    Session1.Save(xpc)
                End Using
                Execute()
            End If
        End If


    End Sub

    Private Sub redPrint_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        If GridControl1.IsPrintingAvailable Then
            GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub
End Class
End Namespace
