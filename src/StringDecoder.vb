' Stand-in for the program's hidden-string table. Each GetString(n) in the code stands for a string
' that is not to be had; this returns a token made from the key alone, never the hidden text.
' The token "00000000-0000-0000-0000-" & n.ToString("D12") keeps keys distinct, parses as a GUID where
' start-up parses one, holds no braces (many hidden strings are format strings) and reads as a number.
Friend NotInheritable Class StringDecoder
    Friend Shared Function GetString(ByVal n As Integer) As String
        Return "00000000-0000-0000-0000-" & n.ToString("D12")
    End Function
End Class
