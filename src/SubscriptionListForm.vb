' Lists subscription (abbonamento) records in a master grid fed from an XPO session, and restricts
' what the user may do according to a license check. The constructor runs the check once, sets
' IsDemo and configures the grid. In demo mode the source loads at most one object, the saved
' layout and filter editor are off, and adding is blocked when more than one record exists. Add
' and edit open a SubscriptionForm that calls back into SaveSubscription, which commits through
' the shared unitaDiLavoro field. Adding and layout saving repeat the license check before acting,
' while filtering reuses IsDemo.
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports synoTro.dradeTor

Public NotInheritable Class SubscriptionListForm
    ''' <summary>
    ''' Holds the constructor's license result; fxt_adAggiungi declares a local of the same name, so
    ''' that method neither reads nor changes this field.
    ''' </summary>
    Dim provaGenuine As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts True, so any path that does not reach an accepted, unexpired license leaves the form
    ''' in demo mode.
    ''' </summary>
    Dim IsDemo As Boolean = True
    ''' <summary>
    ''' Shared by SaveSubscription and fxt_adAggiornaDati; it is Nothing when no save or edit is
    ''' pending.
    ''' </summary>
    Dim unitaDiLavoro As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()
        InitializeComponent()

        ' Must stay before ConfigureGridView, which reads LayoutKey to restore the saved grid
        ' layout.
        Me.LayoutKey = StringDecoder.GetString(1379035911)

        UcGridCommands1.SetSearchClient(Me.MainGrid)

        'ESEMPIO
        Dim esitoGenuine As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            ' A thrown exception is handled as a NotGenuine result.
            esitoGenuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            esitoGenuine = IsGenuineResult.NotGenuine

            IsDemo = True
        End Try
        provaGenuine = esitoGenuine

        ' Only an accepted result with an unexpired date clears demo mode; an accepted but expired
        ' license and a rejected one both leave IsDemo True.
        If GenuineChecker.IsAcceptedResult(esitoGenuine) Then
            If Not GenuineChecker.IsDateExpired() Then
                IsDemo = False
            Else
                IsDemo = True
            End If
        End If

        ConfigureGridView(Me.MainView, IsDemo)
        Me.MainView.OptionsDetail.EnableMasterViewMode = True

        If IsDemo = True Then
            ' With one returned object the source cannot show the true total, so the count below
            ' is evaluated on the session instead.
            Me.SubscriptionSource.TopReturnedObjects = 1

            'ATTEnZIONE ADESSO VERIFICAME IN QUALCHE MODO CHE NON CE NE SIANO ALTRI
            Dim count As Integer = Integer.Parse(CStr(Me.Session1.Evaluate(Of abbonamento)(CriteriaOperator.Parse("count(gid)"), Nothing)))

            ' count(gid) with no criteria counts every stored abbonamento; with 3 stored rows the
            ' grid shows one, and adding is disabled with a message.
            If count > 1 Then
                UcGridCommands1.SetAddNewEnabled(False)
                XtraMessageBox.Show(StringDecoder.GetString(1379035928), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        'ESEMPIO DI COME SI EVITA LA MODIFICA QUANDO SI AVVIA LA FUNZIONE 

    End Sub

    Protected Friend Overrides Sub Execute()
        ' Dropping the identity map discards cached objects, so Reload reads current database
        ' values rather than cached instances.
        Me.Session1.DropIdentityMap()
        Me.SubscriptionSource.Reload()

        ' The Tick handler disables the timer again, so it fires once per Execute.
        RefreshTimer.Enabled = True
    End Sub

    ''' <summary>
    ''' Used as the save callback of SubscriptionForm; the result comes back through the ByRef flag,
    ''' which starts False so every unsuccessful path reports failure.
    ''' </summary>
    Friend Sub SaveSubscription(ByRef a_NewREC As XPO_BASE, ByRef a_RESULT As Boolean)
        a_RESULT = False


        If unitaDiLavoro Is Nothing Then
            ' When called during an edit, the unit of work the record was loaded into is already
            ' set; when adding, it is Nothing, so a nested unit of work of Session1 is started.
            unitaDiLavoro = Me.Session1.BeginNestedUnitOfWork
        End If

        Dim mineFresh As Boolean
        Try
            ' Guid.Empty marks a new record, as fxt_adAggiungi sets it; mineFresh remembers that
            ' this call assigned the key so a failure can undo it.
            If a_NewREC.gid = Guid.Empty Then
                'è nuovo
                a_NewREC.gid = Guid.NewGuid
                a_NewREC.dataCreazione = Date.Now
                mineFresh = True
            End If
            a_NewREC.dataUltimaModifica = Date.Now
            a_NewREC.Save()

            unitaDiLavoro.CommitChanges()

            a_RESULT = True
        Catch ex As Exception
            If mineFresh Then
                ' Restoring Guid.Empty lets a retry from the dialog treat the record as new again
                ' and stamp a fresh creation date.
                a_NewREC.gid = Guid.Empty
            End If
            a_RESULT = False
            Dim miViewResultMessage As New ErrorReporter("Errore in salvataggio", ex, StringDecoder.GetString(1379128200))

            miViewResultMessage.ShowErrorDialog(True)
        Finally
            ' The unit of work is kept after a failure so the dialog can retry in it; it is
            ' dropped after a successful commit, or by Edit once its dialog closes.
            If a_RESULT Then
                unitaDiLavoro.Dispose()
                unitaDiLavoro = Nothing
            End If

        End Try

    End Sub

    Private Sub fxt_adAggiungi() Handles UcGridCommands1.ClickbtnNew
        'ESEMPIO per impedire l'inserimento

        Dim provaGenuine As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            provaGenuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            'va dentro pure se gia in avvio non andava benissimo
        End Try

        ' An accepted, unexpired license adds without limit; an expired or rejected one is
        ' refused, with different messages, only when the source already holds at least one
        ' record, so with Count 0 creation still goes ahead.
        If GenuineChecker.IsAcceptedResult(provaGenuine) Then
            If GenuineChecker.IsDateExpired() Then
                If Me.SubscriptionSource.Count >= 1 Then
                    XtraMessageBox.Show(StringDecoder.GetString(1379035793), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
            'non faccio nulla ma lo carica coem se fosse ok commenta il tuo codice
        Else
            'non a bisogno di salvare ma devo segnalare l'errore a l'utente finale 
            If Me.SubscriptionSource.Count >= 1 Then
                XtraMessageBox.Show(StringDecoder.GetString(1379035651), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        ' Created in Session1 with an empty key so SaveSubscription handles it as new.
        Dim miaNuovaAbbonamento As New abbonamento(Me.Session1)
        miaNuovaAbbonamento.gid = Guid.Empty
        'ESEMPIO PASSANDO UN METODO DI AGGIORNAMENTO CHE VERRà CHIAMATO AL RITORNO CON LO SAVE Die.Save()
        'un methodo che come Session gli passi object dell' XPO ed una variabile It.RESULT che verrà rivalorizzata
        Using DIE As New SubscriptionForm(miaNuovaAbbonamento, AddressOf SaveSubscription)
            ' The record joins the grid only when the dialog closes with OK.
            If DIE.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Me.SubscriptionSource.Add(miaNuovaAbbonamento)
            End If
        End Using
    End Sub
    Private Sub fxt_adAggiornaDati() Handles UcGridCommands1.ClickbtnEdit
        Dim Record As abbonamento = Nothing
        Record = AppUtilities.GetFocusedRowValue(Of abbonamento)(Me.MainView)

        If Record Is Nothing Then
            XtraMessageBox.Show(StringDecoder.GetString(1379098799), StringDecoder.GetString(1379035742), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' Set before the dialog opens, so SaveSubscription commits through this unit of work; the
        ' record is loaded into it by key, keeping edits apart from the grid's objects until
        ' commit.
        unitaDiLavoro = New DevExpress.Xpo.UnitOfWork
        Dim RecordDaModificare As abbonamento = unitaDiLavoro.GetObjectByKey(Of abbonamento)(Record.gid)

        ' If the key is not found no dialog is shown, but the unit of work is still disposed
        ' below.
        If RecordDaModificare IsNot Nothing Then
            Using DIE As New SubscriptionForm(RecordDaModificare, AddressOf SaveSubscription)
                If DIE.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    Try
                        Me.Session1.DropIdentityMap()
                        Me.SubscriptionSource.Reload()
                    Catch ex As Exception
                        Dim miViewResultMessage As New ErrorReporter("Attenzione errore in ricaricamento dati senza salvare", ex, StringDecoder.GetString(1379128200))
                        miViewResultMessage.ShowErrorDialog(True)
                    End Try
                End If
            End Using
        End If

        ' SaveSubscription already disposes it after a successful save; this covers a cancelled
        ' dialog or a failed save.
        If unitaDiLavoro IsNot Nothing Then
            unitaDiLavoro.Dispose()
            unitaDiLavoro = Nothing
        End If
    End Sub

    Private Sub fxt_adCancella() Handles UcGridCommands1.ClickbtnDelete
        Dim RECORDelete As abbonamento = Nothing
        RECORDelete = AppUtilities.GetFocusedRowValue(Of abbonamento)(Me.MainView)
        If RECORDelete IsNot Nothing Then
            Dim mes As String = StringDecoder.GetString(1379127300)
            If XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379036661), mes, RECORDelete.descrizione), StringDecoder.GetString(1379036475), MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                ' Removing the object from the source drops the row from the grid without a
                ' reload.
                RECORDelete.Delete()

                Me.SubscriptionSource.Remove(RECORDelete)
            End If
        End If
    End Sub

    Private Sub fxt_adFormatta() Handles UcGridCommands1.ClickbtnFilter
        Using F As New frmBASE_Filter
            F.SetGridControl(Me.MainGrid)

            ' The dialog opens with the current filter, so the user edits it rather than starting
            ' empty.
            F.FilterControl1.FilterCriteria = Me.MainView.ActiveFilterCriteria

            If F.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                ' In demo mode the filter dialog can be used, but its result is discarded with a
                ' message.
                If IsDemo Then
                    XtraMessageBox.Show(StringDecoder.GetString(1379036437), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.MainView.ActiveFilterCriteria = F.FilterControl1.FilterCriteria
                End If
            End If
        End Using
    End Sub

    Private Sub permettiModifica(ByVal a_bValue As Boolean) Handles UcGridCommands1.CheckLocked
        ' True locks both the master and detail views; the master view starts locked from
        ' ConfigureGridView.
        Me.MainView.OptionsBehavior.ReadOnly = a_bValue
        Me.DetailView.OptionsBehavior.ReadOnly = a_bValue

    End Sub

    ''' <summary>
    ''' Attached only by fxt_adPersonalizza; on refusal it returns before RemoveHandler, so it stays
    ''' attached and runs again the next time the customization form hides.
    ''' </summary>
    Private Sub MainView_HideCustomizationForm(sender As Object, e As EventArgs)
        Dim esitoGenuine As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            esitoGenuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If GenuineChecker.IsAcceptedResult(esitoGenuine) Then
            If GenuineChecker.IsDateExpired() Then
                XtraMessageBox.Show(StringDecoder.GetString(1379118096), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            XtraMessageBox.Show(StringDecoder.GetString(1379118994), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The key comes from the same string as LayoutKey, so ConfigureGridView restores this
        ' layout in a later session.
        Me.MainView.SaveLayoutToRegistry(AppConfiguration.FormatTitle(StringDecoder.GetString(1379035911)))
        RemoveHandler Me.MainView.HideCustomizationForm, AddressOf MainView_HideCustomizationForm
    End Sub

    Private Sub fxt_adPersonalizza() Handles UcGridCommands1.ClickbtnCustomize
        Me.MainView.ShowCustomization()
        ' RemoveHandler does nothing when the handler is not attached, so removing before adding
        ' keeps exactly one attachment even after repeated clicks.
        RemoveHandler Me.MainView.HideCustomizationForm, AddressOf MainView_HideCustomizationForm
        AddHandler Me.MainView.HideCustomizationForm, AddressOf MainView_HideCustomizationForm
    End Sub

    Private Sub MainView_RowUpdated(sender As Object, e As RowObjectEventArgs) Handles MainView.RowUpdated
        Dim riga As abbonamento = DirectCast(e.Row, abbonamento)
        ' Every row edited in the grid gets a new modification time and is saved straight away.
        riga.dataUltimaModifica = DateTime.Now
        riga.Save()
    End Sub

    Private Sub RefreshTimer_Tick(sender As Object, e As EventArgs) Handles RefreshTimer.Tick
        'ESEMPIO SE SI è MODIFICATO QUALCHE RIGA IMPEDISCO LE MODIFICHE PER UN TIMER
        RefreshTimer.Enabled = False

        '-------
        Me.MainView.OptionsBehavior.ReadOnly = False
        Me.MainView.OptionsBehavior.ReadOnly = True
        '-------
        'su il grid master che contiene subtable disabilita editing cliccando double-click
    End Sub

    'FILTRI O ALTRE INIZIALIZZAZIONI PER LOAD FORM
    Protected Friend Shadows Sub ConfigureGridView(ByVal myGrid As GridView, ByVal IsDemo As Boolean)
        ' The grid always starts read-only; editing is enabled only through CheckLocked.
        myGrid.OptionsBehavior.ReadOnly = True

        'Personalizzazioni della Grid--------------------------------------------- 

        If Not IsDemo Then
            ' Only a full license restores the saved layout and allows the filter editor.
            myGrid.RestoreLayoutFromRegistry(AppConfiguration.FormatTitle(LayoutKey))
            myGrid.OptionsFilter.AllowFilterEditor = True
        Else
            myGrid.OptionsFilter.AllowFilterEditor = False
        End If


        '------------------
        myGrid.Columns.Item("gid").Visible = False
        myGrid.Columns.Item("gid").OptionsColumn.ShowInCustomizationForm = False
        myGrid.Columns.Item("gid").OptionsColumn.ShowInExpressionEditor = False
        '------------------

        myGrid.Columns.Item(StringDecoder.GetString(1379102522)).OptionsColumn.ReadOnly = True
        ' Both columns stay read-only even when the view itself is made editable.
        myGrid.Columns.Item(StringDecoder.GetString(1379102580)).OptionsColumn.ReadOnly = True

    End Sub

End Class
