''' <summary>
''' Turns clicks on the customize, filter and print buttons into parameterless Friend events, so the
''' hosting code subscribes and does the actual work. Each click handler only raises its matching
''' event and passes no data; with no subscriber, RaiseEvent does nothing.
''' </summary>
Public NotInheritable Class ActionPanel

    Friend Delegate Sub PrintRequestedHandler()
    Friend Delegate Sub FilterRequestedHandler()
    Friend Delegate Sub CustomizeRequestedHandler()

    Friend Event CustomizeRequested As CustomizeRequestedHandler
    Friend Event FilterRequested As FilterRequestedHandler
    Friend Event PrintRequested As PrintRequestedHandler

    Private Sub cmdCustomize_Click(sender As Object, e As EventArgs) Handles cmdCustomize.Click
        RaiseEvent CustomizeRequested()
    End Sub

    Private Sub cmdFilter_Click(sender As Object, e As EventArgs) Handles cmdFilter.Click
        RaiseEvent FilterRequested()
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        RaiseEvent PrintRequested()
    End Sub

End Class
