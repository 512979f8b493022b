' Lets the user pick non-suppressed articles in a grid and send them to a label print form, either
' with the print button or with Enter in the search box. The first print builds a fresh in-memory
' XPO store, fills it with one record per selected article and opens the print form. Later prints
' while that form is open add only articles not already stored. Closing the form disposes the
' session, the data layer and the form, so the next print starts from an empty store. Applying a
' grid filter through the filter dialog also requires a passing license check.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class ArticleSelectionControl
    Implements IRunnable
    Dim sStatus As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine

    Dim mBloccato As Boolean = True

    ''' <summary>
    ''' The open print form, or Nothing when none is open; Enter handling and the print button test
    ''' it to choose between opening a form and adding to one.
    ''' </summary>
    Dim newOp As ArticleLabelPrintForm = Nothing
    ''' <summary>
    ''' One session is shared by both print branches, so the duplicate lookup in the adding branch
    ''' sees every record saved since the form opened.
    ''' </summary>
    Dim objSession As DevExpress.Xpo.Session = Nothing
    Dim dataLayer As DevExpress.Xpo.IDataLayer = Nothing

    Dim indexList As List(Of Integer) = Nothing

    Friend Sub New()
        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Set after InitializeComponent, so the grid only ever lists articles not suppressed.
        CType(Me.XpCollection1, DevExpress.Xpo.XPBaseCollection).Criteria = CriteriaOperator.Parse("IsNull(soppressa)")

    End Sub
    ''' <summary>
    ''' Each call replaces the data layer with a new empty in-memory store and creates its schema
    ''' through a short-lived session. This is why it only runs when no print form is open.
    ''' </summary>
    Private Sub CreateSampleData()

        Me.dataLayer = New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())
        Using session = New DevExpress.Xpo.Session(Me.dataLayer)
            Dim persistentTypes As Type() = New Type() {GetType(dati.stampaArticoli), _
            GetType(dati.reports)}

            session.UpdateSchema(GetType(dati.stampaArticoli).Assembly)
            session.CreateObjectTypeRecords()

        End Using
    End Sub




    Public Sub Execute() Implements IRunnable.Execute

    End Sub
    Private Sub Gestore_GridView1_KeyDown(sender As Object, e As KeyEventArgs) Handles SearchControl1.Properties.KeyDown

        ' Enter starts printing only when no form is open and rows are selected; e.Handled stops
        ' the key from also reaching the search box.
        If e.KeyCode = Keys.Enter Then
            If Me.newOp Is Nothing AndAlso Me.GridView1.SelectedRowsCount > 0 Then
                Me.cmdStampa_Click(sender, EventArgs.Empty)
                e.Handled = True
            End If

        End If

    End Sub
    Private Sub cmdStampa_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        If Me.GridView1.SelectedRowsCount < 1 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Selezionare 1 o piu' articoli da stampare")
            Exit Sub
        End If
        ' For example, printing three rows opens the form with three records, each with one label.
        ' Printing two more rows, one already present, finds that one by idArticolo and adds only
        ' the other.
        If (Me.newOp Is Nothing) Then

            Me.CreateSampleData()
            If Me.objSession Is Nothing Then
                Me.objSession = New DevExpress.Xpo.Session(Me.dataLayer)
            End If
            Dim xpcStampaArticoli As DevExpress.Xpo.XPCollection(Of dati.stampaArticoli) = New DevExpress.Xpo.XPCollection(Of dati.stampaArticoli)(objSession)
            For Each riga As Integer In Me.GridView1.GetSelectedRows()
                ' Rows that are not articolo instances, such as group rows, give Nothing from
                ' TryCast and are skipped.
                Dim art As articolo = TryCast(Me.GridView1.GetRow(riga), articolo)
                If art IsNot Nothing Then
                    Dim nuovoArticolo As New dati.stampaArticoli(objSession)
                    nuovoArticolo.idArticolo = art.idArticolo
                    nuovoArticolo.descrizione = art.descrizione
                    nuovoArticolo.listinoIvato = art.listinoIvato
                    nuovoArticolo.nEtichette = 1
                    nuovoArticolo.Save()

                    xpcStampaArticoli.Add(nuovoArticolo)
                End If
            Next

            Me.newOp = New ArticleLabelPrintForm(xpcStampaArticoli)
            AddHandler newOp.FormClosed, AddressOf chiudiFinestra
            Me.newOp.Show()
        Else
            For Each riga As Integer In Me.GridView1.GetSelectedRows()
                Dim art As articolo = TryCast(Me.GridView1.GetRow(riga), articolo)
                If art IsNot Nothing Then
                    If Me.objSession.FindObject(Of dati.stampaArticoli)(CriteriaOperator.Parse("idArticolo=?", art.idArticolo)) Is Nothing Then
                        Dim nuovoArticolo As New dati.stampaArticoli(objSession)
                        nuovoArticolo.idArticolo = art.idArticolo
                        nuovoArticolo.descrizione = art.descrizione
                        nuovoArticolo.listinoIvato = art.listinoIvato
                        nuovoArticolo.nEtichette = 1
                        nuovoArticolo.Save()

                        Me.newOp.AddArticle(nuovoArticolo)
                    End If
                End If
            Next
        End If


    End Sub
    Private Sub chiudiFinestra(sender As Object, e As FormClosedEventArgs)
        ' Each step runs inside the Try, so any failure breaks into the debugger only in test
        ' mode. After the Try, newOp is cleared in every case.
        Try
            RemoveHandler Me.newOp.FormClosed, AddressOf chiudiFinestra
            Me.objSession.Dispose()
            Me.objSession = Nothing
            Me.dataLayer.Dispose()
            Me.dataLayer = Nothing

            Me.newOp.Dispose()
        Catch ex As Exception
            If AppConfiguration.IsTestMode() Then
                Debugger.Break()
            End If
        End Try
        Me.newOp = Nothing
    End Sub
    Private Sub showFiltroGriglia(sender As Object, e As EventArgs) Handles cmdSeleziona.Click

        Dim frm As New synoTro.frmBASE_Filter()
        Try
            frm.SetGridControl(Me.GridControl1)
            frm.FilterControl1.FilterCriteria = Me.GridView1.ActiveFilterCriteria

            ' A failed license call leaves sStatus at NotGenuine, so an exception shows the
            ' invalid-license message. An accepted but expired result shows the other message. In
            ' both cases the chosen filter is discarded.
            If frm.ShowDialog(Startup.GetMainMenu()) = DialogResult.OK Then
                Dim sStatus As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
                Try
                    sStatus = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
                Catch ex As Exception

                End Try

                If GenuineChecker.IsAcceptedResult(sStatus) Then
                    If GenuineChecker.IsDateExpired() Then
                        MessageBox.Show("Prodotto non valido.", "Protezione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("Licenza non valida.", "Protezione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                Me.GridView1.ActiveFilterCriteria = frm.FilterControl1.FilterCriteria

            End If
        Finally
            ' The dialog is disposed whether it was accepted, cancelled or left early.
            frm.Dispose()
        End Try


    End Sub

End Class
