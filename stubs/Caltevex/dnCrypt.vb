' Stand-in for the maker's symmetric cipher Caltevex.com.Sicurezza.dnCrypt (AES-CBC, Base64 text).
Imports System.Security.Cryptography

Namespace caltevex.com.Sicurezza
    Public Class dnCrypt
        Public Property key As Byte()
        Public Property iv As Byte()

        Public Sub New()
            Using a = Aes.Create()
                key = a.Key
                iv = a.IV
            End Using
        End Sub

        Public Sub New(iv As Byte(), key As Byte())
            Me.iv = iv
            Me.key = key
        End Sub

        Public Function generateIV() As Byte()
            Using a = Aes.Create()
                a.GenerateIV()
                Return a.IV
            End Using
        End Function

        Public Function Codifica(s As String) As String
            Dim b = Text.Encoding.UTF8.GetBytes(If(s, ""))
            Using a = Cipher(), t = a.CreateEncryptor()
                Return Convert.ToBase64String(t.TransformFinalBlock(b, 0, b.Length))
            End Using
        End Function

        Public Function decodifica(s As String) As String
            Dim b = Convert.FromBase64String(s)
            Using a = Cipher(), t = a.CreateDecryptor()
                Return Text.Encoding.UTF8.GetString(t.TransformFinalBlock(b, 0, b.Length))
            End Using
        End Function

        ' A key of another length than 16/24/32 bytes is hashed to 32 bytes; an IV of another length than 16 to 16.
        Private Function Cipher() As Aes
            Dim a = Aes.Create()
            a.Mode = CipherMode.CBC
            a.Padding = PaddingMode.PKCS7
            a.Key = If(key IsNot Nothing AndAlso (key.Length = 16 OrElse key.Length = 24 OrElse key.Length = 32), key, SHA256.Create().ComputeHash(If(key, New Byte() {})))
            a.IV = If(iv IsNot Nothing AndAlso iv.Length = 16, iv, MD5.Create().ComputeHash(If(iv, New Byte() {})))
            Return a
        End Function
    End Class
End Namespace
