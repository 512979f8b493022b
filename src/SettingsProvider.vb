''' <summary>
''' Keeps one shared INI-backed DNSettings, created on the first GetSettings call; every call then
''' resets its percorso to AppConfiguration.GetAppName() before returning that same instance.
''' </summary>
Friend NotInheritable Class SettingsProvider

    Private Shared _mySettings As caltevex.com.DNSettings

    Protected Sub New()
        MyBase.new()
        _mySettings = Nothing
    End Sub

    Public Shared Function GetSettings() As caltevex.com.DNSettings

        If _mySettings Is Nothing Then
            _mySettings = New caltevex.com.DNSettings(caltevex.com.DNSettings.eTipoStorage.FileIni)
        End If

        _mySettings.percorso = AppConfiguration.GetAppName()

        Return _mySettings

    End Function

End Class
