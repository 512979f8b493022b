' Loads an assembly embedded as a manifest resource and records it in a shared dictionary keyed by
' full name, which GetLoadedAssembly reads. It first loads straight from the resource bytes. If
' that load or the record step throws, it writes the bytes to the temp folder and loads that file
' instead. An existing temp copy is reused when its SHA1 hash matches the resource. If the file
' can't be loaded as an assembly, it is loaded as a native library.
Imports Microsoft.VisualBasic
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Reflection
Imports System.Security
Imports System.Security.Cryptography

Public NotInheritable Class EmbeddedAssemblyLoader
  Private Declare Function LoadLibrary Lib "kernel32.dll" (ByVal path As String) As IntPtr
  ''' <summary>
  ''' Shared across all calls; created on first load and never cleared.
  ''' </summary>
  Private Shared m_dictAssembly As Dictionary(Of String, Assembly) = Nothing

  Public Shared Sub LoadEmbeddedAssembly(ByVal resourceName As String, ByVal filenameAfterDeploy As String)
    If (EmbeddedAssemblyLoader.m_dictAssembly Is Nothing) Then 'Create only once
      EmbeddedAssemblyLoader.m_dictAssembly = New Dictionary(Of String, Assembly)
    End If

    Dim bResource() As Byte = Nothing
    Dim DLL As Assembly = Nothing

    Dim executingAssembly As Assembly = Assembly.GetExecutingAssembly
    Using s As Stream = executingAssembly.GetManifestResourceStream(resourceName)
      If s Is Nothing Then Throw New Exception(resourceName & Convert.ToString(StringDecoder.GetString(1379095485)))
      ' Buffer upper bound is Length - 1, so it holds exactly Length bytes.
      ReDim bResource((s.Length - 1))
      s.Read(bResource, 0, s.Length)

      'All fine so far.
      Try
        DLL = Assembly.Load(bResource)
        ' Add throws on a duplicate full name, which, like a load failure, drops through to the
        ' temp-file path below.
        EmbeddedAssemblyLoader.m_dictAssembly.Add(DLL.FullName, DLL)

        Exit Sub 'We can go out here, no need to proceed
      Catch
      End Try
    End Using

    Dim bExists As Boolean = False
    Dim fn As String = String.Empty

    Using sha As New SHA1CryptoServiceProvider
      Dim hashBytes() As Byte = sha.ComputeHash(bResource)
      ' Built the same way as the disk hash, so the two strings compare like for like.
      Dim sha1 As String = BitConverter.ToString(hashBytes).Replace(StringDecoder.GetString(1379138750), String.Empty)
      fn = IO.Path.GetTempPath & filenameAfterDeploy


      If System.IO.File.Exists(fn) Then
        Dim temp() As Byte = System.IO.File.ReadAllBytes(fn)
        Dim diskDllSha1 As String = BitConverter.ToString(sha.ComputeHash(temp)).Replace(StringDecoder.GetString(1379138750), String.Empty)
        If sha1 = diskDllSha1 Then
          bExists = True
        Else
          bExists = False
        End If
      Else
        bExists = False
      End If
    End Using

    ' Written only when the file is missing or its content differs.
    If bExists = False Then System.IO.File.WriteAllBytes(fn, bResource)

    Try
      DLL = System.Reflection.Assembly.LoadFile(fn)
      EmbeddedAssemblyLoader.m_dictAssembly.Add(DLL.FullName, DLL)
    Catch ex As Exception
      ' The return value is ignored and nothing is recorded in the dictionary.
      LoadLibrary(fn)
    End Try
  End Sub

  Public Shared Function GetLoadedAssembly(ByVal fullName As String) As Assembly
    ' Returns Nothing before any load or for an unrecorded name.
    If EmbeddedAssemblyLoader.m_dictAssembly Is Nothing OrElse EmbeddedAssemblyLoader.m_dictAssembly.Count = 0 Then Return Nothing
    If EmbeddedAssemblyLoader.m_dictAssembly.ContainsKey(fullName) Then Return EmbeddedAssemblyLoader.m_dictAssembly(fullName)

    Return Nothing
  End Function
End Class
