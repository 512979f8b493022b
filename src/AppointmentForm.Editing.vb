' Edits one scheduler appointment. It copies an appointment controller's values into editors, lets
' the user pick a customer and add article lines whose minutes push the end time forward, and
' writes everything back on save. The customer choice flows from LueCliente's key through
' ShowCustomerDetails into _selectedClient, which ValidateInput and SaveAppointment then read.
' Article lines are tmpAAs.tmpAA objects in Session1, shown through XpoDemo, and every add or
' remove re-sums their minutes into _counter and moves Fecha forward from HrCta. A depth counter
' (BeginLock, EndLock, IsLocked) keeps UpdateDisplayTimes from running while LoadAppointmentData
' fills the editors.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraScheduler
Imports DevExpress.XtraScheduler.UI
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.Data.Filtering
Imports synoTro.dradeTor

Partial Public NotInheritable Class AppointmentForm
    Inherits CenteredForm

#Region "Private Methods"


    ''' <summary>
    ''' _appointmentRows has to exist before LoadCustomerAutoComplete runs, because that method adds
    ''' an entry to it for each suggestion.
    ''' </summary>
    Private Sub OnFormLoad(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _appointmentRows = New XPCollection(Of testClass)(_dataSession, False)
        LoadCustomerAutoComplete()
    End Sub


    ''' <summary>
    ''' Fills Nombre's suggestions with each customer's numeric id and each non-blank tessera. For
    ''' every suggestion it also adds a testClass entry that pairs the same text with the customer's
    ''' gid. Clearing the custom source first keeps repeated calls from duplicating suggestions in
    ''' the list.
    ''' </summary>
    Private Sub LoadCustomerAutoComplete()

        Me.Nombre.MaskBox.AutoCompleteCustomSource.Clear()
        Me.Nombre.MaskBox.AutoCompleteSource = AutoCompleteSource.CustomSource
        Me.Nombre.MaskBox.AutoCompleteMode = AutoCompleteMode.SuggestAppend

        Dim cliCodes As IEnumerable(Of CompositeKey(Of Integer, Guid))
        Dim cliRes As IEnumerable(Of cliente)

        Using t = New XPCollection(Of cliente)(_dataSession)

            'Id Cliente search
            cliCodes = From cli In t Select New CompositeKey(Of Integer, Guid)(cli.idCliente, cli.gid)
            ' cliCodes is a deferred LINQ query over t, so it is enumerated here and again by the
            ' AddRange below, both inside the Using block while t is alive.
            For Each c In cliCodes
                _appointmentRows.Add(New testClass(_dataSession, c.Second, CStr(c.First)))
            Next
            ' Converting the Integer id to String gives plain decimal text, for example 1234
            ' becomes "1234", the same form ShowCustomerDetails writes into Nombre.
            Me.Nombre.MaskBox.AutoCompleteCustomSource.AddRange(cliCodes.Select(Function(s) CType(s.First, String)).ToArray)

            'Tessera search
            cliRes = From cli In t Where Not String.IsNullOrWhiteSpace(cli.tessera) Select cli
            ' Customers whose tessera is empty or whitespace were filtered out above, so no blank
            ' suggestion is added.
            For Each c In cliRes
                _appointmentRows.Add(New testClass(_dataSession, c.gid, c.tessera))
            Next
            Me.Nombre.MaskBox.AutoCompleteCustomSource.AddRange(cliRes.Select(Function(s) s.tessera).ToArray)

        End Using

    End Sub

    ''' <summary>
    ''' Replaces the session behind the article-line collection. The old Session1 is disposed,
    ''' XpoDemo is bound to the new one and reloaded. BeginUpdate and EndUpdate batch the grid's
    ''' redraw, and Finally guarantees EndUpdate even when the reload throws. Errors are swallowed
    ''' and shown only in test mode.
    ''' </summary>
    Friend Sub AssignSession(ByVal s As DevExpress.Xpo.Session)

        Me.EtQuery.BeginUpdate()
        Try
            Me.Session1.Dispose()
            Session1 = s

            Me.XpoDemo.Session = Session1
            Me.XpoDemo.LoadingEnabled = True
            Me.XpoDemo.Reload()

        Catch ex As Exception
            If AppConfiguration.IsTestMode() Then MsgBox(ex.Message)
        Finally
            Me.EtQuery.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' The lock is a nesting counter, so every BeginLock needs a matching EndLock, in this file
    ''' always inside Finally.
    ''' </summary>
    Protected Sub BeginLock()
        Me._lockDepth = _lockDepth + 1
    End Sub

    Protected Sub EndLock()
        ' The guard keeps the depth from going below zero, so an unmatched EndLock has no effect.
        If _lockDepth > 0 Then Me._lockDepth = _lockDepth - 1
    End Sub

    ''' <summary>
    ''' Copies controller values into the editors. The three editors get their Storage before Status
    ''' and Label are set from that storage. Setting LueCliente raises OnCustomerChanged while
    ''' _selectedClient may still be Nothing, so ShowCustomerDetails can run before the explicit
    ''' assignment further down.
    ''' </summary>
    Private Sub LoadAppointmentData()
        BeginLock()
        AppointmentStatus.Storage = _schedulerControl.Storage
        AppointmentLabel.Storage = _schedulerControl.Storage
        AppointmentResource.Storage = _schedulerControl.Storage

        Try
            If _appointmentController.GetEditedClient() Is Nothing Then
                LueCliente.EditValue = Nothing
            Else
                LueCliente.EditValue = _appointmentController.GetEditedClient().gid
                Nombre.EditValue = _appointmentController.GetEditedClient().idCliente

                _selectedClient = _appointmentController.GetEditedClient()
            End If

            ' StatusId and LabelId are used directly as indexes into the storage's Statuses and
            ' Labels collections, so they must be in range.
            AppointmentStatus.Status = GetAppointmentStorage().Statuses(_appointmentController.StatusId)
            AppointmentLabel.Label = GetAppointmentStorage().Labels(_appointmentController.LabelId)
            Notas.Text = _appointmentController.Description
        Finally
            EndLock()
        End Try
        ' HrCta is the start and Fecha the end: the designer's rule keeps HrCta <= Fecha.
        ' This rebuilds the same instant from date plus time-of-day ticks. The result's Kind is
        ' Unspecified.
        HrCta.DateTime = New DateTime(_appointmentController.DisplayStart.Date.Ticks + _appointmentController.DisplayStart.TimeOfDay.Ticks)
        ' Assigning HrCta raises EditValueChanged, which runs UpdateTotalMinutes. Setting Fecha
        ' afterwards therefore overwrites any end time that handler computed from lines already in
        ' XpoDemo.
        Fecha.DateTime = New DateTime(_appointmentController.DisplayEnd.Date.Ticks + _appointmentController.DisplayEnd.TimeOfDay.Ticks)
        AppointmentResource.ResourceId = _appointmentController.ResourceId
        ' By this point the lock from the Try block has been released, so UpdateDisplayTimes is
        ' not skipped unless a caller holds the lock.
        UpdateDisplayTimes()
    End Sub

    ''' <summary>
    ''' Returns at once while locked. Otherwise it takes the lock itself, so change handlers raised
    ''' by its own assignments see IsLocked as True.
    ''' </summary>
    Protected Sub UpdateDisplayTimes()
        If IsLocked() Then
            Return
        End If
        BeginLock()
        Try
            ' Building a DateTime from Ticks alone keeps the instant but sets Kind to Unspecified.
            HrCta.EditValue = New DateTime(_appointmentController.DisplayStart.Ticks)
            Fecha.EditValue = New DateTime(_appointmentController.DisplayEnd.Ticks)
        Finally
            EndLock()
        End Try
    End Sub

    ''' <summary>
    ''' Lets the controller decide the status from the current one and writes it back only when a
    ''' different object comes back, so an unchanged status raises no editor change.
    ''' </summary>
    Private Sub SyncStatus()
        Dim currentStatus As AppointmentStatus = AppointmentStatus.Status
        Dim newStatus As AppointmentStatus = _appointmentController.UpdateAppointmentStatus(currentStatus)
        If Not Object.ReferenceEquals(newStatus, currentStatus) Then
            AppointmentStatus.Status = newStatus
        End If
    End Sub


    ''' <summary>
    ''' Checks run in order: the validation provider's rules, then a required customer key, then
    ''' resolving _selectedClient from that key if nothing is cached. Both failures return False
    ''' without touching _selectedClient.
    ''' </summary>
    Private Function ValidateInput() As Boolean
        Dim success As Boolean = DxValidationProvider1.Validate()
        If Not success Then
            Return False
        End If
        If LueCliente.EditValue Is Nothing Then
            XtraMessageBox.Show(StringDecoder.GetString(1379121801), StringDecoder.GetString(1379106544), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            Return False
        End If

        If _selectedClient Is Nothing Then
            ' GetObjectByKey returns Nothing for an unknown key. In that case SaveAppointment
            ' keeps the controller's existing Subject.
            _selectedClient = _dataSession.GetObjectByKey(Of cliente)(LueCliente.EditValue)
        End If

        Return True
    End Function

    ''' <summary>
    ''' The order is validate, copy the editors into the controller, check for conflicts, then
    ''' apply. A conflict stops after the controller already holds the new values but before
    ''' ApplyChanges. DialogResult becomes OK only when ApplyChanges succeeds.
    ''' </summary>
    Private Sub SaveAppointment(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdImprimir1.Click
        If Not ValidateInput() Then Return
        If _selectedClient IsNot Nothing Then
            _appointmentController.Subject = _selectedClient.NomeCognome
        End If
        _appointmentController.SetStatus(AppointmentStatus.Status)
        _appointmentController.Description = Notas.Text
        _appointmentController.SetLabel(AppointmentLabel.Label)
        _appointmentController.ResourceId = AppointmentResource.ResourceId
        _appointmentController.DisplayStart = HrCta.DateTime

        _appointmentController.DisplayEnd = Fecha.DateTime

        _appointmentController.SetEditedClient(_selectedClient)
        If (Not _appointmentController.IsConflictResolved()) Then
            XtraMessageBox.Show(StringDecoder.GetString(1379106501), StringDecoder.GetString(1379106313), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Asterisk)
            Return
        End If
        Try
            _appointmentController.ApplyChanges()
            Me.DialogResult = System.Windows.Forms.DialogResult.OK

        Catch ee As DevExpress.Xpo.DB.Exceptions.LockingException
            Startup.GetMainMenu().GetNotificationForm().RefreshData2()
            Dim f = New ErrorReporter(StringDecoder.GetString(1379106400), ee, StringDecoder.GetString(1379106388))
            f.ShowErrorDialog(True)
        Catch ee As Exception
            Dim f = New ErrorReporter(StringDecoder.GetString(1379106400), ee, StringDecoder.GetString(1379099134))
            f.ShowErrorDialog(True)
        End Try
    End Sub

    Protected Function GetAppointmentStorage() As AppointmentStorage
        Return Me._schedulerControl.Storage.Appointments
    End Function

    Protected Function IsLocked() As Boolean
        Return _lockDepth > 0
    End Function

#End Region


#Region "Search"
    ''' <summary>
    ''' The id the dialog returns is looked up in _dataSession. An unknown id shows a warning
    ''' instead of adding a line, and the dialog is disposed in Finally whatever the outcome.
    ''' </summary>
    Private Sub OnVisualSearchClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificarCita.Click
        Dim visualSearch As New frmVisualSearch
        Try
            If visualSearch.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim art As articolo = Me._dataSession.GetObjectByKey(Of articolo)(visualSearch.selectedId)

                If art IsNot Nothing Then
                    AddArticleLine(art)
                Else
                    DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379098920), StringDecoder.GetString(1379098885), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)

                End If
            End If
        Finally
            visualSearch.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing in read-only mode. Otherwise it creates a line in Session1, saves it, shows it
    ''' through XpoDemo and recomputes the minutes. Resetting _multiplier to 1 afterwards makes a
    ''' quantity chosen in OnQuantityClick apply only to the next article added.
    ''' </summary>
    Private Sub AddArticleLine(ByVal articolo As articolo)
        If _isReadOnly Then Return

        Dim riga As tmpAAs.tmpAA
        riga = New tmpAAs.tmpAA(Me.Session1)
        riga.idArticolo = articolo.idArticolo
        riga.gidArticolo = articolo.gid
        riga.descrizione = articolo.descrizione
        riga.qta = Me._multiplier
        riga.minuti = articolo.minuti
        riga.Save()
        Me.XpoDemo.Add(riga)
        UpdateTotalMinutes()
        Me._multiplier = 1
    End Sub


    ''' <summary>
    ''' Asks for confirmation before looking at the focused row. If no row is focused it only shows
    ''' a message. Otherwise the line is deleted, taken out of XpoDemo and the total is recomputed.
    ''' </summary>
    Private Sub RemoveSelectedLine()
        If _isReadOnly Then Return

        If XtraMessageBox.Show(StringDecoder.GetString(1379121418), StringDecoder.GetString(1379098911), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim rigaDaEliminare As tmpAAs.tmpAA
            rigaDaEliminare = AppUtilities.GetFocusedRowValue(Of tmpAAs.tmpAA)(Me.GridView1)
            If rigaDaEliminare Is Nothing Then
                XtraMessageBox.Show(StringDecoder.GetString(1379099002), StringDecoder.GetString(1379098799), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Return
            End If
            rigaDaEliminare.Delete()
            Me.XpoDemo.Remove(rigaDaEliminare)
            UpdateTotalMinutes()
        End If
    End Sub

    Private Sub OnPreviewKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles EtQuery.PreviewKeyDown
        If e.KeyCode = Keys.Delete Then
            RemoveSelectedLine()
        End If
    End Sub

    Private Sub OnDeleteClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdLimpiar.Click
        RemoveSelectedLine()
    End Sub

    ''' <summary>
    ''' With no lines, _counter becomes 0 and Fecha is left unchanged. Otherwise Session1 evaluates
    ''' an aggregate criteria over the tmpAAs.tmpAA objects. If the evaluation fails, _counter
    ''' becomes 0 and ApplyExtraMinutes is skipped.
    ''' </summary>
    Private Sub UpdateTotalMinutes()
        If Me.XpoDemo.Count = 0 Then
            _counter = 0
        Else
            Try
                _counter = CInt(Session1.Evaluate(Of tmpAAs.tmpAA)(CriteriaOperator.Parse(StringDecoder.GetString(1379098764)), Nothing))
                ApplyExtraMinutes()
            Catch ex As Exception
                _counter = 0
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Fecha is set to HrCta plus _counter minutes. For example, HrCta 09:30 with _counter 45 gives
    ''' 10:15. A zero total leaves Fecha at its previous value.
    ''' </summary>
    Private Sub ApplyExtraMinutes()
        If _counter > 0 Then
            Me.Fecha.EditValue = DateAdd(DateInterval.Minute, _counter, CType(Me.HrCta.EditValue, Date))
        End If
    End Sub

    ''' <summary>
    ''' Cancelling the dialog resets the multiplier to 1, so only a confirmed quantity carries over
    ''' to the next added article.
    ''' </summary>
    Private Sub OnQuantityClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdBorrarCita.Click
        Using inserisciQuantita = New ArticleQuantityForm(String.Empty, "1")
            If inserisciQuantita.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Me._multiplier = inserisciQuantita.GetQuantity()
            Else
                Me._multiplier = 1
            End If
        End Using
    End Sub

    Private Sub OnArticleSearchClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdModificar.Click
        SearchArticle()
    End Sub

    ''' <summary>
    ''' Editing a grid cell or moving the start time both re-derive the end time from the line
    ''' minutes.
    ''' </summary>
    Private Sub OnRefreshTotals(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridView1.CellValueChanged, HrCta.EditValueChanged
        UpdateTotalMinutes()
    End Sub

    ''' <summary>
    ''' On OK the chosen gid becomes the key, which also raises OnCustomerChanged.
    ''' ShowCustomerDetails is then called directly. If either step throws, the key is cleared and
    ''' the details are blanked.
    ''' </summary>
    Private Sub SearchCustomer()

        Using search As New frmRicercaClienti()
            If search.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Try
                    Me.LueCliente.EditValue = search.gid
                    ShowCustomerDetails()

                Catch ex As Exception
                    Me.LueCliente.EditValue = Nothing
                    ShowCustomerDetails()
                End Try

            End If
        End Using
    End Sub

#End Region


    ''' <summary>
    ''' If LayoutControlMain is not a ContainerControl, the cast fails, c stays Nothing and the
    ''' article search runs as usual. The resource editor must hold a Guid for the conversion passed
    ''' to the search form.
    ''' </summary>
    Private Sub SearchArticle()
        If _isReadOnly Then Return

        Dim c As Control = Nothing
        Try
            c = CType(Me.LayoutControlMain, ContainerControl).ActiveControl
        Catch ex As InvalidCastException

        End Try

        If c IsNot Nothing Then
            ' When focus is in the customer key editor or inside Nombre, the same key opens the
            ' customer search instead of the article search.
            If c.Name = LueCliente.Name Or c.Parent.Name = Me.Nombre.Name Then
                SearchCustomer()
                Return
            End If
        End If

        Using searchForm As New frmRicercaArticoli(True, CType(Me.AppointmentResource.EditValue, Guid), False)
            If searchForm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                Dim art As articolo = Me._dataSession.GetObjectByKey(Of articolo)(searchForm.gid)

                If art IsNot Nothing Then AddArticleLine(art)
            End If
        End Using
    End Sub

    Private Sub OnArticleKeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.F8 Then
            SearchArticle()
            e.Handled = True
        End If
    End Sub

#Region "Cliente"
    ''' <summary>
    ''' Fills the customer panel from the customer matching the current key. The suspended amount is
    ''' shown only when it is above zero. If no customer matches, _selectedClient and all the text
    ''' fields are cleared.
    ''' </summary>
    Private Sub ShowCustomerDetails()
        Dim cliente As cliente = LoadCustomerByKey()
        If cliente IsNot Nothing Then
            Me._selectedClient = cliente
            Me.Nombre.Text = cliente.idCliente.ToString()
            Me.Recurso.Text = cliente.note
            If cliente.sospeso > 0 Then
                Me.LaySospeso.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
                Me.TxtSospeso.EditValue = cliente.sospeso
            Else
                Me.LaySospeso.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            End If

            ' The two thresholds differ. Zero or fewer recent appointments shows the placeholder
            ' text, while the no-show count shows the placeholder only when it is negative, so
            ' zero no-shows displays as "0".
            HnCita.Text = If(AppointmentQueries.CountRecentAppointments(cliente) <= 0, StringDecoder.GetString(1379134808), AppointmentQueries.CountRecentAppointments(cliente).ToString)
            HnTurno.Text = If(AppointmentQueries.CountRecentNoShows(cliente) < 0, StringDecoder.GetString(1379134808), AppointmentQueries.CountRecentNoShows(cliente).ToString)


            ' The criteria takes the customer as a parameter and sorts descending. With
            ' TopReturnedObjects set to 1, at most one document is loaded, and the collection is
            ' disposed in Finally.
            Dim coll As New XPCollection(Of docTes)(_selectedClient.Session, CriteriaOperator.Parse(StringDecoder.GetString(1379098782), _selectedClient), New SortProperty(StringDecoder.GetString(1379116502), DevExpress.Xpo.DB.SortingDirection.Descending))
            Try
                coll.TopReturnedObjects = 1
                coll.Load()
                If coll.Count = 1 Then

                    Me.Opcnl1.Text = coll(0).dataDoc.ToShortDateString
                    Me.Opcnl2.Text = If(coll(0).staff IsNot Nothing, coll(0).staff.nomeVisualizzato, String.Empty)
                Else
                    Me.Opcnl1.Text = String.Empty
                    Me.Opcnl2.Text = String.Empty
                End If

            Finally
                coll.Dispose()
            End Try


        Else
            Me._selectedClient = Nothing
            Me.Nombre.Text = String.Empty
            Me.Recurso.Text = String.Empty
            Me.Opcnl2.Text = String.Empty
            Me.Opcnl1.Text = String.Empty
            Me.HnCita.Text = String.Empty
            Me.HnTurno.Text = String.Empty
        End If

    End Sub

    ''' <summary>
    ''' Returns Nothing both for an unknown key and when the lookup throws, for example when the key
    ''' cannot serve as a cliente key.
    ''' </summary>
    Private Function LoadCustomerByKey() As cliente
        Dim cliente As cliente
        cliente = Nothing
        Try
            cliente = _dataSession.GetObjectByKey(Of cliente)(LueCliente.EditValue)
        Catch ex As Exception

        End Try
        Return cliente
    End Function

    ''' <summary>
    ''' Reloads the details only when no customer is cached or the key differs from the cached gid.
    ''' Converting a Nothing key to Guid gives Guid.Empty, so clearing the key also clears a cached
    ''' customer.
    ''' </summary>
    Private Sub OnCustomerChanged(sender As Object, e As EventArgs) Handles LueCliente.EditValueChanged
        If Me._selectedClient Is Nothing Then
            ShowCustomerDetails()
            Return
        End If
        If Me._selectedClient.gid <> CType(LueCliente.EditValue, Guid) Then
            ShowCustomerDetails()
        End If
    End Sub

    ''' <summary>
    ''' Serves as the save callback for ClientAccountForm. A record with an empty gid counts as new:
    ''' it gets a gid, a creation time and an idCliente from the counter. The counter is committed
    ''' only after CommitChanges succeeds. On failure a new record's gid goes back to Guid.Empty, so
    ''' a retry is still treated as new. The unit of work is disposed and cleared on every call, so
    ''' each save starts a fresh one.
    ''' </summary>
    Friend Sub SaveRecord(ByRef c As XPO_BASE, ByRef ok As Boolean)
        ok = False

        If _unitOfWork Is Nothing Then
            _unitOfWork = New UnitOfWork
        End If
        Dim rifArtArt As ConstantCounter = Nothing
        Dim nuovo As Boolean
        Try

            If c.gid = Guid.Empty Then
                c.gid = System.Guid.NewGuid()
                c.dataCreazione = Now
                nuovo = True
                rifArtArt = New ConstantCounter(_unitOfWork.DataLayer, StringDecoder.GetString(1379128403), StringDecoder.GetString(1379128413), Guid.Empty)
                ' Only a cliente can be created through this path; any other new XPO_BASE fails
                ' this cast and ends in the general handler.
                CType(c, cliente).idCliente = rifArtArt.Increment(False)
            End If

            c.dataUltimaModifica = Now
            c.Save()
            Me._unitOfWork.CommitChanges()

            If rifArtArt IsNot Nothing Then rifArtArt.Commit()
            ok = True
            Return
        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            If nuovo Then c.gid = Guid.Empty
            ok = False
            DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379129271), StringDecoder.GetString(1379129238), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)

            Return
        Catch ex As Exception
            If nuovo Then c.gid = Guid.Empty
            ok = False
            Dim f = New ErrorReporter(StringDecoder.GetString(1379129332), ex, StringDecoder.GetString(1379128200))
            f.ShowErrorDialog(True)

        Finally
            Me._unitOfWork.Dispose()
            Me._unitOfWork = Nothing
            If rifArtArt IsNot Nothing Then rifArtArt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Customers with an id below 100 are refused with a warning. Otherwise the account form edits
    ''' the customer inside a nested unit of work, and the details are refreshed only when that form
    ''' returns OK.
    ''' </summary>
    Private Sub OnOpenCustomerClick(sender As Object, e As EventArgs) Handles CmdImprimir.Click
        If _selectedClient IsNot Nothing Then

            If _selectedClient.idCliente < 100 Then
                DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379098862), StringDecoder.GetString(1379115235), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
                Return
            End If

            Using _dataSession.BeginNestedUnitOfWork()
                Using fcliente As New ClientAccountForm(_selectedClient, AddressOf SaveRecord)
                    If fcliente.ShowDialog(Me.ParentForm) = System.Windows.Forms.DialogResult.OK Then
                        ShowCustomerDetails()
                    End If
                End Using
            End Using
        End If

    End Sub

    ''' <summary>
    ''' Once the form is shown, focus goes to the customer-code box so typing starts there.
    ''' </summary>
    Private Sub OnNoteFocus(sender As Object, e As EventArgs) Handles Me.Shown
        Nombre.Focus()
    End Sub
#End Region

End Class
