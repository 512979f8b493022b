''' <summary>
''' Folder picker (FolderBrowserDialog) under the names frmRCHSettings uses.
''' </summary>
Friend NotInheritable Class PathSelectionDialog
    Implements IDisposable

    ''' <summary>
    ''' This wrapper owns the dialog, and Dispose releases it.
    ''' </summary>
    Private ReadOnly dialog As New FolderBrowserDialog

    Friend Sub SetSelectedPath(ByVal path As String)
        dialog.SelectedPath = path
    End Sub

    Friend Function GetSelectedPath() As String
        Return dialog.SelectedPath
    End Function

    ''' <summary>
    ''' Call SetSelectedPath first to choose the start folder, then read GetSelectedPath after an OK
    ''' result.
    ''' </summary>
    Friend Function ShowSelection(ByVal owner As IWin32Window) As DialogResult
        Return dialog.ShowDialog(owner)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        dialog.Dispose()
    End Sub

End Class
