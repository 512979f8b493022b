' Runs the appointment scheduler window. It keeps display settings under the "Appuntamenti"
' section, applies them to the scheduler views, and saves appointments inserted, changed or
' deleted through SchedulerStorage1 as appuntamento objects. When the edit form opens, the
' appointment's linked articles are copied into a temporary in-memory XPO store
' (xpoDataLayer/xpoSession). The form receives that session, and the insert and change handlers
' turn its contents back into appuntamentoArticoli rows before the store is disposed. Closing by
' the user only hides the window, and showing it again reloads data and reapplies settings.
Imports synoTro.dradeTor
Imports DevExpress.XtraScheduler
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo.DB.Exceptions

Partial Public NotInheritable Class SchedulerMainForm

    ''' <summary>
    ''' Each of these delegates carries the gid of the affected appointment, so subscribers can look
    ''' the record up in their own session.
    ''' </summary>
    Friend Delegate Sub AppointmentInsertedHandler(ByVal value As Guid)
    Public Delegate Sub FormClosedHandler()
    Public Delegate Sub AppointmentChangedHandler(ByVal value As Guid)
    Public Delegate Sub AppointmentDeletedHandler(ByVal value As Guid)

    ''' <summary>
    ''' These two fields hold the temporary in-memory store for the articles being edited. They
    ''' exist only while an edit form is open, and handlers test xpoSession for Nothing to know
    ''' whether article data is available.
    ''' </summary>
    Private xpoDataLayer As DevExpress.Xpo.IDataLayer = Nothing
    Private xpoSession As DevExpress.Xpo.Session

    Friend Event AppuntamentoAdded As AppointmentInsertedHandler

    ''' <summary>
    ''' This is the form that other code registers through SetOwnerForm. When it is set, edit
    ''' dialogs are parented to the main menu instead of this window, and it is cleared whenever an
    ''' appointment form closes.
    ''' </summary>
    Private refForm As System.Windows.Forms.Form = Nothing

    Dim resultCheckSoftware As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
    ''' <summary>
    ''' The default is True, so the appointment cap in the Load handler applies unless the license
    ''' check below explicitly turns it off.
    ''' </summary>
    Dim codeCheckOK As Boolean = True

    Public Event AppuntamentoChanged As AppointmentChangedHandler
    Public Event AppuntamentoDeleted As AppointmentDeletedHandler
    Public Event changedReference As FormClosedHandler

    Friend Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' A zero-length interval at the current time moves the active view to today.
        Me.SchedulerControl1.ActiveView.GotoTimeInterval(New TimeInterval(Date.Now, Date.Now))

        Me.Ribbon.SelectedPage = Me.HomeRibbonPage1
        setDefaultTwoColumns()

    End Sub


