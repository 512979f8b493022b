' Keeps the application version text. The constructor reads it from settings and, when the stored
' value is blank, builds it from the assembly version and stores it. BuildVersionString is the one
' place that text is formed, and ParseAssemblyVersion and SaveVersionSetting both reuse it.
Imports System.Runtime.CompilerServices

Public NotInheritable Class AppVersionInfo

    Private _cachedVersion As String

    Friend Sub New()
        Dim oSet As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        _cachedVersion = oSet.getValue(StringDecoder.GetString(1379113830), String.Empty, StringDecoder.GetString(1379124731))
        If String.IsNullOrWhiteSpace(_cachedVersion) Then
            _cachedVersion = BuildVersionString()
            oSet.setValue(StringDecoder.GetString(1379113830), _cachedVersion, StringDecoder.GetString(1379124731))
        End If
        oSet = Nothing
    End Sub

    Friend Shared Function ParseAssemblyVersion() As Version
        ' Version.Parse throws unless the format string yields a dotted numeric version, so the
        ' two must stay in step.
        Return Version.Parse(BuildVersionString())
    End Function

    <MethodImpl(MethodImplOptions.NoInlining Or MethodImplOptions.NoOptimization)>
    Friend Shared Function BuildVersionString() As String
        Return String.Format(StringDecoder.GetString(1379113844),
                             My.Application.Info.Version.Major,
                             My.Application.Info.Version.Minor,
                             My.Application.Info.Version.Build,
                             My.Application.Info.Version.Revision)
    End Function

    Friend Shared Sub SaveVersionSetting()
        Dim oSet As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' Overwrites the stored value on every call, while the constructor writes only when the
        ' stored value is blank.
        oSet.setValue(StringDecoder.GetString(1379113830), BuildVersionString(), StringDecoder.GetString(1379124731))
    End Sub

    Public Function GetCachedVersion() As String
        Return _cachedVersion
    End Function

    Public Sub SetCachedVersion(ByVal value As String)
        ' Changes only the in-memory copy; the stored setting is left untouched.
        _cachedVersion = value
    End Sub

End Class
