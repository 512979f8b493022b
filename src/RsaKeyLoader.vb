' Builds a Chilkat Rsa object loaded with an embedded public key. It unlocks the component, parses
' PEM bytes as UTF-8, sets the output encoding, then imports the key as XML. Any failed step
' throws immediately.
Imports System.Text
Imports Chilkat

Public NotInheritable Class RsaKeyLoader

    Friend Shared Function CreateRsaEncryptor() As Rsa
        Dim t As Boolean
        Dim s As PublicKey
        Dim o As New Rsa
        t = o.UnlockComponent(StringDecoder.GetString(1379131177))
        If Not t Then
            Throw New System.Exception(StringDecoder.GetString(1379125066))
        End If
        s = New PublicKey
        ' The resource bytes must hold UTF-8 PEM text, or loading fails.
        t = s.LoadOpenSslPem(Encoding.UTF8.GetString(LocalizedResources.ResourceBytes))
        If Not t Then
            Throw New System.Exception(StringDecoder.GetString(1379124873))
        End If
        ' Sets the text encoding of later string output; done before import, independent of the
        ' key.
        o.EncodingMode = StringDecoder.GetString(1379124929)
        t = o.ImportPublicKey(s.GetXml())
        If Not t Then
            Throw New System.Exception(StringDecoder.GetString(1379124940))
        End If
        Return o
    End Function
End Class
