' Turns the panel's Save and Cancel button clicks into SaveRequested and CancelRequested events
' without arguments, leaving the handling to subscribers.
Imports DevExpress.Utils

Public NotInheritable Class SaveCancelPanel

  Public Delegate Sub CancelRequestedHandler()
  Public Delegate Sub SaveRequestedHandler()

  Public Event SaveRequested As SaveRequestedHandler
  Public Event CancelRequested As CancelRequestedHandler

  Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveButton.Click
    ' Sender and event args are dropped.
    RaiseEvent SaveRequested()
  End Sub

  Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancelButton.Click
    RaiseEvent CancelRequested()
  End Sub
End Class
