' Stand-in for Chilkat.HtmlToText (tags stripped, entities decoded, line breaks for block tags).
Imports System.Text.RegularExpressions

Namespace Chilkat
    Public Class HtmlToText
        Implements IDisposable

        ''' <summary>
        ''' Accepts any code and returns True; Chilkat's UnlockComponent checks the unlock code and
        ''' can return False.
        ''' </summary>
        Public Function UnlockComponent(code As String) As Boolean
            Return True
        End Function

        Public Function ToText(html As String) As String
            Const Opt = RegexOptions.IgnoreCase Or RegexOptions.Singleline
            Dim s = Regex.Replace(If(html, ""), "<!--.*?-->|<(head|script|style)\b.*?</\1\s*>", "", Opt)
            s = Regex.Replace(s, "\s+", " ")
            s = Regex.Replace(s, "<br\s*/?>", vbLf, Opt)
            s = Regex.Replace(s, "(</?(p|h[1-6]|table|ul|ol|blockquote|pre)\b[^>]*> ?)+", vbLf & vbLf, Opt)
            s = Regex.Replace(s, "(</?(div|tr|li|hr|section|article|header|footer|dl|dt|dd)\b[^>]*> ?)+", vbLf, Opt)
            s = Regex.Replace(s, "</t[dh]\s*>", " ", Opt)
            s = Regex.Replace(s, "<[^>]*>", "")
            s = Net.WebUtility.HtmlDecode(s).Replace(ChrW(160), " "c)
            s = String.Join(vbLf, s.Split(ChrW(10)).Select(Function(l) l.Trim()))
            Return Regex.Replace(s, "\n{3,}", vbLf & vbLf).Trim(ChrW(10)).Replace(vbLf, vbCrLf)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
