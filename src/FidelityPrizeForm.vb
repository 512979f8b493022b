' Lists fidelity prizes in a grid and lets the user add, edit, delete, filter, print and customize
' them. The constructor checks the licence once and stores whether the panel runs in demo mode;
' that flag later caps article loading, blocks adding more prizes, blocks filtering, and gates
' layout saving. Add and edit open PremioEditForm with SaveRecord as its save callback, and
' oCurrentUow is the unit of work those handlers share with it. Edits made directly in the grid
' stamp the modification date and save at once.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports synoTro.dradeTor
Imports DevExpress.Utils
Imports DevExpress.Xpo

Public NotInheritable Class FidelityPrizeForm
    Inherits DataGridPanel

    Dim mGenuineResult As IsGenuineResult = IsGenuineResult.NotGenuine

    ''' <summary>
    ''' Starts True, so a rejected or failed licence check leaves demo mode on.
    ''' </summary>
    Dim oIsFreeVersion As Boolean = True

    ''' <summary>
    ''' Nothing when no unit of work is pending. EditRecord sets it, SaveRecord commits through it,
    ''' and the add and edit handlers dispose it afterwards.
    ''' </summary>
    Private oCurrentUow As UnitOfWork = Nothing

    Public Sub New()
        MyBase.New()

        ' Aggiunge chiamate al Progettista.
        InitializeComponent()

        ' Aggiungere qualsiasi inizializzazione dopo la chiamata a InitializeComponent().
        Me.LayoutKey = ""

        Me.UcGridCommands1.SetSearchClient(GridControl)

        Dim result As IsGenuineResult = IsGenuineResult.NotGenuine

        Try
            ' Any exception from the check counts as NotGenuine, so the panel opens in demo mode
            ' instead of failing.
            result = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            result = IsGenuineResult.NotGenuine
        End Try

        mGenuineResult = result

        ' Demo mode is turned off only for an accepted result whose date has not expired. An
        ' unaccepted result skips this block and keeps the initial True.
        If GenuineChecker.IsAcceptedResult(result) Then
            If Not GenuineChecker.IsDateExpired() Then
                oIsFreeVersion = False
            Else
                oIsFreeVersion = True
            End If
        End If

        ' The grid is configured only after the mode is known, because the mode is passed in.
        ConfigureGridView(GridView, oIsFreeVersion)

        ' The article criteria are set before the first Execute loads the collection.
        ArticleCollection.Criteria = ArticleStock.BuildKnownCodeCriteria()

    End Sub

    Protected Friend Overrides Sub Execute()

        ' Dropping cached objects makes both reloads read current rows.
        Session1.DropIdentityMap()

        PrizeCollection.Reload()
        ArticleCollection.Reload()

        If oIsFreeVersion Then

            ' In demo mode articles are capped at 100, and the second reload applies the cap.
            ArticleCollection.TopReturnedObjects = 100

            ArticleCollection.Reload()

            ' With zero prizes the Add button stays enabled. With one or more, the user sees the
            ' one-prize limit and Add is disabled.
            If PrizeCollection.Count >= 1 Then
                XtraMessageBox.Show("Modalità non registrata." & vbNewLine & "Il test può comprendere al massimo 1 premi.", "Versione dimostrativa", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.UcGridCommands1.SetAddNewEnabled(False)
            End If

        End If

    End Sub


    ''' <summary>
    ''' Callback used by the edit dialog. It commits through the unit of work opened by EditRecord,
    ''' or opens a nested one on the collection's session when none is pending. A successful save
    ''' disposes and clears it; a failed one keeps it, so a retry saves through the same one.
    ''' </summary>
    Friend Sub SaveRecord(ByRef p_record As XPO_BASE, ByRef p_result As Boolean)

        p_result = False

        If oCurrentUow Is Nothing Then oCurrentUow = PrizeCollection.Session.BeginNestedUnitOfWork()

        Dim oNew As Boolean

        Try

            ' An empty gid marks a new record. oNew lets a failed save restore Guid.Empty, so a
            ' retry is treated as new again and gets a fresh gid and creation date.
            If p_record.gid = Guid.Empty Then
                p_record.gid = Guid.NewGuid
                p_record.dataCreazione = Date.Now
                oNew = True
            End If

            p_record.dataUltimaModifica = Date.Now
            p_record.Save()

            ' p_result turns True only after the commit succeeds, so any exception reports failure
            ' to the dialog.
            oCurrentUow.CommitChanges()

            p_result = True
            oCurrentUow.Dispose()
            oCurrentUow = Nothing

        Catch ex As Exception

            If oNew Then
                p_record.gid = Guid.Empty
            End If

            p_result = False

            With New ErrorReporter(CLS_MESSAGGI.MSG_ERR_INASPETTATO, ex, "")
                .ShowErrorDialog(True)
            End With
        End Try

    End Sub

    Private Sub AddNew() Handles UcGridCommands1.ClickbtnNew

        ' AddNew opens no unit of work, so SaveRecord begins a nested one for this record.
        Dim oFidelity As New fidelityPremio(Session1)

        Using oFrm As New PremioEditForm(oFidelity, AddressOf SaveRecord)

            If oFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Try
                    ' After OK the prize is saved in Session1 and added before the reload.
                    oFidelity.Save()

                    PrizeCollection.Add(oFidelity)
                    PrizeCollection.Reload()

                Catch ex As Exception
                    Dim d As New ErrorReporter(CLS_MESSAGGI.MSG_ERR_INASPETTATO, ex, "")
                    d.ShowErrorDialog(True)
                End Try

            End If

        End Using
        ' Disposes a unit of work left pending, for example after a failed save followed by
        ' Cancel, so the next add or edit does not reuse it.
        If oCurrentUow IsNot Nothing Then oCurrentUow.Dispose() : oCurrentUow = Nothing


    End Sub

    Private Sub EditRecord() Handles UcGridCommands1.ClickbtnEdit

        Dim oFidelity As fidelityPremio

        Dim oPremio As fidelityPremio = AppUtilities.GetFocusedRowValue(Of fidelityPremio)(GridView)

        oFidelity = oPremio

        If oFidelity Is Nothing Then
            XtraMessageBox.Show("Selezionare un premio da modificare.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The row is fetched again by gid into its own unit of work, so the dialog edits a copy
        ' and not the grid's object.
        oCurrentUow = New UnitOfWork

        oFidelity = oCurrentUow.GetObjectByKey(Of fidelityPremio)(oPremio.gid)

        Using oFrm As New PremioEditForm(oFidelity, AddressOf SaveRecord)

            If oFrm.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Try
                    ' Saved in another unit of work: cached objects are dropped so the grid shows it.
                    Session1.DropIdentityMap()
                    PrizeCollection.Reload()

                Catch ex As Exception
                    Dim d As New ErrorReporter(CLS_MESSAGGI.MSG_ERR_INASPETTATO, ex, "")
                    d.ShowErrorDialog(True)
                End Try

            End If

        End Using
        ' Without this, a later AddNew would commit through this edit's unit of work.
        If oCurrentUow IsNot Nothing Then oCurrentUow.Dispose() : oCurrentUow = Nothing

    End Sub

    Private Sub DeleteRecord() Handles UcGridCommands1.ClickbtnDelete

        Dim oFidelity As fidelityPremio

        Dim oPremio As fidelityPremio = AppUtilities.GetFocusedRowValue(Of fidelityPremio)(GridView)

        oFidelity = oPremio

        ' With no focused row nothing happens, unlike EditRecord, which shows a message.
        If oFidelity IsNot Nothing Then

            If MessageBox.Show(String.Format("Sei sicuro di voler eliminare il premio {0}?",
                                             oFidelity.descrizione),
                               "Conferma eliminazione", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                Try
                    oFidelity.Delete()
                    PrizeCollection.Reload()
                Catch ex As Exception
                    Dim d As New ErrorReporter("Eliminazione non riuscita.", ex, "")
                    d.ShowErrorDialog(True)
                End Try
            End If


        End If

    End Sub

    Private Sub PrintPREVIEW() Handles UcGridCommands1.ClickbtnPrint

        ' When printing is unavailable, nothing is shown.
        If Me.GridControl.IsPrintingAvailable Then
            Me.GridControl.ShowRibbonPrintPreview()
        End If

    End Sub

    Private Sub FilterDATA() Handles UcGridCommands1.ClickbtnFilter

        Using oFrmFilter As New frmBASE_Filter
            oFrmFilter.SetGridControl(GridControl)
            oFrmFilter.FilterControl1.FilterCriteria = GridView.ActiveFilterCriteria
            ' In demo mode the dialog still opens, but on OK the grid filter is left unchanged.
            If oFrmFilter.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                If oIsFreeVersion Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Funzione non attivata in questa versione dimostrativa", "Versione dimostrativa", MessageBoxButtons.OK, MessageBoxIcon.Information)

                Else
                    GridView.ActiveFilterCriteria = oFrmFilter.FilterControl1.FilterCriteria
                End If

            End If
        End Using

    End Sub

    Private Sub AbilitaControlli(ByVal p_enable As Boolean) Handles UcGridCommands1.CheckLocked

        ' A True value makes the grid read-only.
        GridView.OptionsBehavior.ReadOnly = p_enable

    End Sub

    ''' <summary>
    ''' Runs when the customization form closes, and rechecks the licence each time. If the check
    ''' throws, the result stays NotGenuine and the not-registered message appears.
    ''' </summary>
    Private Sub RESET_FORMAT(sender As Object, e As System.EventArgs)

        Dim result As IsGenuineResult = IsGenuineResult.NotGenuine

        Try
            result = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception

        End Try

        If GenuineChecker.IsAcceptedResult(result) Then
            If GenuineChecker.IsDateExpired() Then
                MessageBox.Show("Ripristino disabilitato in modalità versione dimostrativa", "Ripristino", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show("Versione non registrata" & vbNewLine & "Impossibile ripristinare", "Ripristino", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        ' The layout is saved only with an accepted, unexpired licence, under the key derived from
        ' LayoutKey.
        GridView.SaveLayoutToRegistry(AppConfiguration.FormatTitle(LayoutKey))

        ' On the early exits the handler stays attached until FORMAT replaces it.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf RESET_FORMAT

    End Sub

    Private Sub FORMAT() Handles UcGridCommands1.ClickbtnCustomize

        Me.GridView.ShowCustomization()

        ' Removing before adding keeps a single subscription, so repeated Customize clicks do not
        ' save the layout more than once.
        RemoveHandler Me.GridView.HideCustomizationForm, AddressOf RESET_FORMAT
        AddHandler Me.GridView.HideCustomizationForm, AddressOf RESET_FORMAT

    End Sub

    Private Sub EditingDocument(sender As Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView.RowUpdated

        ' A row of any other type would throw on this cast.
        Dim oFidelity = CType(e.Row, fidelityPremio)

        oFidelity.dataUltimaModifica = Date.Now

        ' Saves directly in the grid's session without SaveRecord, so gid and creation date are
        ' left unchanged.
        oFidelity.Save()

    End Sub

End Class
