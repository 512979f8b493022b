' Shows a printable card for one client. The constructor binds the client's own session and object
' to the form's collection, fills the report grid from the settings store and runs the license
' check that sets mPuoVisualizzareClienti. The print click needs exactly one selected grid row and
' then calls StampaTesseraCliente. That method builds the card report over the collection, loads a
' stored layout only when the flag is False, adds blank cards from the skip box and shows a ribbon
' preview behind the main menu's wait form.
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraPrinting.Preview
Imports DevExpress.XtraEditors

Public NotInheritable Class ClientCardForm

    Private dsRpt As DataSet
    ''' <summary>
    ''' Starts as NotGenuine, so a check that throws leaves the result rejected.
    ''' </summary>
    Private _serialResult As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' While True, no layout file is loaded and the report's own layout is printed.
    ''' </summary>
    Private mPuoVisualizzareClienti As Boolean = True

#Region " CONSTRUCTOR "


    'Constructor
    Public Sub New(ByVal pCliente As synoTro.dradeTor.cliente)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        'caricamento campi
        Session1.Dispose()
        ' The designer's session is disposed and replaced, so the collection and the client object
        ' share one session.
        Session1 = Nothing
        Session1 = pCliente.Session
        XpCollection1.Session = Session1
        XpCollection1.Add(pCliente)

        'carica la griglia
        dsRpt = SettingsStore.CreateSettingsTable()
        SettingsStore.FillSettingsTable(dsRpt)

        ' Only rows that match the list filter are offered in the grid.
        dsRpt.Tables(0).DefaultView.RowFilter = Reports.VisualizzazioneReports.Lista
        GridControl1.DataSource = dsRpt.Tables(0).DefaultView
        GridControl1.ForceInitialize()

        'nasconde le colonne che non interessano per l'utente standard
        grvReports.Columns(Reports.ReportsFilesColumns.NomeFileScheda).Visible = False
        ' Hiding the file name columns and removing them from the customization form stops the
        ' user from showing them again.
        grvReports.Columns(Reports.ReportsFilesColumns.NomeFileScheda).OptionsColumn.ShowInCustomizationForm = False
        grvReports.Columns(Reports.ReportsFilesColumns.NomeFileLista).Visible = False
        grvReports.Columns(Reports.ReportsFilesColumns.NomeFileLista).OptionsColumn.ShowInCustomizationForm = False

        'leggo se è una versione genuina
        Try
            ' check if is genuine version of dradeTor and if used right serial number
            _serialResult = LicenseChecker.IsGenuine(20, 14, True, False)

        Catch ex As Exception
            _serialResult = IsGenuineResult.NotGenuine
        End Try

        ' An accepted, unexpired license sets False, so a stored layout is loaded. An accepted but
        ' expired license sets True. A rejected result leaves the default True.
        If GenuineChecker.IsAcceptedResult(_serialResult) Then
            If Not GenuineChecker.IsDateExpired() Then
                mPuoVisualizzareClienti = False
            Else
                mPuoVisualizzareClienti = True
            End If

        End If

    End Sub

#End Region

#Region " GESTIONE ... "

    Private Sub dlgPrintLista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


#End Region

#Region " COMMANDS "

    Private Sub cmdEsci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStampa.Click

        Dim mRow As DataRow


        ' Zero or several selected rows both stop here with a warning.
        If grvReports.SelectedRowsCount <> 1 Then
            XtraMessageBox.Show(STR_SELEZ_1_RECORD, STR_ATTENZIONE, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' GetDataRow returns Nothing when the selected handle is not a data row. The row is only
        ' checked, and its contents are never passed on.
        mRow = grvReports.GetDataRow(grvReports.GetSelectedRows(0))
        If Not mRow Is Nothing Then
            'stampa lista
            Call StampaTesseraCliente(String.Empty)
        Else
            XtraMessageBox.Show(STR_SELEZIONA_RECORD, STR_TITLE_ERROR, MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If


    End Sub


    Private Sub cmdAnnulla_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAnnulla.Click

        Me.Close()

    End Sub


#End Region

#Region " METHODS "


    ''' <summary>
    ''' Because String.Empty is always passed here, the layout comes from the settings-resolved card
    ''' file when that file exists. Otherwise the report's built-in layout is used.
    ''' </summary>
    Private Sub StampaTesseraCliente(ByVal pScheda As String)

        Dim myReportPrint As rptTesseraClienti
        Dim myReport As ReportPrintTool

        myReportPrint = New rptTesseraClienti

        Try

            myReportPrint.DataSource = Me.XpCollection1

            'se è una versione utente utilizza la scheda standard, altrimenti quella vuota
            If Not mPuoVisualizzareClienti Then

                'scheda cliente che mi è passata come parametro
                If Not String.IsNullOrWhiteSpace(pScheda) AndAlso IO.File.Exists(pScheda) Then
                    myReportPrint.LoadLayout(pScheda)
                Else
                    If IO.File.Exists(SettingsStore.ResolvePath(NOME_SCHEDA_TESSERA, SettingsStore.DocumentKind.CLIENTI)) Then
                        myReportPrint.LoadLayout(SettingsStore.ResolvePath(NOME_SCHEDA_TESSERA, SettingsStore.DocumentKind.CLIENTI))
                    End If
                End If

            End If

            ' For example, a skip value of 3 prints three blank cards before the client's card.
            myReportPrint.ReportPrintOptions.BlankDetailCount = CInt(txtSkip.EditValue)


            myReport = New ReportPrintTool(myReportPrint)

            Try

                Startup.GetMainMenu().ShowWaitForm()

                ' ShowRibbonPreviewDialog blocks until the preview closes, so the wait form is
                ' closed from the preview's Shown event instead.
                AddHandler myReport.PreviewRibbonForm.Shown, AddressOf Startup.GetMainMenu().CloseWaitForm
                myReport.ShowRibbonPreviewDialog()

            Catch ex As Exception
                ' On failure the wait form is closed here, so it does not stay on screen, and the
                ' exception is rethrown.
                Startup.GetMainMenu().CloseWaitForm()
                Throw ex
            Finally
                ' The print tool is disposed before the report it wraps, which is released in the
                ' outer Finally.
                myReport.Dispose()
            End Try

        Catch ex As Exception
            Throw ex
        Finally
            myReportPrint.Dispose()
        End Try


    End Sub

#End Region

End Class
