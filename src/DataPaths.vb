' Builds the file-system paths and the connection string for the application's data. A fixed
' "dati" folder under the application data path holds the database file. A separate root, read
' from and written to the settings provider, anchors the documents and reports folders.
' GetDatabaseFilePath and GetConnectionString join the same folder and file name, so they always
' point at one file.
Imports System.IO
Imports DevExpress.Xpo.DB

Public NotInheritable Class DataPaths

    Friend Shared Function GetAppDataFolder() As String
        Return Path.Combine(AppConfiguration.GetAppDataPath(), "dati")
    End Function

    Friend Shared Function GetDatabaseFilePath() As String
        Return Path.Combine(DataPaths.GetAppDataFolder(), StringDecoder.GetString(1379111035))
    End Function

    Friend Shared Function GetConnectionString() As String
        Return AccessConnectionProvider.GetConnectionString(Path.Combine(DataPaths.GetAppDataFolder(), StringDecoder.GetString(1379111035)))
    End Function

    Friend Shared Function GetStoredDataRoot() As String
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim pathCompleto As String = StringDecoder.GetString(1379110982)
        ' The decoded value from the previous line goes in as the second argument, and the call's
        ' result replaces it.
        pathCompleto = settings.getValue(StringDecoder.GetString(1379139318), pathCompleto, StringDecoder.GetString(1379127438))
        settings = Nothing
        Return pathCompleto
    End Function

    Friend Shared Sub SetStoredDataRoot(path As String)
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(StringDecoder.GetString(1379139318), path, StringDecoder.GetString(1379127438))
        ' The new root also goes to SalesReportWriter, so both stores get the same path.
        SalesReportWriter.StoreConfiguredValue(path)
    End Sub

    Friend Shared Function GetDocumentsFolder() As String
        ' Rebuilt from the stored root on each call, so it follows any later SetStoredDataRoot.
        Return Path.Combine(DataPaths.GetStoredDataRoot(), StringDecoder.GetString(1379111007))
    End Function

    Friend Shared Function GetReportsFolder() As String
        Return Path.Combine(GetStoredDataRoot(), StringDecoder.GetString(1379111852))
    End Function

End Class
