' Stand-in for the maker's settings library caltevex.com.DNSettings (an INI file under the user's application data, or the registry).
Imports System.Globalization
Imports Microsoft.Win32

Namespace caltevex.com
    Public Class DNSettings
        Public Enum eTipoStorage
            FileIni
            registry
        End Enum

        Private Shared ReadOnly Gate As New Object
        Private ReadOnly _tipo As eTipoStorage
        ' INI mode: the file <ApplicationData>\<percorso>.ini; registry mode: HKEY_CURRENT_USER\Software\<percorso>\<section>.
        Public Property percorso As String = ""

        Public Sub New(tipo As eTipoStorage)
            _tipo = tipo
        End Sub

        Public Function getValue(key As String, def As String, Optional section As String = "") As String
            Dim v = Read(key, section)
            Return If(v Is Nothing, def, v)
        End Function
        Public Function getValue(key As String, def As Boolean, Optional section As String = "") As Boolean
            Return Typed(key, def, section)
        End Function
        Public Function getValue(key As String, def As Integer, Optional section As String = "") As Integer
            Return Typed(key, def, section)
        End Function
        Public Function getValue(key As String, def As Long, Optional section As String = "") As Long
            Return Typed(key, def, section)
        End Function
        Public Function getValue(key As String, def As Double, Optional section As String = "") As Double
            Return Typed(key, def, section)
        End Function
        Public Function getValue(key As String, def As Decimal, Optional section As String = "") As Decimal
            Return Typed(key, def, section)
        End Function
        Public Function getValue(key As String, def As Date, Optional section As String = "") As Date
            Return Typed(key, def, section)
        End Function

        Public Sub setValue(key As String, value As String, Optional section As String = "")
            If value Is Nothing Then value = ""
            SyncLock Gate
                If _tipo = eTipoStorage.registry Then
                    Using k = Registry.CurrentUser.CreateSubKey(RegPath(section))
                        k.SetValue(key, value)
                    End Using
                Else
                    Dim d = LoadIni()
                    If Not d.ContainsKey(section) Then d(section) = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    d(section)(key) = value
                    SaveIni(d)
                End If
            End SyncLock
        End Sub

        Public Sub scrivi(key As String, value As String, Optional section As String = "")
            setValue(key, value, section)
        End Sub

        ' Nothing when the store does not exist yet.
        Public Function getSections() As String()
            SyncLock Gate
                If _tipo = eTipoStorage.registry Then
                    Using k = Registry.CurrentUser.OpenSubKey(RegPath(""))
                        Return If(k Is Nothing, Nothing, k.GetSubKeyNames())
                    End Using
                End If
                If Not File.Exists(IniPath) Then Return Nothing
                Return LoadIni().Keys.ToArray()
            End SyncLock
        End Function

        Public Function getKeys(section As String) As String()
            SyncLock Gate
                If _tipo = eTipoStorage.registry Then
                    Using k = Registry.CurrentUser.OpenSubKey(RegPath(section))
                        Return If(k Is Nothing, New String() {}, k.GetValueNames())
                    End Using
                End If
                Dim d = LoadIni()
                Return If(d.ContainsKey(section), d(section).Keys.ToArray(), New String() {})
            End SyncLock
        End Function

        Private Function Typed(Of T)(key As String, def As T, section As String) As T
            Dim v = Read(key, section)
            If v Is Nothing OrElse v.Trim() = "" Then Return def
            v = v.Trim()
            Try
                If GetType(T) Is GetType(Boolean) Then
                    Dim n As Double
                    If Double.TryParse(v, n) Then Return CType(CObj(n <> 0), T)
                    Return CType(CObj(Boolean.Parse(v)), T)
                End If
                Try
                    Return CType(Convert.ChangeType(v, GetType(T), CultureInfo.CurrentCulture), T)
                Catch ex As FormatException
                    Return CType(Convert.ChangeType(v, GetType(T), CultureInfo.InvariantCulture), T)
                End Try
            Catch ex As Exception
                Return def
            End Try
        End Function

        Private Function Read(key As String, section As String) As String
            If section Is Nothing Then section = ""
            SyncLock Gate
                If _tipo = eTipoStorage.registry Then
                    Using k = Registry.CurrentUser.OpenSubKey(RegPath(section))
                        Dim o = If(k Is Nothing, Nothing, k.GetValue(key))
                        Return If(o Is Nothing, Nothing, o.ToString())
                    End Using
                End If
                Dim d = LoadIni()
                Dim v As String = Nothing
                If d.ContainsKey(section) Then d(section).TryGetValue(key, v)
                Return v
            End SyncLock
        End Function

        Private Function RegPath(section As String) As String
            Return "Software\" & percorso & If(String.IsNullOrEmpty(section), "", "\" & section)
        End Function

        Private ReadOnly Property IniPath As String
            Get
                Dim rel = If(percorso, "").Replace("\"c, Path.DirectorySeparatorChar).Replace("/"c, Path.DirectorySeparatorChar).Trim(Path.DirectorySeparatorChar)
                Return Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), If(rel = "", "settings", rel) & ".ini")
            End Get
        End Property

        Private Function LoadIni() As Dictionary(Of String, Dictionary(Of String, String))
            Dim d As New Dictionary(Of String, Dictionary(Of String, String))(StringComparer.OrdinalIgnoreCase)
            Dim cur As Dictionary(Of String, String) = Nothing
            If Not File.Exists(IniPath) Then Return d
            For Each l In File.ReadAllLines(IniPath, Text.Encoding.UTF8)
                Dim t = l.Trim()
                If t.StartsWith("[") AndAlso t.EndsWith("]") Then
                    Dim name = t.Substring(1, t.Length - 2)
                    If Not d.ContainsKey(name) Then d(name) = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                    cur = d(name)
                ElseIf cur IsNot Nothing AndAlso l.Contains("=") AndAlso Not t.StartsWith(";") Then
                    Dim i = l.IndexOf("="c)
                    cur(l.Substring(0, i).Trim()) = Uri.UnescapeDataString(l.Substring(i + 1))
                End If
            Next
            Return d
        End Function

        ' Values keep line breaks and percent signs escaped, so one value stays on one line.
        Private Sub SaveIni(d As Dictionary(Of String, Dictionary(Of String, String)))
            Dim sb As New Text.StringBuilder()
            For Each s In d
                sb.AppendLine("[" & s.Key & "]")
                For Each kv In s.Value
                    sb.AppendLine(kv.Key & "=" & kv.Value.Replace("%", "%25").Replace(vbCr, "%0D").Replace(vbLf, "%0A"))
                Next
            Next
            Directory.CreateDirectory(Path.GetDirectoryName(IniPath))
            File.WriteAllText(IniPath, sb.ToString(), New Text.UTF8Encoding(False))
        End Sub
    End Class
End Namespace
