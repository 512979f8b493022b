' Wraps a set of toolbar buttons and a search box and turns their clicks into parameterless events
' for the hosting form. Print, filter and customize requests come from a control shown inside a
' flyout panel, which is closed before the matching event is raised. The lock toggle raises its
' new checked state and swaps its image. Hosts drive the toolbar through the Enable/Disable
' methods, and they bind the search box to a grid with SetSearchClient.
Partial Public NotInheritable Class ToolbarControl

    Friend Sub New()

        InitializeComponent()
        ' The best size is measured after InitializeComponent, because the button exists only
        ' then. It becomes the minimum for both the button and its layout item, so the layout
        ' cannot shrink the button below that size.
        Dim mysize As Size = cmdAddNew.CalcBestSize
        ' Add any initialization after the InitializeComponent() call.
        Me.cmdAddNew.MinimumSize = mysize
        layNew.MinSize = mysize


        ' The copy item starts hidden, and only ShowCopyItem makes it visible again.
        layCopy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub

    Public Delegate Sub AddNewHandler()
    Public Delegate Sub PrintHandler()
    Public Delegate Sub CopyHandler()
    Public Delegate Sub FilterHandler()
    Public Delegate Sub EditHandler()
    Public Delegate Sub LockChangedHandler(ByVal IsLocked As Boolean)
    Public Delegate Sub DeleteHandler()
    Public Delegate Sub CustomizeHandler()

    Public Shadows Event ClickbtnCopia As CopyHandler

    Public Event ClickbtnNew As AddNewHandler
    Public Event ClickbtnEdit As EditHandler

    Public Event ClickbtnDelete As DeleteHandler

    Public Event ClickbtnPrint As PrintHandler

    Public Event CheckLocked As LockChangedHandler

    Public Event ClickbtnFilter As FilterHandler

    Public Event ClickbtnCustomize As CustomizeHandler


    Friend Sub HideEditItem()
        layEdit.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub

    Friend Sub HideMoreItem()
        layMore.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never

    End Sub

    Friend Sub ShowCopyItem()
        layCopy.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
    End Sub

    Friend Sub SetSearchClient(ByVal gControl As DevExpress.XtraGrid.GridControl)
        Me.SearchControl1.Client = gControl
    End Sub

    Friend Function GetSearchText() As String
        ' EditValue is Nothing when no search text has been set, so callers get an empty string
        ' instead of Nothing.
        If Me.SearchControl1.EditValue Is Nothing Then Return String.Empty
        Return Me.SearchControl1.EditValue.ToString
    End Function

    Private Sub cmdAddNew_Click(sender As Object, e As EventArgs) Handles cmdAddNew.Click
        RaiseEvent ClickbtnNew()

    End Sub

    Private Sub cmdCopia_Click(sender As Object, e As EventArgs) Handles cmdCopia.Click
        RaiseEvent ClickbtnCopia()
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        RaiseEvent ClickbtnEdit()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        RaiseEvent ClickbtnDelete()
    End Sub

    Private Sub cmdMore_Click(sender As Object, e As EventArgs) Handles cmdMore.Click
        ' Opens the flyout. Each UcShowMore1 handler below hides it again before forwarding its
        ' request.
        Me.FlyoutPanel1.ShowBeakForm(False)

    End Sub

    Private Sub cmdLock_CheckedChanged(sender As Object, e As EventArgs) Handles cmdLock.CheckedChanged
        ' Handlers receive the state after the change. For example, checking the button raises
        ' True, and the image is swapped only after the handlers have run.
        RaiseEvent CheckLocked(Me.cmdLock.Checked)
        cmdLock.Image = If(Me.cmdLock.Checked, LocalizedResources.ResourceImage076, LocalizedResources.ResourceImage122)
    End Sub

    Private Sub UcShowMore1_CustomizeRequested() Handles UcShowMore1.CustomizeRequested
        ' Hiding the flyout first means it is no longer shown while the host handles the event.
        Me.FlyoutPanel1.HideBeakForm()

        RaiseEvent ClickbtnCustomize()

    End Sub

    Private Sub UcShowMore1_FilterRequested() Handles UcShowMore1.FilterRequested
        Me.FlyoutPanel1.HideBeakForm()
        RaiseEvent ClickbtnFilter()

    End Sub

    Private Sub UcShowMore1_PrintRequested() Handles UcShowMore1.PrintRequested
        Me.FlyoutPanel1.HideBeakForm()
        RaiseEvent ClickbtnPrint()

    End Sub

#Region "Funzioni Shadows"
    Public Shadows Sub DisableAddNew()
        Me.cmdAddNew.Enabled = False
    End Sub

    Public Shadows Sub EnableAddNew()
        Me.cmdAddNew.Enabled = True
    End Sub
    Public Shadows Sub DisableEdit()
        Me.cmdEdit.Enabled = False
    End Sub

    Public Shadows Sub EnableEdit()
        Me.cmdEdit.Enabled = True
    End Sub
    Public Shadows Sub DisableDelete()
        Me.cmdDelete.Enabled = False
    End Sub

    Public Shadows Sub EnableDelete()
        Me.cmdDelete.Enabled = True
    End Sub
    Public Shadows Sub DisableLock()
        Me.cmdLock.Enabled = False
    End Sub

    Public Shadows Sub EnableLock()
        Me.cmdLock.Enabled = True
    End Sub
#End Region

#Region "Funzioni Richiamabili esternamente"
    ''' <summary>
    ''' Only the add, edit, delete and lock buttons are disabled. Copy, more and the search box keep
    ''' their current state.
    ''' </summary>
    Public Sub DisableAll()
        DisableAddNew()
        DisableEdit()
        DisableDelete()
        DisableLock()
    End Sub

    Public Shadows Function IsAddNewEnabled() As Boolean
        Return Me.cmdAddNew.Enabled
    End Function
    ''' <summary>
    ''' Equivalent to calling EnableAddNew or DisableAddNew, chosen by a single boolean.
    ''' </summary>
    Public Shadows Sub SetAddNewEnabled(ByVal a As Boolean)
        Me.cmdAddNew.Enabled = a
    End Sub
#End Region
End Class
