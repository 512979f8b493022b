Imports System.IO
Imports System.Reflection
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography
Imports System.Text
Imports DevExpress.XtraEditors

Partial Public NotInheritable Class GenuineChecker

	''' <summary>
	''' Loads a native DLL by path; LoadEmbeddedLibrary calls it after extracting the DLL to the
	''' temp folder and ignores the returned handle.
	''' </summary>
	<DllImport("kernel32.dll", EntryPoint:="LoadLibrary")>
	Private Shared Function LoadLibrary(ByVal fileName As String) As IntPtr
	End Function

	' Licensed and OspiteLocale are the names other screens give a genuine, unexpired licence.
	Friend Enum GenuineCheckResult
		Genuine
		Expired
		NotGenuine
		''' <summary>
		''' Because these aliases share Genuine's value, a Select Case on the result can't tell the
		''' three names apart.
		''' </summary>
		Licensed = Genuine
		OspiteLocale = Genuine
	End Enum

	''' <summary>
	''' The licence check runs with the fixed arguments 20, 14, True, False; an exception maps
	''' straight to NotGenuine, an accepted result becomes Genuine or Expired by the server-date
	''' test, and anything else becomes NotGenuine.
	''' </summary>
	Friend Shared Function CheckGenuineStatus() As GenuineCheckResult
		Dim result As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
		Try
			result = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
		Catch ex As Exception
			result = synoTro.IsGenuineResult.NotGenuine
			Return GenuineCheckResult.NotGenuine
		End Try
		If IsAcceptedResult(result) Then
			If Not IsDateExpired() Then
				Return GenuineCheckResult.Genuine
			End If
			Return GenuineCheckResult.Expired
		End If
		Return GenuineCheckResult.NotGenuine
	End Function

	''' <summary>
	''' The order is fixed: the embedded assembly is loaded first, then the product name goes to
	''' LicenseChecker.afb, and last the extracted resource path goes to LicenseChecker.aex.
	''' </summary>
	Public Shared Sub RunStartupChecks()
		EmbeddedAssemblyLoader.LoadEmbeddedAssembly(StringDecoder.GetString(1379139036), StringDecoder.GetString(1379138818))
		LicenseChecker.afb(GetProductName())
		ApplyEmbeddedResource()
	End Sub

	Public Shared Sub LoadEmbeddedLibrary(ByVal resourceName As String, ByVal fileName As String)
		Dim data As Byte() = ReadEmbeddedResource(resourceName)
		Dim filePath As String = ExtractToTempFile(fileName, data)
		LoadLibrary(filePath)
	End Sub

	Public Shared Sub ApplyEmbeddedResource()
		Dim data As Byte() = ReadEmbeddedResource(StringDecoder.GetString(1379138842))
		Dim filePath As String = ExtractToTempFile(StringDecoder.GetString(1379138938), data)
		LicenseChecker.aex(filePath)
	End Sub

	''' <summary>
	''' The array is sized from the stream length and filled in one Read; a missing resource throws
	''' with the resource name placed before the decoded message.
	''' </summary>
	Private Shared Function ReadEmbeddedResource(ByVal resourceName As String) As Byte()
		Dim data As Byte() = Nothing
		Using stream As Stream = Assembly.GetExecutingAssembly().GetManifestResourceStream(resourceName)
			If stream Is Nothing Then
				Throw New Exception(resourceName & Convert.ToString(StringDecoder.GetString(1379138892)))
			End If
			data = New Byte(CInt(stream.Length) - 1) {}
			stream.Read(data, 0, CInt(stream.Length))
		End Using
		Return data
	End Function

	''' <summary>
	''' The file is rewritten only when it is missing or its SHA-1 differs from the data, so
	''' repeated startups reuse an unchanged copy; the path is joined by concatenation, which relies
	''' on GetTempPath ending with a separator.
	''' </summary>
	Private Shared Function ExtractToTempFile(ByVal fileName As String, ByVal data As Byte()) As String
		Dim isSame As Boolean = False
		Dim filePath As String = String.Empty
		Using sha As New SHA1CryptoServiceProvider()
			Dim dataHash As String = BitConverter.ToString(sha.ComputeHash(data)).Replace(StringDecoder.GetString(1379138750), String.Empty)
			filePath = Path.GetTempPath() & fileName
			If File.Exists(filePath) Then
				Dim existing As Byte() = File.ReadAllBytes(filePath)
				Dim existingHash As String = BitConverter.ToString(sha.ComputeHash(existing)).Replace(StringDecoder.GetString(1379138750), String.Empty)
				If dataHash = existingHash Then
					isSame = True
				Else
					isSame = False
				End If
			Else
				isSame = False
			End If
		End Using
		If Not isSame Then
			File.WriteAllBytes(filePath, data)
		End If
		Return filePath
	End Function

	Friend Shared Function IsAcceptedResult(ByVal result As synoTro.IsGenuineResult) As Boolean
		Try
			' InternetError counts as accepted alongside Genuine and GenuineFeaturesChanged, so a
			' failed connection alone doesn't reject the licence.
			Dim accepted As Boolean = (result = synoTro.IsGenuineResult.Genuine OrElse result = synoTro.IsGenuineResult.GenuineFeaturesChanged OrElse result = synoTro.IsGenuineResult.InternetError)
			Return accepted
		Catch ex As Exception
			Return False
		End Try
	End Function

	Friend Shared Function IsDateExpired() As Boolean
		' Expired means LicenseChecker.aeo returned False for the formatted server date with the
		' HasNotExpired flag.
		Return Not LicenseChecker.aeo(GetServerDateText(), LicenseChecker.ActivationFlags.HasNotExpired)
	End Function

	Friend Shared Function GetProductName() As String
		Return StringDecoder.GetString(1379138694)
	End Function

	Friend Shared Function GetStartupFilePath() As String
		Return Path.Combine(Application.StartupPath, StringDecoder.GetString(1379138938))
	End Function

	Friend Shared Function GetServerDate() As DateTime
		' Text that DateTime.Parse can't read throws to the caller; nothing here catches it.
		Return DateTime.Parse(LicenseChecker.aej(StringDecoder.GetString(1379138796)))
	End Function

	Friend Shared Function GetServerDateText() As String
		' The server date is converted to UTC before it is formatted with the decoded pattern.
		Return Format(GetServerDate().ToUniversalTime(), StringDecoder.GetString(1379138815))
	End Function

	Friend Shared Function GetServerValue() As String
		Return LicenseChecker.aej(StringDecoder.GetString(1379138777))
	End Function

	''' <summary>
	''' Uses the same genuine-and-not-expired gate as CheckGenuineStatus, then needs a feature value
	''' of at least 3 characters; bit 4 of the decrypted flags grants premium, so flags 12 gives 12
	''' And 4 = 4, True, while flags 8 gives False. Decryption errors show a message box and return
	''' False.
	''' </summary>
	Friend Shared Function IsPremiumLicensed() As Boolean
		Dim notLicensed As Boolean
		Dim result As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
		notLicensed = True
		Try
			result = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
		Catch ex As Exception
			result = synoTro.IsGenuineResult.NotGenuine
		End Try
		If IsAcceptedResult(result) Then
			If Not IsDateExpired() Then
				notLicensed = False
			Else
				notLicensed = True
			End If
		End If
		If notLicensed Then
			Return False
		End If
		Dim featureValue As String = LicenseChecker.aej(StringDecoder.GetString(1379138595))
		If String.IsNullOrWhiteSpace(featureValue) Then
			Return False
		End If
		If featureValue.Length < 3 Then
			Return False
		End If
		Try
			Dim flags As Long = DecryptFeatureFlags(featureValue)
			If (flags And 4L) = 4L Then
				Return True
			End If
			Return False
		Catch ex As Exception
			XtraMessageBox.Show(ex.Message, StringDecoder.GetString(1379138609), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
			Return False
		End Try
	End Function

	''' <summary>
	''' Matches IsPremiumLicensed except that it tests bit 8, so flags 12 passes both checks and 4
	''' passes only premium; errors go to an ErrorReporter dialog instead of a message box.
	''' </summary>
	Friend Shared Function IsProLicensed() As Boolean
		Dim notLicensed As Boolean
		Dim result As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
		notLicensed = True
		Try
			result = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
		Catch ex As Exception
			result = synoTro.IsGenuineResult.NotGenuine
		End Try
		If IsAcceptedResult(result) Then
			If Not IsDateExpired() Then
				notLicensed = False
			Else
				notLicensed = True
			End If
		End If
		If notLicensed Then
			Return False
		End If
		Dim featureValue As String = LicenseChecker.aej(StringDecoder.GetString(1379138595))
		If String.IsNullOrWhiteSpace(featureValue) Then
			Return False
		End If
		If featureValue.Length < 3 Then
			Return False
		End If
		Try
			Dim flags As Long = DecryptFeatureFlags(featureValue)
			If (flags And 8L) = 8L Then
				Return True
			End If
			Return False
		Catch ex As Exception
			Dim errorDialog As ErrorReporter
			errorDialog = New ErrorReporter(StringDecoder.GetString(1379138568), ex, StringDecoder.GetString(1379128200))
			errorDialog.ShowErrorDialog(True)
			Return False
		End Try
	End Function

	''' <summary>
	''' The flow is to unlock RSA, load the PEM public key from LocalizedResources.ResourceBytes as
	''' UTF-8, import it as XML, decrypt with the decoded encoding mode and parse the text as Long;
	''' each failed step throws, and non-numeric text makes Long.Parse throw.
	''' </summary>
	Private Shared Function DecryptFeatureFlags(ByVal encryptedValue As String) As Long
		Using rsa As New Chilkat.Rsa()
			Dim success As Boolean = rsa.UnlockComponent(StringDecoder.GetString(1379131177))
			If Not success Then
				Throw New Exception(StringDecoder.GetString(1379138686))
			End If
			Using publicKey As New Chilkat.PublicKey()
				success = publicKey.LoadOpenSslPem(Encoding.UTF8.GetString(LocalizedResources.ResourceBytes))
				If Not success Then
					Throw New Exception(StringDecoder.GetString(1379138655))
				End If
				rsa.EncodingMode = StringDecoder.GetString(1379124929)
				success = rsa.ImportPublicKey(publicKey.GetXml())
				If Not success Then
					Throw New Exception(StringDecoder.GetString(1379139518))
				End If
				Dim decrypted As String = rsa.DecryptStringENC(encryptedValue, False)
				Return Long.Parse(decrypted)
			End Using
		End Using
	End Function

End Class
