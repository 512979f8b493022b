' Stores a grid control and makes it the source for the form's filter control.
Imports DevExpress.XtraEditors
Public Class frmBASE_Filter
    Private gridSource As DevExpress.XtraGrid.GridControl

    Friend Function GetGridControl() As DevExpress.XtraGrid.GridControl
        ' Returns Nothing until SetGridControl has been called.
        Return gridSource
    End Function

    Friend Sub SetGridControl(ByVal value As DevExpress.XtraGrid.GridControl)
        gridSource = value
        FilterControl1.SourceControl = gridSource
    End Sub
End Class
