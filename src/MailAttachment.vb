''' <summary>
''' An empty, sealed class with no members or behaviour of its own.
''' </summary>
Friend NotInheritable Class MailAttachment
End Class
