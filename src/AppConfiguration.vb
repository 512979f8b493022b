''' <summary>
''' Centralizes where the application finds its database, folders, settings and service address. The
''' database location flows from GetCustomFolder through GetDataFolder and GetDatabasePath into
''' GetConnectionString, so a custom folder saved in settings moves the database. Settings-backed
''' values (server name, custom folder, startup and auto-backup flags) go through
''' SettingsProvider.GetSettings with a key and a section string, and booleans are written as text
''' with CStr. Every literal path segment, key, section and format comes from
''' StringDecoder.GetString.
''' </summary>
Public NotInheritable Class AppConfiguration

    ' The kind of sale document the till prints (AppointmentEditor.DocumentTemplateValue).
    Public Enum DocumentKind
        Fattura
        NotaDiCredito
        NotaDiDebito
    End Enum

    ''' <summary>
    ''' Returns the constant False, so GetServiceUri always builds its address from the second
    ''' format.
    ''' </summary>
    Friend Shared Function IsTestMode() As Boolean
        Return False
    End Function

    Friend Shared Function GetConnectionString() As String
        ' Builds an Access ACE connection string for the file at GetDatabasePath, passing a second
        ' decoded argument to the helper, so the connection follows any custom data folder.
        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionStringACE(GetDatabasePath(), StringDecoder.GetString(1379135644))
    End Function

    Friend Shared Function GetServerName() As String

        Dim settings As caltevex.com.DNSettings
        settings = SettingsProvider.GetSettings()
        ' Falls back to an empty string when the key is missing; the result becomes argument {0}
        ' in GetServiceUri.
        Dim serverName As String = settings.getValue(StringDecoder.GetString(1379135737), String.Empty, StringDecoder.GetString(1379124731))
        settings = Nothing


        Return serverName
    End Function

    Public Shared Function GetServiceUri() As Uri
        If IsTestMode() Then
            Return New Uri(String.Format(StringDecoder.GetString(1379135688), GetServerName(), AppVersionInfo.BuildVersionString()))
        End If
        ' The format gets the server name as {0} and the build version as {1}; New Uri throws
        ' UriFormatException if the result is not a valid absolute URI, for example when the
        ' server name is empty.
        Return New Uri(String.Format(StringDecoder.GetString(1379135551), GetServerName(), AppVersionInfo.BuildVersionString()))
    End Function

    Public Shared Function GetLocalUri() As Uri
        ' Both segments go under the application's startup folder; an absolute local path given to
        ' New Uri yields a file URI.
        Dim localPath As String = System.IO.Path.Combine(Application.StartupPath, StringDecoder.GetString(1379135600), StringDecoder.GetString(1379135613))
        Return New Uri(localPath)
    End Function

    Public Shared Function GetBackupPath() As String
        ' Backups always sit under the documents folder, even when a custom data folder is set.
        Return System.IO.Path.Combine(GetDocumentsPath(), StringDecoder.GetString(1379135564))
    End Function

    Friend Shared Function GetAppDataPath() As String
        Return System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), StringDecoder.GetString(1379136417))
    End Function

    Friend Shared Function GetDatabaseFileName() As String
        Return StringDecoder.GetString(1379136444)
    End Function

    Friend Shared Function GetDocumentsPath() As String
        ' SpecialFolder.Personal is the user's Documents folder; two decoded segments are appended
        ' below it.
        Return System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), StringDecoder.GetString(1379136402), StringDecoder.GetString(1379136489))
    End Function

    Friend Shared Function GetDataFolder() As String
        ' Each GetCustomFolder call is a separate settings read; an empty or whitespace value
        ' means no custom folder, so the result equals GetDefaultFolder.
        If Not String.IsNullOrWhiteSpace(GetCustomFolder()) Then
            Return System.IO.Path.Combine(GetCustomFolder(), StringDecoder.GetString(1379136500))
        End If
        Return System.IO.Path.Combine(GetDocumentsPath(), StringDecoder.GetString(1379136500))
    End Function

    Friend Shared Function GetDatabasePath() As String
        Return System.IO.Path.Combine(GetDataFolder(), GetDatabaseFileName())
    End Function

    Friend Shared Function GetCustomFolder() As String
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' An empty default means unset; the same section string as the server name is used.
        Return settings.getValue(StringDecoder.GetString(1379136449), String.Empty, StringDecoder.GetString(1379124731))
    End Function

    Friend Shared Sub SetCustomFolder(ByVal folder As String)
        ' An empty or whitespace folder skips the checks and is stored as is, clearing the custom
        ' folder so GetDataFolder reverts to the default.
        If Not String.IsNullOrWhiteSpace(folder) Then
            If Not System.IO.Directory.Exists(folder) Then
                System.IO.Directory.CreateDirectory(folder)
            End If
            ' Writability is checked after the folder is created, and the exception is thrown
            ' before setValue, so a folder that fails the check is never saved.
            If Not AppUtilities.IsDirectoryWritable(folder) Then
                Throw New Exception(StringDecoder.GetString(1379136460))
            End If
        End If
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(StringDecoder.GetString(1379136449), folder, StringDecoder.GetString(1379124731))
    End Sub

    Friend Shared Function GetDefaultFolder() As String
        ' Matches the fallback branch of GetDataFolder and ignores any custom folder.
        Return System.IO.Path.Combine(GetDocumentsPath(), StringDecoder.GetString(1379136500))
    End Function

    Public Shared Function GetAppName() As String
        Return StringDecoder.GetString(1379136281)
    End Function

    Public Shared Function FormatTitle(ByVal path As String) As String
        If String.IsNullOrWhiteSpace(path) Then
            ' Right(name, Len(name) - 5) drops the first five characters of the application name,
            ' e.g. a 12-character name keeps its last 7; with no path a decoded suffix is
            ' appended, otherwise the short name and path fill {0} and {1}.
            Return Right(GetAppName(), Len(GetAppName()) - 5) & StringDecoder.GetString(1379136381)
        Else
            Return String.Format(StringDecoder.GetString(1379136331), Right(GetAppName(), Len(GetAppName()) - 5), path)
        End If

    End Function

    Public Shared Function GetDecimalSeparator() As String
        ' Depends on the current thread's culture, for example "," under many European cultures
        ' and "." under en-US.
        Return System.Threading.Thread.CurrentThread.CurrentCulture.NumberFormat.CurrencyDecimalSeparator
    End Function

    Public Shared Function GetStartupFlag() As Boolean
        Dim settings As caltevex.com.DNSettings
        Dim value As Boolean = True


        settings = SettingsProvider.GetSettings()

        ' True is the default when the key is missing; this flag lives in a different section from
        ' the folder and server settings.
        value = settings.getValue(StringDecoder.GetString(1379136350), True, StringDecoder.GetString(1379127438))

        Return value
    End Function

    Public Shared Sub SetStartupFlag(ByVal value As Boolean)

        Dim settings As caltevex.com.DNSettings

        settings = SettingsProvider.GetSettings()
        ' CStr writes "True" or "False" as text under the same key GetStartupFlag reads.
        settings.setValue(StringDecoder.GetString(1379136350), CStr(value), StringDecoder.GetString(1379127438))
    End Sub

    Friend Shared Function GetAutoBackup() As Boolean
        Dim settings As caltevex.com.DNSettings
        Dim value As Boolean = False


        settings = SettingsProvider.GetSettings()

        ' The default passed is True, so this returns True until the key is saved; the False
        ' initializer is overwritten.
        value = settings.getValue(StringDecoder.GetString(1379136168), True, StringDecoder.GetString(1379127438))

        Return value
    End Function

    Friend Shared Sub SetAutoBackup(ByVal value As Boolean)

        Dim settings As caltevex.com.DNSettings

        settings = SettingsProvider.GetSettings()
        ' Stored as "True" or "False" text in the same section as the startup flag.
        settings.setValue(StringDecoder.GetString(1379136168), CStr(value), StringDecoder.GetString(1379127438))
    End Sub
End Class
