' A customer-search dialog: a grid bound to an XPO collection is filtered live from the search
' box, and picking a row returns its idCliente (as a string) and gid through read-only properties
' with DialogResult OK. A row can be picked with the OK button, Enter in the search box, or a
' double-click on a row. Escape, or OK with no focused row, closes with Abort. Arrow and page keys
' pressed in the search box move the grid's focused row, so the user can keep typing while
' browsing. The constructor runs a license check and loads the collection, limited to 5 objects,
' only when validLicense ends up True.
Imports DevExpress.XtraGrid
Imports System.Windows.Forms
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public Class frmRicercaClienti
    ''' <summary>
    ''' These are set through their backing fields by the OK, Enter and double-click handlers, and
    ''' keep their defaults if no row was picked.
    ''' </summary>
    Public ReadOnly Property idCliente As String
    Public ReadOnly Property gid As Guid
    
    ''' <summary>
    ''' It starts as NotGenuine, and the Catch block in New sets it back to that if the checker
    ''' throws.
    ''' </summary>
    Private licenseResult As IsGenuineResult = IsGenuineResult.NotGenuine

    ''' <summary>
    ''' This starts True, so it stays True when the result is not accepted. Only an accepted result
    ''' with IsDateExpired returning False sets it False.
    ''' </summary>
    Private validLicense As Boolean = True
    Public Sub New()
        InitializeComponent()
        Try
            licenseResult = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception
            licenseResult = IsGenuineResult.NotGenuine
        End Try
        If GenuineChecker.IsAcceptedResult(licenseResult) Then


            If Not GenuineChecker.IsDateExpired() Then
                validLicense = False

            Else
                validLicense = True
            End If
        End If

        If validLicense Then
            Me.XpCollection1.TopReturnedObjects = 5
            Me.XpCollection1.Reload()
        End If
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        If Me.GridView1.GetFocusedRow() IsNot Nothing Then
            ' The focused row is cast to cliente, so a row object of any other type would throw
            ' here.
            _idCliente = CType(Me.GridView1.GetFocusedRow, cliente).idCliente.ToString
            _gid = CType(Me.GridView1.GetFocusedRow, cliente).gid
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        End If
    End Sub

    Private Sub txtRicerca_EditValueChanged(sender As Object, e As EventArgs) Handles txtRicerca.EditValueChanged
        Me.GridView1.ApplyFindFilter(Me.txtRicerca.Text)
    End Sub

    Private Sub txtRicerca_KeyDown(sender As Object, e As KeyEventArgs) Handles txtRicerca.KeyDown
        Select Case e.KeyCode
            Case Keys.Down
                Me.GridView1.MoveNext()
                e.Handled = True
            Case Keys.PageDown
                Dim vi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = CType(GridView1.GetViewInfo, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
                ' The page step is the count of visible row infos minus two. For example, 12 row
                ' infos give a move of 10.
                GridView1.MoveBy(vi.RowsInfo.Count - 2)
                e.Handled = True
            Case Keys.Up
                Me.GridView1.MovePrev()
                e.Handled = True
            Case Keys.PageUp
                Dim vi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo = CType(GridView1.GetViewInfo, DevExpress.XtraGrid.Views.Grid.ViewInfo.GridViewInfo)
                GridView1.MoveBy(-(vi.RowsInfo.Count - 2))
                e.Handled = True
            Case Keys.Enter
                If Me.GridView1.GetFocusedRow() IsNot Nothing Then
                    _idCliente = CType(Me.GridView1.GetFocusedRow, cliente).idCliente.ToString
                    _gid = CType(Me.GridView1.GetFocusedRow, cliente).gid
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    ' Handled is set only when a row is focused, so Enter with no focused row
                    ' reaches the text box as usual.
                    e.Handled = True
                End If
            Case Keys.Escape
                Me.DialogResult = Windows.Forms.DialogResult.Abort
        End Select
    End Sub

    Private Sub frmRicercaClienti_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' BeginInvoke queues the focus call so that it runs after the Shown handler returns.
        Me.BeginInvoke(CType(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.laySerachTerm, True), MethodInvoker))
    End Sub

    Private Sub GridView1_DoubleClick(sender As Object, e As EventArgs) Handles GridView1.DoubleClick
        Dim pos As System.Drawing.Point = Me.GridView1.GridControl.PointToClient(Control.MousePosition)
        Dim hi As DevExpress.XtraGrid.Views.Grid.ViewInfo.GridHitInfo = Me.GridView1.CalcHitInfo(pos)
        ' Double-clicks on headers or empty space hit no row and are ignored.
        If (hi.InRow OrElse hi.InRowCell) Then
            _idCliente = CType(Me.GridView1.GetRow(hi.RowHandle), cliente).idCliente.ToString
            _gid = CType(Me.GridView1.GetRow(hi.RowHandle), cliente).gid
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
End Class