#Region "Settings"
    ''' <summary>
    ''' The value is read from the "selectedResources" key, falling back to 124 when unset.
    ''' setDefaultTwoColumns casts it to WeekDays, so it is stored as an integer flag value.
    ''' </summary>
    Public Shared Function GetWorkWeekDays() As Integer
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()

        Dim ris As Integer = 124

        ris = setts.getValue("selectedResources", ris, "Appuntamenti")
        Return ris
    End Function
    Public Shared Sub SetWorkWeekDays(ByVal value As Integer)
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        ' Values are stored as strings, and getValue converts them back to the type of the
        ' supplied default.
        setts.setValue("selectedResources", CStr(value), "Appuntamenti")
    End Sub

    ''' <summary>
    ''' The default goes through TimeSpan.Parse and back to text, so an unset setting returns
    ''' "09:30:00". Callers parse the result again with TimeSpan.Parse, so a stored value must stay
    ''' in TimeSpan format.
    ''' </summary>
    Public Shared Function GetWorkDayStart() As String
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()

        'Inizio timeline 09:30:00.000
        Dim ts As String = TimeSpan.Parse("09:30:00.000").ToString

        ts = setts.getValue("TimeLineStartVisibleTime", ts, "Appuntamenti")
        Return ts
    End Function

    Public Shared Sub SetWorkDayStart(ByVal vaue As String)
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        setts.setValue("TimeLineStartVisibleTime", vaue, "Appuntamenti")
    End Sub

    Public Shared Function GetWorkDayEnd() As String
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()

        'Fine timeline 18:30:00.000
        Dim ts As String = TimeSpan.Parse("18:30:00.000").ToString

        ts = setts.getValue("TimeLineEndVisibleTime", ts, "Appuntamenti")
        Return ts
    End Function

    Public Shared Sub SetWorkDayEnd(ByVal vaue As String)
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        setts.setValue("TimeLineEndVisibleTime", vaue, "Appuntamenti")
    End Sub



    ''' <summary>
    ''' When True, QueryWorkTime reports one continuous work interval. When False, it splits the day
    ''' around the lunch break.
    ''' </summary>
    Public Shared Function GetUseDefaultWorkTime() As Boolean
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()

        Dim ris As Boolean = True

        ris = setts.getValue("ShowWorkOnly", ris, "Appuntamenti")
        Return ris
    End Function

    Public Shared Sub SetUseDefaultWorkTime(ByVal value As Boolean)
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        setts.setValue("ShowWorkOnly", CStr(value), "Appuntamenti")
    End Sub


    Public Shared Function GetLunchStart() As String
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()

        'Inizio pausa 14:00:00.000
        Dim ts As String = TimeSpan.Parse("14:00:00.000").ToString

        ts = setts.getValue("LunchBreakStart", ts, "Appuntamenti")
        Return ts
    End Function

    Public Shared Sub SetLunchStart(ByVal value As String)
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        setts.setValue("LunchBreakStart", value, "Appuntamenti")
    End Sub

    ''' <summary>
    ''' The default end of the break is 18:00. With the other defaults, the afternoon work interval
    ''' is therefore 18:00 to 18:30.
    ''' </summary>
    Public Shared Function GetLunchEnd() As String
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()

        'Fine pausa
        Dim ts As String = TimeSpan.Parse("18:00:00.000").ToString

        ts = setts.getValue("LunchBreakEnd", ts, "Appuntamenti")
        Return ts
    End Function

    Public Shared Sub SetLunchEnd(ByVal value As String)
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        setts.setValue("LunchBreakEnd", value, "Appuntamenti")
    End Sub

    ''' <summary>
    ''' The value is stored under the "workView" key. It seeds the spin editor, whose change handler
    ''' applies it to both the day and work-week views.
    ''' </summary>
    Public Shared Function GetResourcesPerPage() As Integer
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()

        Dim ris As Integer = 2

        ris = setts.getValue("workView", ris, "Appuntamenti")
        Return ris
    End Function
    Public Shared Sub SetResourcesPerPage(ByVal value As Integer)
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        setts.setValue("workView", CStr(value), "Appuntamenti")
    End Sub


    ''' <summary>
    ''' The value is stored under the "SalaAttenzione" key. When True, setDefaultTwoColumns narrows
    ''' the visible time of the day views to the work day plus a margin.
    ''' </summary>
    Public Shared Function GetVisibleTimeLimited() As Boolean
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim ris As Boolean = False

        ris = setts.getValue("SalaAttenzione", ris, "Appuntamenti")
        Return ris
    End Function

    Public Shared Sub SetVisibleTimeLimited(ByVal value As Boolean)
        Dim setts As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        setts.setValue("SalaAttenzione", CStr(value), "Appuntamenti")
    End Sub

#End Region

    'Impostazione della modalità di visualizzazione a due colonne
    Private Sub setDefaultTwoColumns()

        ' The constructor calls this, and so does every re-show of the window, so edited settings
        ' take effect the next time the window becomes visible.
        With Me.SchedulerControl1
            Try
                ' BeginUpdate batches the clear-and-add of work days into a single change
                ' notification. Finally pairs it with EndUpdate, even when a stored value fails to
                ' parse.
                .WorkDays.BeginUpdate()
                .WorkDays.Clear()
                .WorkDays.Add(CType(GetWorkWeekDays(), WeekDays))

                spnNumVisibleResources.EditValue = GetResourcesPerPage()

                ' The view is padded by 30 minutes on each side. With the defaults, 09:30 minus 30
                ' minutes gives 09:00 and 18:30 plus 30 minutes gives 19:00.
                If GetVisibleTimeLimited() = True Then
                    ' If parsing throws, the empty Catch swallows the exception and the remaining
                    ' assignments are skipped, leaving the earlier visible-time values in place.
                    .DayView.VisibleTime.Start = TimeSpan.Parse(GetWorkDayStart).Add(TimeSpan.FromMinutes(-30))
                    .DayView.VisibleTime.End = TimeSpan.Parse(GetWorkDayEnd).Add(TimeSpan.FromMinutes(30))
                    .WorkWeekView.VisibleTime.Start = TimeSpan.Parse(GetWorkDayStart).Add(TimeSpan.FromMinutes(-30))
                    .WorkWeekView.VisibleTime.End = TimeSpan.Parse(GetWorkDayEnd).Add(TimeSpan.FromMinutes(30))
                End If
            Catch ex As Exception
            Finally
                .WorkDays.EndUpdate()
            End Try
        End With
    End Sub

    Private Sub SchedulerMainForm_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A user close is cancelled and turned into a hide, so the form and its sessions survive
        ' for reuse. Any other close reason lets the form close for real.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        Else
            e.Cancel = False
        End If
    End Sub

    Private Sub SchedulerMainForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Any exception from the check is treated as NotGenuine.
            resultCheckSoftware = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            resultCheckSoftware = synoTro.IsGenuineResult.NotGenuine
        End Try

        ' The cap stays on unless the result is accepted and IsDateExpired returns False.
        If GenuineChecker.IsAcceptedResult(resultCheckSoftware) Then
            If Not GenuineChecker.IsDateExpired() Then
                codeCheckOK = False
            Else
                codeCheckOK = True
            End If
        End If

        If codeCheckOK Then
            ' A separate Session is used, so this count does not load objects into Session1.
            ' SelectDeleted also counts deleted appointments toward the limit of 15.
            Using checkSession As New DevExpress.Xpo.Session()
                Using coll As New XPCollection(Of appuntamento)(checkSession)
                    coll.SelectDeleted = True
                    coll.Load()
                    If coll.Count > 15 Then
                        ' Only creation is blocked; existing appointments can still be opened and
                        ' changed.
                        Me.SchedulerControl1.OptionsCustomization.AllowAppointmentCreate = UsedAppointmentType.None
                        XtraMessageBox.Show("Versione di prova: è stato raggiunto il numero massimo di appuntamenti.", "dradeTor", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    End If
                End Using
            End Using
        End If
    End Sub

#Region "TmpAAs"

    Private Sub createTmpAAs()

        ' Each call replaces the layer with a fresh, empty in-memory store, so the temporary
        ' article rows never mix between edits.
        Me.xpoDataLayer = New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore())
        Using tmpSession As DevExpress.Xpo.Session = New DevExpress.Xpo.Session(Me.xpoDataLayer)
            ' The schema and type records are set up through a short-lived session. The long-lived
            ' xpoSession is then opened on the same layer.
            tmpSession.UpdateSchema(GetType(synoTro.tmpAAs.tmpAA))
            tmpSession.CreateObjectTypeRecords()

            ' Any previous temporary session is disposed first, so only one is open at a time.
            If Not Me.xpoSession Is Nothing Then
                Me.xpoSession.Dispose()
                Me.xpoSession = Nothing
            End If

            Me.xpoSession = New DevExpress.Xpo.Session(Me.xpoDataLayer)
            Me.xpoSession.Connect()
        End Using

    End Sub

    Private Sub disposeTmpAAS()

        ' The session is released before the data layer it runs on. Both fields are reset to
        ' Nothing, which turns off article handling in the storage event handlers.
        If Not Me.xpoSession Is Nothing Then
            Me.xpoSession.Disconnect()
            Me.xpoSession.Dispose()
            Me.xpoSession = Nothing
        End If
        If Not Me.xpoDataLayer Is Nothing Then
            Me.xpoDataLayer.Dispose()
            Me.xpoDataLayer = Nothing
        End If

    End Sub
#End Region

#Region "Articoli"
    Private Sub saveArticoli(ByRef app As appuntamento)

        ' The articles are read from the temporary session, while the new link rows are created in
        ' app.Session, so the rows are saved along with the appointment.
        Using coll As XPCollection(Of synoTro.tmpAAs.tmpAA) = New XPCollection(Of synoTro.tmpAAs.tmpAA)(Me.xpoSession)
            Dim tmpAA As synoTro.tmpAAs.tmpAA
            For Each tmpAA In coll

                ' The lookup uses the gid copied when the form was opened. A gid with no matching
                ' articolo in the appointment's session is skipped silently.
                Dim art As articolo = app.Session.GetObjectByKey(Of articolo)(tmpAA.gidArticolo)
                If Not art Is Nothing Then

                    Dim appArt As appuntamentoArticoli = New appuntamentoArticoli(app.Session)
                    appArt.articolo = art
                    appArt.appuntamento = app
                    appArt.qta = tmpAA.qta
                    appArt.Save()

                    ' Adding the row to the association collection as well keeps the in-memory
                    ' appointment in step without a reload.
                    app.appuntamentoArticolis.Add(appArt)

                End If
            Next
        End Using
    End Sub


#End Region

#Region "Eventi"
    'Evento on Insert
    Private Sub SchedulerStorage1_AppointmentsInserted(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsInserted


        Dim objApp As DevExpress.XtraScheduler.Appointment
        ' One event can carry several appointments, and each is handled on its own.
        For Each objApp In e.Objects

            ' GetSourceObject returns the bound XPO object behind the scheduler appointment.
            ' Anything that is not an appuntamento is ignored.
            Dim app As appuntamento = TryCast(objApp.GetSourceObject(CType(sender, SchedulerStorage)), appuntamento)


            If Not app Is Nothing Then

                ' AppointmentInserting normally assigns the id already; this line covers an
                ' appointment that still reaches this point with an empty gid.
                If app.gid = Guid.Empty Then app.gid = Guid.NewGuid
                app.dataCreazione = Date.Now
                app.dataUltimaModifica = Date.Now

                ' A new appointment starts with no check-in or check-out time. A set outSalone is
                ' one of the conditions that makes the edit form read-only.
                app.inSalone = Nothing
                app.outSalone = Nothing

                ' Articles are saved only while the temporary store opened by the edit form still
                ' exists. An appointment created without the form gets none.
                If Not Me.xpoSession Is Nothing Then saveArticoli(app)

                app.Save()
                'rimozione dei tmp records
                Me.disposeTmpAAS()
                ' After the save, any appuntamento still stored under the empty Guid key is
                ' deleted.
                Me.cleanTmpAAsEmptyId()
                RaiseEvent AppuntamentoAdded(app.gid)


            End If
        Next


    End Sub

    'Evento on Update
    Private Sub SchedulerStorage1_AppointmentsChanged(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsChanged


        Dim objApp As DevExpress.XtraScheduler.Appointment
        For Each objApp In e.Objects

            Dim app As appuntamento = TryCast(objApp.GetSourceObject(CType(sender, SchedulerStorage)), appuntamento)

            If Not app Is Nothing Then

                ' Only the modification time is updated here; dataCreazione keeps its original
                ' value.
                app.dataUltimaModifica = Date.Now

                If Not Me.xpoSession Is Nothing Then

                    '----cleanup degli articoli esistenti se ce ne sono
                    If app.appuntamentoArticolis.Count > 0 Then
                        ' With DeleteObjectOnRemove set, removing a row from the collection also
                        ' deletes it from the database instead of only unlinking it.
                        app.appuntamentoArticolis.DeleteObjectOnRemove = True

                        ' The loop counts down so that indices still to be visited stay valid if
                        ' deleting an item removes it from the collection. Every old row is then
                        ' replaced by the contents of the temporary store.
                        For i As Integer = app.appuntamentoArticolis.Count - 1 To 0 Step -1
                            app.appuntamentoArticolis.[Object](i).Delete()
                        Next
                    End If

                    '----salvataggio degli articoli modificati se ce ne sono
                    saveArticoli(app)

                End If

                app.Save()
                ' Unlike the insert path, cleanTmpAAsEmptyId is not called after a change.
                Me.disposeTmpAAS()

                RaiseEvent AppuntamentoChanged(app.gid)
            End If
        Next
    End Sub

    'Evento on Delete
    Private Sub SchedulerStorage1_AppointmentsDeleted(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectsEventArgs) Handles SchedulerStorage1.AppointmentsDeleted

        Dim objApp As DevExpress.XtraScheduler.Appointment
        For Each objApp In e.Objects

            Dim objAppToDelete As appuntamento
            Try
                ' The deleted scheduler appointment's Id is used as the appuntamento key in
                ' Session1, matching the Guid set in AppointmentInserting.
                objAppToDelete = Me.Session1.GetObjectByKey(Of appuntamento)(objApp.Id)
                If Not objAppToDelete Is Nothing Then
                    objAppToDelete.Delete()
                    RaiseEvent AppuntamentoDeleted(objAppToDelete.gid)
                End If
            Catch ex As LockingException
                ' Any failure during this retry is not caught by the handlers below.
                Me.Session1.DropIdentityMap()
                xpcAppuntamenti.Reload()
                xpcStaff.Reload()
                objAppToDelete = Me.Session1.GetObjectByKey(Of appuntamento)(objApp.Id)
                If Not objAppToDelete Is Nothing Then
                    objAppToDelete.Delete()
                    RaiseEvent AppuntamentoDeleted(objAppToDelete.gid)
                End If
                SchedulerStorage1.RefreshData()
            Catch ex As Exception
                ' Other database errors are reported through a dialog, and the loop continues with
                ' the next appointment.
                Dim signal As ErrorReporter = New ErrorReporter("Errore di sistema dovuto al database", ex, "Cancellazione di un appuntamento")
                signal.ShowErrorDialog(True)
            End Try


        Next

    End Sub


    'Evento on before add di una nuova composizione

    Private Sub SchedulerStorage1_AppointmentInserting(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentInserting
        'Lo sviluppatore attribuisce il Guid al momento della creazione della chiave
        Dim apt As DevExpress.XtraScheduler.Appointment = TryCast(e.Object, DevExpress.XtraScheduler.Appointment)
        ' The new appointment gets its Guid key before it is stored, so the insert handler and
        ' delete handler can both find it by that id.
        CType(sender, SchedulerStorage).SetAppointmentId(apt, Guid.NewGuid())

    End Sub


    'Evento before delete per la conferma
    Private Sub SchedulerStorage1_AppointmentDeleting(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.PersistentObjectCancelEventArgs) Handles SchedulerStorage1.AppointmentDeleting
        ' Choosing No cancels the deletion, so AppointmentsDeleted is not raised for that
        ' appointment.
        If XtraMessageBox.Show("Vuoi Cancellare questo appuntamento?", "Cancellazione articoli", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            e.Cancel = True
        End If
    End Sub

    'pulizia dei tmp records senza Id
    Private Sub cleanTmpAAsEmptyId()

        ' The lookup targets the empty Guid key, and the second gid check ensures only a record
        ' whose own gid is still empty gets deleted.
        Dim tmpObj As appuntamento = Me.Session1.GetObjectByKey(Of appuntamento)(Guid.Empty)
        If Not tmpObj Is Nothing Then
            If tmpObj.gid = Guid.Empty Then
                tmpObj.Delete()
            End If
        End If

    End Sub


    'Personalizzazione della visualizzazione del form di edit
    Private Sub rule_scheduleControl1_EditAppointmentFormShowing(ByVal sender As Object, ByVal e As DevExpress.XtraScheduler.AppointmentFormEventArgs) Handles SchedulerControl1.EditAppointmentFormShowing
        Dim scheduler As DevExpress.XtraScheduler.SchedulerControl = CType(sender, DevExpress.XtraScheduler.SchedulerControl)
        Dim app As appuntamento = TryCast(e.Appointment.GetSourceObject(SchedulerStorage1), appuntamento)
        ' The form starts from the scheduler's own read-only flag. A checked-out appointment
        ' (outSalone set) or a no-show also forces read-only.
        Dim readOnlyForm As Boolean = e.ReadOnly

        If Not app Is Nothing Then
            If app.outSalone.HasValue = True Or app.noShow = True Then
                readOnlyForm = True
            End If
        End If

        ' A missing source object means a new appointment, which the third argument tells the
        ' form.
        Dim appForm As AppointmentForm = New AppointmentForm(scheduler, e.Appointment, app Is Nothing, Me.Session1, readOnlyForm)
        ' The temporary store must exist before the copies below are created in xpoSession.
        Me.createTmpAAs()

        If app Is Nothing Then
            'ok new appointment dont initialize tmpAAs
        Else
            ' Each linked article is copied with its quantity, description, id and minutes, so the
            ' form can show and edit the list without touching the real link rows.
            For Each appArt As appuntamentoArticoli In app.appuntamentoArticolis
                Dim tmpAA As synoTro.tmpAAs.tmpAA = New synoTro.tmpAAs.tmpAA(Me.xpoSession)
                tmpAA.gidArticolo = appArt.articolo.gid
                tmpAA.qta = appArt.qta
                tmpAA.descrizione = appArt.articolo.descrizione
                tmpAA.idArticolo = appArt.articolo.idArticolo
                tmpAA.minuti = appArt.articolo.minuti
                tmpAA.Save()
            Next
        End If

        appForm.AssignSession(Me.xpoSession)
        ' When the form closes, closedAppuntamentoForm clears refForm and raises changedReference.
        AddHandler appForm.FormClosed, AddressOf closedAppuntamentoForm
        Try
            If Me.refForm Is Nothing Then
                e.DialogResult = appForm.ShowDialog(Me)
            Else
                ' When an owner form has been registered, the dialog is parented to the main menu
                ' instead of this hidden-capable window.
                e.DialogResult = appForm.ShowDialog(Startup.GetMainMenu())
            End If
            ' Setting Handled stops the scheduler from showing its built-in edit form in place of
            ' this one.
            e.Handled = True
        Finally
            ' The form and the temporary store are released even if the dialog throws. Edits to
            ' articles only survive if a storage event saved them before this point.
            appForm.Dispose()
            Me.disposeTmpAAS()
        End Try

    End Sub

#End Region

#Region "Interfaccia"
    Friend Sub RefreshData2()
        ' Dropping the identity map makes the reloads return fresh database values instead of
        ' cached objects, which picks up changes made through other sessions.
        Me.Session1.DropIdentityMap()
        xpcAppuntamenti.Reload()
        xpcStaff.Reload()
    End Sub

    Private Sub SchedulerMainForm_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged

        ' Each show refreshes data, returns to today and reapplies the stored settings. Hiding
        ' asks the main menu to refresh so it reflects edits made here.
        If Me.Visible = True Then
            Me.RefreshData2()
            Me.SchedulerControl1.ActiveView.GotoTimeInterval(New TimeInterval(Date.Now, Date.Now))
            Me.setDefaultTwoColumns()
        Else
            Startup.GetMainMenu().refreshData()
        End If
    End Sub


    Private Sub optmized(ByVal sender As Object, ByVal e As AppointmentConflictEventArgs) Handles SchedulerControl1.AllowAppointmentConflicts
        Dim li As DevExpress.XtraScheduler.AppointmentBaseCollection = e.Conflicts
        Dim cont As Integer = li.Count

        Dim j As Integer = 0
        For i As Integer = j To cont - 1
            Dim a As DevExpress.XtraScheduler.Appointment = li(i)
        Next

    End Sub

#End Region


    Private Sub quertWorkTime(ByVal sender As Object, ByVal e As QueryWorkTimeEventArgs) Handles SchedulerControl1.QueryWorkTime
        ' Days that are not work days get no work time from this handler.
        If GetUseDefaultWorkTime() = True Then
            If SchedulerControl1.WorkDays.IsWorkDay(e.Interval.Start.Date) Then
                ' With the default settings this gives a single 09:30 to 18:30 interval.
                e.WorkTime = New TimeOfDayInterval(TimeSpan.Parse(GetWorkDayStart), TimeSpan.Parse(GetWorkDayEnd))
            End If
        Else

            If SchedulerControl1.WorkDays.IsWorkDay(e.Interval.Start.Date) Then
                ' The day is split into two intervals around the break; with the defaults these
                ' are 09:30 to 14:00 and 18:00 to 18:30.
                e.WorkTimes.Clear()
                e.WorkTimes.Add(New TimeOfDayInterval(TimeSpan.Parse(GetWorkDayStart), TimeSpan.Parse(GetLunchStart)))
                e.WorkTimes.Add(New TimeOfDayInterval(TimeSpan.Parse(GetLunchEnd), TimeSpan.Parse(GetWorkDayEnd)))
            End If

        End If

    End Sub

    Private Sub spnNumVisibleResources_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles spnNumVisibleResources.ButtonClick
        Dim si As DevExpress.XtraEditors.SpinEdit = CType(sender, DevExpress.XtraEditors.SpinEdit)

        If e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Minus Then
            ' The minus button stops at 1. The plus button stops at the number of resources in the
            ' storage, so a page never asks for more columns than exist.
            If si.EditValue > 1 Then si.EditValue = CDec(si.EditValue) - si.Properties.Increment
        ElseIf e.Button.Kind = DevExpress.XtraEditors.Controls.ButtonPredefines.Plus Then
            If si.EditValue < SchedulerStorage1.Resources.Count Then si.EditValue = CDec(si.EditValue) + si.Properties.Increment
        End If
    End Sub

    Private Sub numVisibleResources_EditValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles spnNumVisibleResources.EditValueChanged
        ' Both day-type views always show the same number of resources, and the value is stored so
        ' setDefaultTwoColumns restores it next time.
        SchedulerControl1.Views.DayView.ResourcesPerPage = CInt(spnNumVisibleResources.EditValue)
        SchedulerControl1.Views.WorkWeekView.ResourcesPerPage = CInt(spnNumVisibleResources.EditValue)
        SetResourcesPerPage(CInt(spnNumVisibleResources.EditValue))
    End Sub

    Private Sub cmdPrintPreview_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdPrintPreview.ItemClick
        ' The daily print style's time range is set to the stored work day, so the preview matches
        ' the configured hours instead of the full day.
        Dim printStyle As DevExpress.XtraScheduler.Printing.DailyPrintStyle = TryCast(SchedulerControl1.PrintStyles.Item(DevExpress.XtraScheduler.Printing.SchedulerPrintStyleKind.Daily), DevExpress.XtraScheduler.Printing.DailyPrintStyle)

        printStyle.CalendarHeaderVisible = False
        printStyle.PrintTime = New TimeOfDayInterval(TimeSpan.Parse(GetWorkDayStart), TimeSpan.Parse(GetWorkDayEnd))

        SchedulerControl1.ShowPrintPreview(printStyle)

    End Sub


    Private Sub cmdEsci_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles cmdQuit1.ItemClick, cmdEsci1.ItemClick
        ' This hides the window the same way a user close does, keeping the form for reuse.
        Me.Visible = False
    End Sub

#Region "altri form da poter informare sulla creazione e modifica di appuntamenti"
    Public Function GetOwnerForm() As Form
        Return Me.refForm
    End Function

    ''' <summary>
    ''' Setting an owner form changes which window parents the next edit dialog.
    ''' closedAppuntamentoForm resets it to Nothing after each appointment form closes.
    ''' </summary>
    Public Sub SetOwnerForm(ByVal value As System.Windows.Forms.Form)
        Me.refForm = value
    End Sub
#End Region



    Private Sub closedAppuntamentoForm(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' Subscribers to changedReference are told that the owner form was cleared, so they can
        ' register again if needed.
        Me.refForm = Nothing
        RaiseEvent changedReference()

    End Sub

    Private Sub SchedulerControl1_ActiveViewChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SchedulerControl1.ActiveViewChanged
    End Sub

End Class
