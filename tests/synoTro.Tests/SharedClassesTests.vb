Imports System.Windows.Forms

''' <summary>
''' Each test checks a round trip through shared helpers: a setting written by one component must be
''' read by another, and an encrypted value must decrypt back to the original text.
''' </summary>
Public Class SharedClassesTests

    <Fact>
    Public Sub SettingWrittenThroughTheProviderIsReadByANewSettingsInstance()
        Dim old = DataHelper.GetItemsPerPage()
        Try
            ' Adding 7 makes the stored value differ from the one already there, so the assertion
            ' cannot pass by reading the old value (20 becomes 27). The Finally block restores the
            ' original afterwards.
            DataHelper.SetItemsPerPage(old + 7)
            Dim fresh As New caltevex.com.DNSettings(caltevex.com.DNSettings.eTipoStorage.FileIni) With {.percorso = AppConfiguration.GetAppName()}
            Assert.Equal(old + 7, fresh.getValue(StringDecoder.GetString(1379129093), 0, StringDecoder.GetString(1379129110)))
        Finally
            DataHelper.SetItemsPerPage(old)
        End Try
    End Sub

    <Fact>
    Public Sub SettingEncryptedByCryptoHelperDecryptsToTheSameText()
        Using New DialogCloser(DialogResult.OK)
            Dim secret = CryptoHelper.EncryptValue("chiave-sms 123")
            Assert.DoesNotContain("chiave-sms", secret)
            Assert.Equal("chiave-sms 123", CryptoHelper.DecryptValue(secret))
        End Using
    End Sub

End Class
