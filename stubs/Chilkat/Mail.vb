' Stand-in for Chilkat.MailMan and Chilkat.Email (SMTP through System.Net.Mail).
Imports System.Net
Imports System.Net.Mail

Namespace Chilkat
    Public Class Email
        Implements IDisposable
        Private Class Part
            Public Name, ContentType, ContentId As String
            Public Data As Byte()
        End Class
        Private ReadOnly _to, _cc, _bcc As New List(Of MailAddress)
        Private ReadOnly _files, _related As New List(Of Part)
        Private _plain, _html As String
        Public Property Subject As String = ""
        Public Property FromName As String = ""
        Public Property FromAddress As String = ""
        Public Property ReturnReceipt As Boolean
        Public Property LastErrorText As String = ""

        Public Function AddTo(name As String, address As String) As Boolean
            Return Add(_to, name, address)
        End Function
        Public Function AddCC(name As String, address As String) As Boolean
            Return Add(_cc, name, address)
        End Function
        Public Function AddBcc(name As String, address As String) As Boolean
            Return Add(_bcc, name, address)
        End Function

        Private Function Add(list As List(Of MailAddress), name As String, address As String) As Boolean
            Try
                list.Add(New MailAddress(address, name))
                Return True
            Catch ex As Exception
                LastErrorText = ex.Message
                Return False
            End Try
        End Function

        Public Function AddPlainTextAlternativeBody(text As String) As Boolean
            _plain = text
            Return True
        End Function

        Public Sub SetHtmlBody(html As String)
            _html = html
        End Sub

        ' The file is read at once (callers delete it afterwards). Returns its content type, Nothing on failure.
        Public Function AddFileAttachment(path As String) As String
            Dim p = ReadPart(path)
            If p IsNot Nothing Then _files.Add(p)
            Return If(p Is Nothing, Nothing, p.ContentType)
        End Function

        ' Returns the Content-ID that the HTML body refers to as "cid:...".
        Public Function AddRelatedFile(path As String) As String
            Dim p = ReadPart(path)
            If p Is Nothing Then Return Nothing
            p.ContentId = Guid.NewGuid().ToString("N")
            _related.Add(p)
            Return p.ContentId
        End Function

        Private Function ReadPart(path As String) As Part
            Try
                Return New Part With {.Name = IO.Path.GetFileName(path), .Data = File.ReadAllBytes(path), .ContentType = Web.MimeMapping.GetMimeMapping(path)}
            Catch ex As Exception
                LastErrorText = ex.Message
                Return Nothing
            End Try
        End Function

        Friend Function ToMailMessage() As MailMessage
            Dim m As New MailMessage With {.From = New MailAddress(FromAddress, FromName), .Subject = Subject, .SubjectEncoding = Text.Encoding.UTF8}
            _to.ForEach(AddressOf m.To.Add)
            _cc.ForEach(AddressOf m.CC.Add)
            _bcc.ForEach(AddressOf m.Bcc.Add)
            If _html Is Nothing Then
                m.Body = If(_plain, "")
                m.BodyEncoding = Text.Encoding.UTF8
            Else
                If _plain IsNot Nothing Then m.AlternateViews.Add(AlternateView.CreateAlternateViewFromString(_plain, Text.Encoding.UTF8, "text/plain"))
                Dim hv = AlternateView.CreateAlternateViewFromString(_html, Text.Encoding.UTF8, "text/html")
                For Each r In _related
                    hv.LinkedResources.Add(New LinkedResource(New MemoryStream(r.Data), r.ContentType) With {.ContentId = r.ContentId})
                Next
                m.AlternateViews.Add(hv)
            End If
            For Each f In _files
                m.Attachments.Add(New Attachment(New MemoryStream(f.Data), f.Name, f.ContentType))
            Next
            If ReturnReceipt Then m.Headers.Add("Disposition-Notification-To", FromAddress)
            Return m
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class MailMan
        Implements IDisposable
        Public Property SmtpHost As String = ""
        Public Property SmtpPort As Integer = 25
        Public Property SmtpAuthMethod As String = ""
        Public Property StartTLS As Boolean
        Public Property SmtpSsl As Boolean
        Public Property SmtpUsername As String = ""
        Public Property SmtpPassword As String = ""
        Public Property DsnNotify As String = ""
        Public Property LastErrorText As String = ""

        ''' <summary>
        ''' Accepts any code and returns True; Chilkat's UnlockComponent checks the unlock code and
        ''' can return False.
        ''' </summary>
        Public Function UnlockComponent(code As String) As Boolean
            Return True
        End Function

        ' System.Net.Mail speaks STARTTLS only, so SmtpSsl also means STARTTLS; the auth method is chosen by the server offer.
        Public Function SendEmail(email As Email) As Boolean
            Try
                Using c As New SmtpClient(SmtpHost, SmtpPort), m = email.ToMailMessage()
                    c.EnableSsl = StartTLS OrElse SmtpSsl
                    If Not String.IsNullOrEmpty(SmtpUsername) Then c.Credentials = New NetworkCredential(SmtpUsername, SmtpPassword)
                    ' Only the words success, failure and delay are mapped to notify options, so a
                    ' value of NEVER sets no option here, while Chilkat takes NEVER as a DsnNotify
                    ' value of its own.
                    Dim d = If(DsnNotify, "").ToLowerInvariant()
                    If d.Contains("success") Then m.DeliveryNotificationOptions = m.DeliveryNotificationOptions Or DeliveryNotificationOptions.OnSuccess
                    If d.Contains("failure") Then m.DeliveryNotificationOptions = m.DeliveryNotificationOptions Or DeliveryNotificationOptions.OnFailure
                    If d.Contains("delay") Then m.DeliveryNotificationOptions = m.DeliveryNotificationOptions Or DeliveryNotificationOptions.Delay
                    c.Send(m)
                End Using
                Return True
            Catch ex As Exception
                LastErrorText = "SendEmail: " & ex.Message & If(ex.InnerException Is Nothing, "", " (" & ex.InnerException.Message & ")")
                Return False
            End Try
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
