Imports LicenseLibrary

' The program's wrapper around the licence library (assembly LicenseLibrary): its answers become IsGenuineResult values,
' its refusals the program's own exceptions (ArchiveStore bad key, FixedCodeProvider expired, ConfigError configuration).
Friend NotInheritable Class LicenseChecker

    Public Enum ActivationFlags
        HasNotExpired = 1
    End Enum

    Public Enum LicenseKind
        Full = 1
    End Enum

    Private Sub New()
    End Sub

    ' Start-up: the product handle, then the product details file.
    Friend Shared Sub afb(productId As String)
        Check(Licensing.Open(productId))
    End Sub

    Friend Shared Sub aex(detailsPath As String)
        Check(Licensing.LoadProductDetails(detailsPath))
    End Sub

    ' The one genuine check (online at most every daysBetweenChecks days, graceDays offline).
    Friend Shared Function IsGenuine(daysBetweenChecks As UInteger, graceDays As UInteger, skipOffline As Boolean, offlineShowInetErr As Boolean) As IsGenuineResult
        Return ToResult(Licensing.IsGenuine(daysBetweenChecks, graceDays, skipOffline, offlineShowInetErr))
    End Function

    Friend Shared Function RecheckIsGenuine() As IsGenuineResult
        Return ToResult(Licensing.CheckNow())
    End Function

    Friend Shared Sub ActivateLicense(key As String, kind As LicenseKind)
        Check(Licensing.SaveKey(key, kind))
        Check(Licensing.Activate())
    End Sub

    Friend Shared Sub VerifyLicense()
        Dim s = Licensing.CheckNow()
        If s <> Status.FeaturesChanged AndAlso s <> Status.InternetError Then Check(s)
    End Sub

    ' Gives the activation back (eraseKey also forgets the key).
    Friend Shared Sub RefreshLicense(eraseKey As Boolean)
        Check(Licensing.Deactivate(eraseKey))
    End Sub

    ' A feature value of the activated licence.
    Friend Shared Function aej(featureName As String) As String
        Dim v As String = Nothing
        Check(Licensing.GetFeature(featureName, v))
        Return v
    End Function

    ' True when the date is valid for the licence under the flags.
    Friend Shared Function aeo(dateText As String, flags As ActivationFlags) As Boolean
        Dim s = Licensing.IsDateValid(dateText, flags)
        If s = Status.ConfigurationError Then Throw New ConfigError()
        Return s = Status.Ok
    End Function

    Friend Shared Function GetRegistrationNumber() As String
        Dim k As String = Nothing
        Check(Licensing.GetKey(k))
        Return k
    End Function

    ' The licence holder's name.
    Friend Shared Function GetNome() As String
        Dim n As String = Nothing
        Check(Licensing.GetLicensee(n))
        Return n
    End Function

    Private Shared Function ToResult(s As Status) As IsGenuineResult
        Select Case s
            Case Status.Ok : Return IsGenuineResult.Genuine
            Case Status.FeaturesChanged : Return IsGenuineResult.GenuineFeaturesChanged
            Case Status.InternetError : Return IsGenuineResult.InternetError
            Case Status.InVirtualMachine : Return IsGenuineResult.NotGenuineInVM
            Case Status.ConfigurationError : Throw New ConfigError()
            Case Else : Return IsGenuineResult.NotGenuine
        End Select
    End Function

    Private Shared Sub Check(s As Status)
        Select Case s
            Case Status.Ok : Return
            Case Status.InvalidKey : Throw New ArchiveStore()
            Case Status.Expired : Throw New FixedCodeProvider()
            Case Status.ConfigurationError : Throw New ConfigError()
            Case Else : Throw New LicenseError()
        End Select
    End Sub
End Class
