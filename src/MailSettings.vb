' Builds a Chilkat MailMan SMTP client from stored settings and exposes getters and setters for
' those settings. Each accessor obtains a DNSettings store from SettingsProvider and reads or
' writes one keyed value in a shared section, with a default when nothing is stored. CreateMailer
' reads every setting through these getters, so values saved with the setters take effect on the
' next mailer created. Enum settings are persisted as their numeric text.
Imports caltevex.com

Partial Friend NotInheritable Class MailSettings

    ''' <summary>
    ''' Values are saved as their underlying number and None (0) is the read default, so reordering
    ''' members changes the meaning of stored settings.
    ''' </summary>
    Friend Enum SmtpEncryption
        None
        StartTls
        Ssl
    End Enum

    ''' <summary>
    ''' Automatic (0) is the read default when no authentication type has been stored.
    ''' </summary>
    Friend Enum SmtpAuthType
        Automatic
        Cram_md5
        None
        Xoauth2
        Xoauth2_Apop
    End Enum

    ''' <summary>
    ''' Returns Nothing when the component unlock fails, so callers must check the result before
    ''' sending.
    ''' </summary>
    Friend Shared Function CreateMailer() As Chilkat.MailMan
        Dim mailman As New Chilkat.MailMan
        Dim ChilKatReturnCode As Boolean

        ChilKatReturnCode = mailman.UnlockComponent(StringDecoder.GetString(1379112822))
        If Not ChilKatReturnCode Then
            Return Nothing
        End If

        mailman.SmtpHost = GetSmtpHost()
        mailman.SmtpPort = GetSmtpPort()
        ' The stored enum is translated to the method name string that MailMan expects. For
        ' example, Cram_md5 becomes "CRAM-MD5".
        mailman.SmtpAuthMethod = GetAuthMethodName(GetAuthType())

        ' Only one of StartTLS or SmtpSsl is ever set. None, or any number without a matching
        ' member, leaves both at the MailMan defaults.
        Select Case GetSecurity()
            Case SmtpEncryption.StartTls
                mailman.StartTLS = True
            Case SmtpEncryption.Ssl
                mailman.SmtpSsl = True
            Case Else
        End Select

        ' Credentials are applied only when a non-blank username is stored. The password is then
        ' set even if it is empty.
        If Not String.IsNullOrWhiteSpace(GetUsername()) Then
            mailman.SmtpUsername = GetUsername()
            mailman.SmtpPassword = GetPassword()
        End If

        Return mailman

    End Function

    ''' <summary>
    ''' Restituisce informazione sulla correttezza dei parametri SMTP
    ''' </summary>
    Friend Shared Function IsConfigured() As Boolean

        If String.IsNullOrWhiteSpace(GetSmtpHost()) Then
            Return False
        End If

        If String.IsNullOrWhiteSpace(GetSmtpPort()) Then
            Return False
        End If

        Return True

    End Function

    Friend Shared Function GetSmtpHost() As String
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        Dim GetVal As String = myDataStore.getValue(StringDecoder.GetString(1379112791), String.Empty, StringDecoder.GetString(1379112610))
        myDataStore = Nothing
        Return GetVal
    End Function

    Friend Shared Sub SetSmtpHost(aValue As String)
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        myDataStore.setValue(StringDecoder.GetString(1379112791), aValue, StringDecoder.GetString(1379112610))
        myDataStore = Nothing
    End Sub

    Friend Shared Function GetSmtpPort() As Integer
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        ' Port 25 is returned when no port has been stored.
        Dim GetVal As Integer = myDataStore.getValue(StringDecoder.GetString(1379112623), 25, StringDecoder.GetString(1379112610))
        myDataStore = Nothing
        Return GetVal
    End Function

    Friend Shared Sub SetSmtpPort(aValue As Integer)
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        ' The port is stored as text and converted back to Integer when read.
        myDataStore.setValue(StringDecoder.GetString(1379112623), CStr(aValue), StringDecoder.GetString(1379112610))
        myDataStore = Nothing
    End Sub

    Friend Shared Function GetSecurity() As SmtpEncryption
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        ' CType does not validate enum values, so a stored number outside SmtpEncryption is
        ' returned as is and treated like None by CreateMailer.
        Dim GetVal As SmtpEncryption = CType(myDataStore.getValue(StringDecoder.GetString(1379112632), 0, StringDecoder.GetString(1379112610)), SmtpEncryption)
        myDataStore = Nothing
        Return GetVal
    End Function

    Friend Shared Sub SetSecurity(aValue As SmtpEncryption)
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        myDataStore.setValue(StringDecoder.GetString(1379112632), CStr(aValue), StringDecoder.GetString(1379112610))
        myDataStore = Nothing
    End Sub

    Friend Shared Function GetAuthType() As SmtpAuthType
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        Dim GetVal As SmtpAuthType = CType(myDataStore.getValue(StringDecoder.GetString(1379112578), 0, StringDecoder.GetString(1379112610)), SmtpAuthType)
        myDataStore = Nothing
        Return GetVal
    End Function

    Friend Shared Sub SetAuthType(aValue As SmtpAuthType)
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        myDataStore.setValue(StringDecoder.GetString(1379112578), CStr(aValue), StringDecoder.GetString(1379112610))
        myDataStore = Nothing
    End Sub

    ''' <summary>
    ''' None maps to an empty string, and every other member maps to a fixed method name.
    ''' </summary>
    Friend Shared Function GetAuthMethodName(aValue As SmtpAuthType) As String
        Select Case aValue
            Case SmtpAuthType.Automatic
                Return "Oauth/Plain"

            Case SmtpAuthType.Cram_md5
                Return "CRAM-MD5"

            Case SmtpAuthType.None
                Return ""

            Case SmtpAuthType.Xoauth2
                Return "XOAUTH2"

            Case SmtpAuthType.Xoauth2_Apop
                Return "xoauth2-apop"

            ' Reached for numbers cast from storage that match no member, which then behave like
            ' Automatic.
            Case Else
                Return "Oauth/Plain"
        End Select

    End Function

    Friend Shared Function GetUsername() As String
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        Dim GetVal As String = myDataStore.getValue(StringDecoder.GetString(1379112030), String.Empty, StringDecoder.GetString(1379112610))
        myDataStore = Nothing
        Return GetVal
    End Function

    Friend Shared Sub SetUsername(aValue As String)
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        ' Null or whitespace-only input is normalized to an empty string. This keeps
        ' CreateMailer's username check consistent.
        If String.IsNullOrWhiteSpace(aValue) Then aValue = String.Empty
        myDataStore.setValue(StringDecoder.GetString(1379112030), aValue, StringDecoder.GetString(1379112610))
        myDataStore = Nothing
    End Sub

    Friend Shared Function GetPassword() As String
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        Dim GetVal As String = myDataStore.getValue(StringDecoder.GetString(1379112650), String.Empty, StringDecoder.GetString(1379112610))
        myDataStore = Nothing
        Return GetVal
    End Function

    Friend Shared Sub SetPassword(aValue As String)
        Dim myDataStore As DNSettings = SettingsProvider.GetSettings()
        ' An all-whitespace password is saved as empty, the same as no password.
        If String.IsNullOrWhiteSpace(aValue) Then aValue = String.Empty
        myDataStore.setValue(StringDecoder.GetString(1379112650), aValue, StringDecoder.GetString(1379112610))
        myDataStore = Nothing
    End Sub

End Class
