' Shows the passed collection in a grid and lets the user delete selected rows with the Delete key
' after confirming, recording each deleted row's idArticolo in a list that the caller reads
' through GetSelectedIds. Releasing the mouse on a column header selects every row, so a header
' click followed by Delete clears the grid. Printing opens a preview only when the grid reports
' printing is available.
Imports DevExpress.XtraGrid.Views.Grid.ViewInfo

Public NotInheritable Class ArticleListForm2
    Private idsToDelete As List(Of String)
    Public Sub New(ByRef articoli As DevExpress.Xpo.XPCollection(Of synoTro.memMaps.tooMuch))
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.GridControl1.DataSource = articoli
        ' Starts empty, so GetSelectedIds returns an empty list if nothing was deleted.
        idsToDelete = New List(Of String)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = DialogResult.OK
    End Sub


    Private Sub cmd_Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If Me.GridControl1.IsPrintingAvailable = True Then
            Me.GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub

    Private Sub GridControl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        If Me.GridView1.SelectedRowsCount = 0 Then Exit Sub
        If DevExpress.XtraEditors.XtraMessageBox.Show("Sei sicuro di eliminare le righe selzionate ?", "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then

            ' Ids are read before DeleteSelectedRows, while these row handles still refer to the
            ' selected rows.
            For Each i As Integer In GridView1.GetSelectedRows
                idsToDelete.Add(CType(GridView1.GetRow(i), synoTro.memMaps.tooMuch).idArticolo)
            Next
            GridView1.DeleteSelectedRows()
        End If
    End Sub

    Private Sub GridControl1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView1.MouseDown

    End Sub
    Private Sub GridControl1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GridView1.MouseUp
        Dim distanceInfo As GridHitInfo = GridView1.CalcHitInfo(e.Location)
        ' Only a header hit selects all; clicks on cells keep the normal selection.
        If (distanceInfo.HitTest = GridHitTest.Column) Then
            GridView1.SelectAll()
        End If
    End Sub
    ''' <summary>
    ''' Returns the list held by the form, holding ids of every row deleted here, whichever button
    ''' closed the dialog.
    ''' </summary>
    Public Function GetSelectedIds() As List(Of String)
        Return idsToDelete
    End Function
End Class
