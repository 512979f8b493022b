' Stand-in for Chilkat.Rsa and Chilkat.PublicKey (PEM public keys, PKCS#1 v1.5 through System.Security.Cryptography).
Imports System.Numerics
Imports System.Security.Cryptography
Imports System.Xml.Linq

Namespace Chilkat
    Public Class PublicKey
        Implements IDisposable
        Private _n, _e As Byte()
        Public Property LastErrorText As String = ""

        ' Accepts "BEGIN PUBLIC KEY" (SubjectPublicKeyInfo) and "BEGIN RSA PUBLIC KEY" (PKCS#1).
        Public Function LoadOpenSslPem(pem As String) As Boolean
            Try
                Dim body = Text.RegularExpressions.Regex.Match(pem, "-----BEGIN ([A-Z ]+)-----([\s\S]*?)-----END \1-----")
                If Not body.Success Then Throw New FormatException("No PEM block found.")
                Dim der = Convert.FromBase64String(Text.RegularExpressions.Regex.Replace(body.Groups(2).Value, "\s", ""))
                Dim p = 0
                Enter(der, p, &H30)
                If der(p) = &H30 Then
                    Dim algorithmLength = Enter(der, p, &H30)
                    p += algorithmLength
                    Enter(der, p, 3)
                    p += 1
                    Enter(der, p, &H30)
                End If
                _n = Int(der, p)
                _e = Int(der, p)
                Return True
            Catch ex As Exception
                LastErrorText = "LoadOpenSslPem: " & ex.Message
                Return False
            End Try
        End Function

        Public Function GetXml() As String
            If _n Is Nothing Then Return ""
            Return New XElement("RSAKeyValue", New XElement("Modulus", Convert.ToBase64String(_n)), New XElement("Exponent", Convert.ToBase64String(_e))).ToString()
        End Function

        ' Checks the DER tag at p, moves p past tag and length, returns the length.
        Private Shared Function Enter(b As Byte(), ByRef p As Integer, tag As Byte) As Integer
            If b(p) <> tag Then Throw New FormatException("Unexpected DER tag " & b(p))
            Dim l As Integer = b(p + 1)
            p += 2
            If l < &H80 Then Return l
            Dim n = l And &H7F
            l = 0
            For i = 1 To n
                l = l * 256 + b(p)
                p += 1
            Next
            Return l
        End Function

        Private Shared Function Int(b As Byte(), ByRef p As Integer) As Byte()
            Dim l = Enter(b, p, 2)
            Dim v = b.Skip(p).Take(l).SkipWhile(Function(x) x = 0).ToArray()
            p += l
            Return v
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class Rsa
        Implements IDisposable
        Private _p As RSAParameters
        Public Property EncodingMode As String = "base64"
        Public Property LastErrorText As String = ""

        ''' <summary>
        ''' Accepts any code and returns True; Chilkat's UnlockComponent checks the unlock code and
        ''' can return False.
        ''' </summary>
        Public Function UnlockComponent(code As String) As Boolean
            Return True
        End Function

        Public Function ImportPublicKey(xml As String) As Boolean
            Try
                Dim x = XElement.Parse(xml)
                _p = New RSAParameters With {.Modulus = Convert.FromBase64String(x.Element("Modulus").Value), .Exponent = Convert.FromBase64String(x.Element("Exponent").Value)}
                Return True
            Catch ex As Exception
                LastErrorText = "ImportPublicKey: " & ex.Message
                Return False
            End Try
        End Function

        ' Public-key encryption, PKCS#1 v1.5; longer text is encrypted in blocks laid end to end.
        Public Function EncryptStringENC(s As String, usePrivateKey As Boolean) As String
            Try
                ' A usePrivateKey of True is refused here, because this stub can only import a
                ' public key; Chilkat's Rsa encrypts with a loaded private key in that case.
                If usePrivateKey OrElse _p.Modulus Is Nothing Then Throw New CryptographicException("No public key imported.")
                Dim k = _p.Modulus.Length, data = Text.Encoding.UTF8.GetBytes(If(s, "")), out As New List(Of Byte)
                Using r As New RSACryptoServiceProvider()
                    r.ImportParameters(_p)
                    Dim i = 0
                    Do
                        out.AddRange(r.Encrypt(data.Skip(i).Take(k - 11).ToArray(), False))
                        i += k - 11
                    Loop While i < data.Length
                End Using
                Return Encode(out.ToArray())
            Catch ex As Exception
                LastErrorText = "EncryptStringENC: " & ex.Message
                Return Nothing
            End Try
        End Function

        ' Decrypts what the private key encrypted (PKCS#1 v1.5 type 1), block by block.
        Public Function DecryptStringENC(s As String, usePrivateKey As Boolean) As String
            Try
                ' A usePrivateKey of True is refused here, because this stub can only import a
                ' public key; Chilkat's Rsa decrypts with a loaded private key in that case.
                If usePrivateKey OrElse _p.Modulus Is Nothing Then Throw New CryptographicException("No public key imported.")
                Dim k = _p.Modulus.Length, data = Decode(s), out As New List(Of Byte)
                If data.Length = 0 OrElse data.Length Mod k <> 0 Then Throw New CryptographicException("Bad cipher text length.")
                For i = 0 To data.Length - 1 Step k
                    Dim m = BigInteger.ModPow(Big(data.Skip(i).Take(k)), Big(_p.Exponent), Big(_p.Modulus)).ToByteArray().Reverse().SkipWhile(Function(x) x = 0).ToArray()
                    Dim sep = Array.IndexOf(m, CByte(0))
                    If m.Length <> k - 1 OrElse m(0) <> 1 OrElse sep < 9 Then Throw New CryptographicException("Bad padding.")
                    out.AddRange(m.Skip(sep + 1))
                Next
                Return Text.Encoding.UTF8.GetString(out.ToArray())
            Catch ex As Exception
                LastErrorText = "DecryptStringENC: " & ex.Message
                Return Nothing
            End Try
        End Function

        Private Shared Function Big(bigEndian As IEnumerable(Of Byte)) As BigInteger
            Return New BigInteger(bigEndian.Reverse().Concat({CByte(0)}).ToArray())
        End Function

        Private Function Encode(b As Byte()) As String
            If String.Equals(EncodingMode, "hex", StringComparison.OrdinalIgnoreCase) Then Return BitConverter.ToString(b).Replace("-", "")
            Return Convert.ToBase64String(b)
        End Function

        Private Function Decode(s As String) As Byte()
            If String.Equals(EncodingMode, "hex", StringComparison.OrdinalIgnoreCase) Then
                Return Enumerable.Range(0, s.Length \ 2).Select(Function(i) Convert.ToByte(s.Substring(i * 2, 2), 16)).ToArray()
            End If
            Return Convert.FromBase64String(s)
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
