''' <summary>
''' A setting written by SettingsStore.SaveSetting as "\left\right", read back as its two parts. Any
''' other text throws ArticleCodeException.
''' </summary>
Friend NotInheritable Class TextPair
    Private ReadOnly parti() As String

    Friend Sub New(ByVal testo As String)
        If testo Is Nothing OrElse Not testo.StartsWith("\") OrElse testo.IndexOf("\"c, 1) < 0 Then Throw New ArticleCodeException(testo)
        parti = testo.Substring(1).Split(New Char() {"\"c}, 2)
    End Sub

    Friend Function GetLeft() As String
        Return parti(0)
    End Function

    Friend Function GetRight() As String
        Return parti(1)
    End Function
End Class
