' Gathers shared helpers: fixed GUID values, two Boolean flags and a print setting kept in the
' settings store, and printing of a privacy notice for one customer. The notice uses a custom
' layout only when the license check reports Licensed and the INFORMATIVA layout file exists. It
' takes the company name, address and logo from Startup.GetCompany(). The string from
' LoadPrivacyPath is passed to Print, with a wait form shown while printing runs.
Imports System.IO
Imports synoTro.dradeTor

Public NotInheritable Class SystemSettings
    ''' <summary>
    ''' Returns the same value as the first entry of GetGuidList.
    ''' </summary>
    Public Shared Function GetPrimaryGuid() As Guid
        Return New Guid("CDE31C58-C931-4b8a-AEA2-47035364AF42")
    End Function

    ''' <summary>
    ''' Builds a new ten-element array on each call, always in this order.
    ''' </summary>
    Public Shared Function GetGuidList() As Guid()

        Dim guid1 As Guid = New Guid("CDE31C58-C931-4b8a-AEA2-47035364AF42")
        Dim guid2 As Guid = New Guid("B3ED1AE0-E88A-4aaa-896A-07BAD16FF7CA")
        Dim guid3 As Guid = New Guid("9D01A898-2510-4d63-83A9-BF46054A6A89")
        Dim guid4 As Guid = New Guid("A83075CB-9241-49e8-8F5E-CF369A124649")
        Dim guid5 As Guid = New Guid("2D1145F2-73CB-4e48-B62E-1498C813CC6D")
        Dim guid6 As Guid = New Guid("D93F31C6-562A-40a3-B9AF-5E6E0C0808D6")
        Dim guid7 As Guid = New Guid("44A90D1B-64A9-48ba-9440-8C2680C065A3")
        Dim guid8 As Guid = New Guid("F6826FCA-1762-4691-A23D-67C6C2BA3748")
        Dim guid9 As Guid = New Guid("74480A7C-8D2E-4f34-84DE-BF7CF9AC34F6")
        Dim guid10 As Guid = New Guid("8B601B91-6A33-490e-9568-B79A249F8957")

        Return New Guid() {guid1, guid2, guid3, guid4, guid5, guid6, guid7, guid8, guid9, guid10}
    End Function

    ''' <summary>
    ''' MostraImmagineC defaults to True when absent. The save side writes CStr of the Boolean, i.e.
    ''' the text True or False.
    ''' </summary>
    Public Shared Function LoadStoredFlag() As Boolean

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim valore As Boolean = t.getValue("MostraImmagineC", True, "Musica.IMGConfig")
        Return valore

    End Function

    Public Shared Sub SaveStoredFlag(ByVal valore As Boolean)

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        t.setValue("MostraImmagineC", CStr(valore), "Musica.IMGConfig")
        t = Nothing

    End Sub

    ''' <summary>
    ''' AUTOMATICHE defaults to False and uses the same section argument as STAMPAINFO_DA.
    ''' </summary>
    Public Shared Function LoadOtherFlag() As Boolean
        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim valore As Boolean = t.getValue("AUTOMATICHE", False, StringDecoder.GetString(1379127438))
        Return valore

    End Function

    Public Shared Sub SaveOtherFlag(ByVal valore As Boolean)
        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        t.setValue("AUTOMATICHE", CStr(valore), StringDecoder.GetString(1379127438))
        t = Nothing
    End Sub

    Public Shared Sub PrintPrivacyNotice(ByVal clienteSelezionato As cliente)
        Using report As New rptInformativaPrivacy

            ' The report binds to a one-element list that holds just the chosen customer.
            Dim list As New List(Of cliente)
            list.Add(clienteSelezionato)

            ' ResolvePath also creates the INFORMATIVA folder if needed. Without the file or a
            ' Licensed result, the report keeps its built-in layout.
            If GenuineChecker.CheckGenuineStatus() = GenuineChecker.GenuineCheckResult.Licensed AndAlso File.Exists(SettingsStore.ResolvePath("Informazioni", SettingsStore.DocumentKind.INFORMATIVA)) Then
                report.LoadLayout(SettingsStore.ResolvePath("Informazioni", SettingsStore.DocumentKind.INFORMATIVA))
            End If
            report.DataSource = list

            ' With no company, a message is shown and both parameters get placeholder text, so
            ' printing still goes ahead.
            If Startup.GetCompany() IsNot Nothing Then

                report.Parameters("pAziRagSoc").Value = CType(Startup.GetCompany(), XPO_DESC).descrizione
                report.Parameters("pAziIndirizzo").Value = String.Format("{0} - {1} {2}, {3}", Startup.GetCompany().via, Startup.GetCompany().zip, Startup.GetCompany().city, Startup.GetCompany().prov)

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Nessuna Azienda è stata definita precedentemente", "Parametri standard", MessageBoxButtons.OK, MessageBoxIcon.Information)

                report.Parameters("pAziRagSoc").Value = "--- DA DEFINIRE ---"
                report.Parameters("pAziIndirizzo").Value = "--- DA DEFINIRE ---"
            End If

            ' With no company, reading Logo throws and the inner handler reports it. The outer
            ' handler only sees failures from that reporting, and breaks into the debugger in test
            ' mode.
            Try
                Try
                    report.picAziLogo.Image = Startup.GetCompany().Logo
                    report.picAziLogo.Sizing = DevExpress.XtraPrinting.ImageSizeMode.ZoomImage
                    report.picAziLogo.Visible = True
                Catch ex As Exception
                    Dim errore As New ErrorReporter("Logo non disponibile", ex, StringDecoder.GetString(1379129433))
                    errore.ShowErrorDialog(True)
                End Try
            Catch ex As Exception
                If AppConfiguration.IsTestMode() Then
                    Debugger.Break()
                End If
            End Try


            Using stampa As New DevExpress.XtraReports.UI.ReportPrintTool(report)
                Startup.GetMainMenu().ShowWaitForm()
                ' Finally closes the wait form even when printing throws.
                Try
                    stampa.Print(LoadPrivacyPath())
                Finally
                    Startup.GetMainMenu().CloseWaitForm()
                End Try
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' STAMPAINFO_DA defaults to an empty string when nothing is stored.
    ''' </summary>
    Friend Shared Function LoadPrivacyPath() As String

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim percorso As String = String.Empty
        percorso = t.getValue("STAMPAINFO_DA", percorso, StringDecoder.GetString(1379127438))
        t = Nothing
        Return percorso

    End Function


    Friend Shared Sub SavePrivacyPath(ByVal percorso As String)
        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        t.setValue("STAMPAINFO_DA", percorso, StringDecoder.GetString(1379127438))
    End Sub

End Class
