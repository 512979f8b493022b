' Stand-in for the native licence library that src/LicenseChecker.vb wraps: it always refuses (no check passes, no activation succeeds).
Namespace LicenseLibrary
    Public Enum Status
        Ok = 0
        Fail = 1
        InvalidKey = 2
        NotActivated = 3
        Expired = 4
        InternetError = 5
        FeaturesChanged = 6
        InVirtualMachine = 7
        ConfigurationError = 8
    End Enum

    Public NotInheritable Class Licensing
        Private Shared _product As String
        Private Shared _details As Dictionary(Of String, String)

        Public Shared Function Open(productId As String) As Status
            If String.IsNullOrWhiteSpace(productId) Then Return Status.ConfigurationError
            _product = productId
            Return Status.Ok
        End Function

        ' The product details file holds "name=value" lines and must name a product.
        Public Shared Function LoadProductDetails(path As String) As Status
            Try
                _details = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For Each l In File.ReadAllLines(path).Where(Function(x) x.Contains("=") AndAlso Not x.TrimStart().StartsWith("#"))
                    _details(l.Substring(0, l.IndexOf("="c)).Trim()) = l.Substring(l.IndexOf("="c) + 1).Trim()
                Next
                Return If(_details.ContainsKey("product"), Status.Ok, Status.ConfigurationError)
            Catch ex As Exception
                _details = Nothing
                Return Status.ConfigurationError
            End Try
        End Function

        ' Every answer below is a refusal once product and details are loaded; no key is ever stored.
        Private Shared Function Refuse(answer As Status) As Status
            Return If(_product Is Nothing OrElse _details Is Nothing, Status.ConfigurationError, answer)
        End Function

        Public Shared Function IsGenuine(daysBetweenChecks As UInteger, graceDays As UInteger, skipOffline As Boolean, offlineShowInetErr As Boolean) As Status
            Return Refuse(Status.NotActivated)
        End Function

        Public Shared Function CheckNow() As Status
            Return Refuse(Status.NotActivated)
        End Function

        Public Shared Function SaveKey(key As String, kind As Integer) As Status
            Return Refuse(Status.InvalidKey)
        End Function

        Public Shared Function Activate() As Status
            Return Refuse(Status.NotActivated)
        End Function

        Public Shared Function Deactivate(eraseKey As Boolean) As Status
            Return Refuse(Status.NotActivated)
        End Function

        Public Shared Function GetKey(ByRef key As String) As Status
            key = Nothing
            Return Refuse(Status.NotActivated)
        End Function

        Public Shared Function GetLicensee(ByRef name As String) As Status
            name = Nothing
            Return Refuse(Status.NotActivated)
        End Function

        Public Shared Function GetFeature(name As String, ByRef value As String) As Status
            value = Nothing
            Return Refuse(Status.NotActivated)
        End Function

        Public Shared Function IsDateValid(dateText As String, flags As Integer) As Status
            Return Refuse(Status.NotActivated)
        End Function
    End Class
End Namespace
