' A search dialog that lets the user pick one fidelityPremio row from a grid and hands back its
' gid. Typing filters the grid through its find filter, and arrow and page keys in the search box
' move the grid's focus, so the keyboard never has to leave the box. Enter, the confirm button or
' a double-click on a row store the row's gid and close with OK. Callers read selectedGid after
' the dialog closes.
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Public Class frmRicercaPremioFedelta
    ''' <summary>
    ''' Guid.Empty stands for no selection and stays so unless a row is confirmed or the property is
    ''' set.
    ''' </summary>
    Private m_selectedGid As Guid = Guid.Empty
    Public Sub New()
        InitializeComponent()
    End Sub
    Private Sub txtRicerca_EditValueChanged(sender As Object, e As EventArgs) Handles txtRicerca.EditValueChanged
        GridView1.ApplyFindFilter(txtRicerca.Text)
    End Sub

    Private Sub txtRicerca_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRicerca.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                GridView1.MoveNext()
                e.Handled = True
            Case Keys.PageDown
                ' RowsInfo counts the rows currently laid out, so with 12 rows shown the focus
                ' moves by 10.
                Dim info As Views.Grid.ViewInfo.GridViewInfo = GridView1.GetViewInfo
                GridView1.MoveBy(info.RowsInfo.Count - 2) ' -2 to avoid the dataRow to be scrolled, going to last "fully" visible row.
                e.Handled = True
            Case Keys.Up
                GridView1.MovePrev()
                e.Handled = True
            Case Keys.PageUp
                Dim info As Views.Grid.ViewInfo.GridViewInfo = GridView1.GetViewInfo
                GridView1.MoveBy(-(info.RowsInfo.Count - 2)) ' -2 to avoid the dataRow to be scrolled, going to first "fully" visible row.
                e.Handled = True
            Case Keys.Enter
                e.Handled = True
                confermaSelezione()
            Case Keys.Escape
                ' Escape closes with Abort, which callers can tell apart from the cancel button's
                ' Cancel.
                Me.DialogResult = DialogResult.Abort
            Case Keys.Space
                If txtRicerca.Text.Contains("*") = False AndAlso txtRicerca.Text.StartsWith("""") = False Then
                    ' Wraps the text in quotes unless it has a "*" or is already quoted. Space is not
                    ' marked handled, so the space goes in at the caret, just before the closing quote.
                    txtRicerca.EditValue = String.Format("""{0}""", txtRicerca.Text)
                    txtRicerca.SelectionStart = txtRicerca.Text.Length - 1
                End If
        End Select
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        ' MousePosition is in screen coordinates, so it is converted to grid coordinates first;
        ' clicks on headers or empty space then fail the row test and leave the dialog open.
        Dim mousePosition As Point = GridControl1.PointToClient(Control.MousePosition)
        Dim gridHitInfo As Views.Grid.ViewInfo.GridHitInfo = GridView1.CalcHitInfo(mousePosition)
        If gridHitInfo.InRow OrElse gridHitInfo.InRowCell Then
            Dim premio As dradeTor.fidelityPremio = CType(GridView1.GetRow(gridHitInfo.RowHandle), dradeTor.fidelityPremio)
            m_selectedGid = premio.gid
            Me.DialogResult = DialogResult.OK
        End If
    End Sub
    Private Sub confermaSelezione()
        ' With no focused row, for example when the filter matches nothing, the dialog stays open
        ' and the gid is unchanged.
        If GridView1.GetFocusedRow Is Nothing = False Then
            Dim premio As dradeTor.fidelityPremio = CType(GridView1.GetFocusedRow, dradeTor.fidelityPremio)
            m_selectedGid = premio.gid
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    Private Sub cmdConferma_Click(sender As Object, e As EventArgs) Handles cmdConferma.Click
        confermaSelezione()
    End Sub

    Private Sub cmdAnnulla_Click(sender As Object, e As EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

    ''' <summary>
    ''' A value set here is returned unchanged if the dialog closes without confirming a row.
    ''' </summary>
    Public Property selectedGid() As Guid
        Get
            Return m_selectedGid
        End Get
        Set(ByVal value As Guid)
            m_selectedGid = value
        End Set
    End Property
End Class
