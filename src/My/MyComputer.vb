' Stand-in for My.Computer.FileSystem.DeleteFile(file, UIOption, RecycleOption): Mono's Visual Basic run-time throws
' DirectoryNotFoundException for it with either RecycleOption. This FileSystem has just that member, the only one the
' program calls, and deletes the file (there is no recycle bin here).
Namespace My
    Partial Friend Class MyComputer
        Public Shadows ReadOnly Property FileSystem As New MyFileSystem
    End Class

    Friend NotInheritable Class MyFileSystem
        Public Sub DeleteFile(file As String, showUI As FileIO.UIOption, recycle As FileIO.RecycleOption)
            IO.File.Delete(file)
        End Sub
    End Class
End Namespace
