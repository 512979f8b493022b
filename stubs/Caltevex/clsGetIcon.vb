' Stand-in for the maker's caltevex.com.clsGetIcon (the shell icon of a file).
Namespace caltevex.com
    Public Class clsGetIcon
        Implements IDisposable

        Public ReadOnly Property smallIcon As Icon

        Public Sub New(fileName As String)
            Dim assoc As Icon = Nothing
            Try
                If File.Exists(fileName) Then assoc = Icon.ExtractAssociatedIcon(fileName)
            Catch ex As Exception
            End Try
            smallIcon = New Icon(If(assoc, SystemIcons.WinLogo), 16, 16)
            If assoc IsNot Nothing Then assoc.Dispose()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            smallIcon.Dispose()
        End Sub
    End Class
End Namespace
