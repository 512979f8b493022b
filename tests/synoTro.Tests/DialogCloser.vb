Imports System.Windows.Forms

' While it lives, closes every modal window that opens (message boxes, dialogs) with the chosen result,
' after handing it to an optional action (which may answer it itself); Seen counts the windows it closed.
Public NotInheritable Class DialogCloser
    Implements IDisposable

    Private ReadOnly _timer As New Timer With {.Interval = 50}
    Private ReadOnly _done As New HashSet(Of Form)
    Public ReadOnly Seen As New List(Of Form)

    Public Sub New(result As DialogResult, Optional onDialog As Action(Of Form) = Nothing)
        AddHandler _timer.Tick,
            Sub()
                For Each f In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not _done.Contains(x)).ToList()
                    _done.Add(f)
                    Seen.Add(f)
                    If onDialog IsNot Nothing Then onDialog(f)
                    If f.Visible AndAlso f.DialogResult = DialogResult.None Then f.DialogResult = result
                Next
            End Sub
        _timer.Start()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Stop()
        _timer.Dispose()
    End Sub
End Class
