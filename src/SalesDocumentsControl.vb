' A DevExpress user control that lists sales documents (docTes) for a date range, optionally
' limited to one customer, and lets the user delete, filter and print them. The date editors and
' the customer lookup feed two loaders. AggDatiPivot sets XPO criteria on XpCollection1 behind
' GridView1. AggDatiArt runs a parameterized query through Session1 into an XPDataView shown in
' gtlArticoli. AggiornaDati chooses between the two loaders by the selected tab. The licence state
' from the constructor caps the customer list, and the filter and layout-save actions check the
' licence again each time they run.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports synoTro.dradeTor

Public NotInheritable Class SalesDocumentsControl
    ''' <summary>
    ''' Registry key name for the GridView1 layout; it is set on Load and passed through
    ''' AppConfiguration.FormatTitle when the layout is saved.
    ''' </summary>
    Protected Friend _layoutKey As String
    ''' <summary>
    ''' Starts as NotGenuine, so a failed or throwing licence check leaves the control restricted.
    ''' </summary>
    Dim IsGenuineRes As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Cleared only when the licence result is accepted and the date has not expired; every other
    ''' case keeps it True.
    ''' </summary>
    Dim IsRestricted As Boolean = True
    ''' <summary>
    ''' Rebuilt by every AggDatiArt call, which disposes the previous instance first.
    ''' </summary>
    Dim xpvArticoli As XPDataView

    ''' <summary>
    ''' InitializeComponent must run first because xpClienti and fieldtotDocIvato are designer
    ''' components used below.
    ''' </summary>
    Public Sub New()
        Me.InitializeComponent()
        Try
            IsGenuineRes = LicenseChecker.IsGenuine(20UI, 14UI, True, False)

        Catch ex As Exception

            IsGenuineRes = IsGenuineResult.NotGenuine
        End Try

        If GenuineChecker.IsAcceptedResult(IsGenuineRes) Then
            If Not GenuineChecker.IsDateExpired() Then
                IsRestricted = False
            Else
                IsRestricted = True
            End If
        End If

        ' In restricted mode the customer collection is capped at 3 objects before it loads, so
        ' the lookup offers at most three customers.
        If IsRestricted Then
            xpClienti.TopReturnedObjects = 3
            xpClienti.Load()
        End If

        ' Formats Decimal.Zero with the string returned by StringDecoder, so empty total cells
        ' show that text instead of a blank.
        fieldtotDocIvato.EmptyCellText = String.Format(StringDecoder.GetString(1379122775), Decimal.Zero)

    End Sub

    ''' <summary>
    ''' Both dates start at today, and the customer is cleared, so the first load uses the
    ''' two-parameter criteria for the current day.
    ''' </summary>
    Private Sub frmPragma_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Impostazioni Date e riferimenti pannello
        dteDaData.EditValue = Today()
        dteAData.EditValue = Today()

        gueClienti.EditValue = Nothing
        AggDatiPivot()
        _layoutKey = "Cassa"
        ' Forces the grid to create its view now, so the options set next apply to an initialized
        ' view.
        GridControl1.ForceInitialize()
        GridView1.OptionsBehavior.ReadOnly = False
        GridView1.OptionsBehavior.ReadOnly = True

    End Sub

    Private Function GetLastInsertedObject(ByVal uow As NestedUnitOfWork) As docTes
        Dim tmp As docTes
        ' Returns the focused document from GridView1 as an object of uow, or Nothing when no row
        ' is focused.
        tmp = uow.GetNestedObject(CType(GridView1.GetRow(GridView1.FocusedRowHandle), docTes))

        Return tmp
    End Function

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRefresh.Click
        AggiornaDati()
    End Sub

    ''' <summary>
    ''' The time in dteAData is dropped and replaced by 23:59:59, while dteDaData is passed
    ''' unchanged as the lower bound. For example, a date of the 5th gives documents with data
    ''' before 23:59:59 on the 5th.
    ''' </summary>
    Private Sub AggDatiPivot()
        Try
            Dim dataFine As Date
            Dim dta As Date = CDate(dteAData.EditValue)

            'Imposto a TOTALE DELLA GIORNATA
            dataFine = New Date(dta.Year, dta.Month, dta.Day, 23, 59, 59)

            ' Repainting is suspended during the reload, and EndUpdate runs in Finally, so it is
            ' resumed even when CDate or Reload throws; the exception still propagates.
            GridView1.BeginUpdate()
            Dim dateAData() As Object

            ' The order of values must match the ? placeholders: start, end, then customer id.
            If gueClienti.EditValue IsNot Nothing Then
                dateAData = New Object() {dteDaData.EditValue, dataFine, gueClienti.EditValue}
                XpCollection1.Criteria = CriteriaOperator.Parse("[data] >= ? AND [data] < ? AND [idCliente] = ?", dateAData)
            Else
                dateAData = New Object() {dteDaData.EditValue, dataFine}
                XpCollection1.Criteria = CriteriaOperator.Parse("[data] >= ? AND [data] < ?", dateAData)
            End If

            XpCollection1.Reload()

        Finally

            GridView1.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' The first result set describes the columns, with the name in Values(0) and a DBColumnType
    ''' name in Values(2); the second holds the rows loaded into the view.
    ''' </summary>
    Private Sub AggDatiArt()
        Dim dataFine As Date
        Dim dta As Date = CDate(dteAData.EditValue)

        'Imposto a TOTALE DELLA GIORNATA
        dataFine = New Date(dta.Year, dta.Month, dta.Day, 23, 59, 59)

        Dim nomiParametri() As String
        Dim valoriParametri() As Object
        Dim risultato As SelectedData
        Dim riga As SelectStatementResultRow

        ' The name and value arrays must stay aligned, and the third parameter is added under the
        ' same null test that GetArticlesQuery uses to choose its query.
        If gueClienti.EditValue Is Nothing Then
            nomiParametri = New String() {StringDecoder.GetString(1379117964), StringDecoder.GetString(1379117979)}
            valoriParametri = New Object() {dteDaData.EditValue, dataFine}
        Else
            nomiParametri = New String() {StringDecoder.GetString(1379117964), StringDecoder.GetString(1379117979), StringDecoder.GetString(1379118055)}
            valoriParametri = New Object() {dteDaData.EditValue, dataFine, gueClienti.EditValue}
        End If

        risultato = Session1.ExecuteQueryWithMetadata(GetArticlesQuery(), nomiParametri, valoriParametri)

        ' The previous view is released before the grid is rebound to a new one.
        If xpvArticoli IsNot Nothing Then
            xpvArticoli.Dispose()
            xpvArticoli = Nothing
        End If

        xpvArticoli = New XPDataView()
        For Each riga In risultato.ResultSet(0).Rows
            ' Enum.Parse throws if Values(2) is not a DBColumnType member name, which aborts the
            ' refresh.
            xpvArticoli.AddProperty(CStr(riga.Values(0)), DBColumn.GetType(CType([Enum].Parse(GetType(DBColumnType), CStr(riga.Values(2))), DBColumnType)))
        Next
        xpvArticoli.LoadData(New SelectedData(risultato.ResultSet(1)))
        gtlArticoli.DataSource = xpvArticoli

    End Sub

    Private Function GetArticlesQuery() As String
        If gueClienti.EditValue Is Nothing Then
            Return StringDecoder.GetString(1379118069)
        End If
        Return StringDecoder.GetString(1379117788)
    End Function

    ''' <summary>
    ''' Any tab other than tabArticoli reloads the document collection.
    ''' </summary>
    Private Sub AggiornaDati()
        Select Case TabbedControlGroup1.SelectedTabPageName
            Case tabArticoli.Name
                AggDatiArt()
            Case Else
                AggDatiPivot()
        End Select
    End Sub

    Private Sub cmdElimina_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdElimina.Click
        Dim tmp As docTes
        Dim messaggio As String = Nothing
        ' The stock changes and the delete share this nested unit of work, so they reach Session1
        ' together only at CommitChanges.
        Dim uow As NestedUnitOfWork = Session1.BeginNestedUnitOfWork()
        tmp = GetLastInsertedObject(uow)

        If tmp Is Nothing Then
            XtraMessageBox.Show(StringDecoder.GetString(1379118432), StringDecoder.GetString(1379118412), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim riga As docRig
        Dim art As articolo

        ' The confirmation text depends on tipoDoc; for a type matching no case, messaggio stays
        ' Nothing.
        Select Case tmp.tipoDoc
            Case "Documento Cassa"
                messaggio = String.Format(StringDecoder.GetString(1379118251), tmp.numDoc, tmp.dataCreazione)
            Case StringDecoder.GetString(1379118232)
                messaggio = String.Format(StringDecoder.GetString(1379118304), tmp.numDoc, tmp.dataCreazione)
            Case "Nota Credito"
                messaggio = String.Format(StringDecoder.GetString(1379118287), tmp.numDoc, tmp.dataCreazione)
        End Select

        If MessageBox.Show(messaggio, StringDecoder.GetString(1379118412), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                For Each riga In tmp.docRigs
                    ' Only lines with an article that moves stock adjust the counters.
                    If riga.idArticolo IsNot Nothing AndAlso riga.idArticolo.movimentaMagazzino Then
                        ' The article is fetched again by gid inside uow, so its edit belongs to
                        ' the same commit as the delete.
                        art = uow.GetObjectByKey(Of articolo)(riga.idArticolo.gid)
                        If art IsNot Nothing Then
                            ' A credit note loaded its qta into carico, so it comes off carico
                            ' again; other documents take qta off scarico, for example scarico 10
                            ' and qta 2 give 8.
                            If tmp.tipoDoc = "Nota Credito" Then
                                art.carico = art.carico - riga.qta
                            Else
                                art.scarico = art.scarico - riga.qta
                            End If
                            art.Save()
                        End If
                    End If
                Next

                ' The header is deleted after all stock counters are adjusted, and everything is
                ' committed once; the grid then reloads to drop the row.
                tmp.Delete()
                uow.CommitChanges()
                XpCollection1.Reload()
            Catch ex As Exception
                MessageBox.Show(StringDecoder.GetString(1379107661), StringDecoder.GetString(1379107471), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub GridView2_MasterRowGetRelationDisplayCaption(ByVal sender As System.Object, ByVal e As DevExpress.XtraGrid.Views.Grid.MasterRowGetRelationNameEventArgs) Handles GridView1.MasterRowGetRelationDisplayCaption
        e.RelationName = "docRigs"

    End Sub

    ''' <summary>
    ''' The layout is saved only when the licence is accepted and not expired; otherwise a message
    ''' is shown and nothing is written. A check that throws leaves NotGenuine, which leads to the
    ''' message.
    ''' </summary>
    Private Sub tabCassa_HideCustomizationForm(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridView1.HideCustomizationForm
        Dim IsGenuineRes As IsGenuineResult = IsGenuineResult.NotGenuine

        Try
            IsGenuineRes = LicenseChecker.IsGenuine(20UI, 14UI, True, False)

        Catch ex As Exception

        End Try

        If GenuineChecker.IsAcceptedResult(IsGenuineRes) Then
            If GenuineChecker.IsDateExpired() Then
                MessageBox.Show(StringDecoder.GetString(1379118096), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(StringDecoder.GetString(1379118994), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub

        End If

        GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle(_layoutKey))

    End Sub

    ''' <summary>
    ''' The dialog is seeded with the current grid filter, and the licence is checked only after the
    ''' user presses OK. The edited criteria are applied only when the licence is accepted and
    ''' unexpired.
    ''' </summary>
    Private Sub cmdFiltra_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFiltra.Click
        Using filtraPer As New frmBASE_Filter
            filtraPer.SetGridControl(GridControl1)
            filtraPer.FilterControl1.FilterCriteria = GridView1.ActiveFilterCriteria

            If filtraPer.ShowDialog(Startup.GetMainMenu()) = System.Windows.Forms.DialogResult.OK Then
                Dim IsGenuineRes As IsGenuineResult = IsGenuineResult.NotGenuine

                Try
                    IsGenuineRes = LicenseChecker.IsGenuine(20UI, 14UI, True, False)

                Catch ex As Exception

                End Try

                If GenuineChecker.IsAcceptedResult(IsGenuineRes) Then
                    If GenuineChecker.IsDateExpired() Then
                        MessageBox.Show(StringDecoder.GetString(1379118888), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub

                    End If
                Else
                    MessageBox.Show(StringDecoder.GetString(1379118967), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub

                End If

                GridView1.ActiveFilterCriteria = filtraPer.FilterControl1.FilterCriteria

            End If
        End Using

    End Sub

    Private Sub GridLookUpEdit1_QueryPopUp(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles gueClienti.QueryPopUp
        Dim lle As GridLookUpEdit
        lle = CType(sender, GridLookUpEdit)

        ' The popup width follows the editor, so a 300-pixel editor gives a 296-pixel popup, and
        ' the height is kept.
        lle.Properties.PopupFormSize = New System.Drawing.Size(lle.Width - 4, lle.Properties.PopupFormSize.Height)

    End Sub

    ''' <summary>
    ''' Only two cases are handled: no focused row gives a warning, and a "Documento Cassa" gives an
    ''' information message. Any other document type does nothing.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim tmp As docTes
        tmp = AppUtilities.GetFocusedRowValue(Of docTes)(GridView1)

        If tmp Is Nothing Then
            XtraMessageBox.Show(StringDecoder.GetString(1379118767), StringDecoder.GetString(1379118736), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            If tmp.tipoDoc = "Documento Cassa" Then
                XtraMessageBox.Show(StringDecoder.GetString(1379118833), StringDecoder.GetString(1379118814), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Credit notes count negatively in the custom total. For example, documents of 100 and 50 plus
    ''' a credit note of 30 give 120.
    ''' </summary>
    Private Sub GridView1_CustomSummaryCalculate(ByVal sender As System.Object, ByVal e As DevExpress.Data.CustomSummaryEventArgs) Handles GridView1.CustomSummaryCalculate
        If e.SummaryProcess = DevExpress.Data.CustomSummaryProcess.Calculate Then
            If e.GetValue("tipoDoc") = "Nota Credito" Then
                e.TotalValue = e.TotalValue - e.FieldValue
            Else
                e.TotalValue = e.TotalValue + e.FieldValue
            End If
        End If
    End Sub

    ' gestisce la visualizzazione delle informazioni nel gruppo a seconda della
    ' tab selezionata
    Private Sub tabCassa_SelectedPageChanged(ByVal sender As Object, ByVal e As DevExpress.XtraLayout.LayoutTabPageChangedEventArgs) Handles TabbedControlGroup1.SelectedPageChanged
        ' Delete and filter are enabled only on the documents tab, and the articles tab requeries
        ' its data each time it is selected.
        Select Case e.Page.Name
            Case tabArticoli.Name
                cmdElimina.Enabled = False
                cmdFiltra.Enabled = False
                AggDatiArt()
            Case tabDocumenti.Name
                cmdElimina.Enabled = True
                cmdFiltra.Enabled = True
            Case tabCassa.Name
                cmdElimina.Enabled = False
                cmdFiltra.Enabled = False
        End Select

    End Sub

End Class
