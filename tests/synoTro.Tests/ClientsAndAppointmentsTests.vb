Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler
Imports synoTro.dradeTor

''' <summary>
''' These tests cover clients, staff and scheduler appointments. Private handlers on the forms are
''' often called through the reflective Invoke helper, and dialogs are answered by DialogCloser.
''' </summary>
Public Class ClientsAndAppointmentsTests

    ''' <summary>
    ''' GetMethod with NonPublic does not return private members of base types, so the helper walks
    ''' the hierarchy itself. It starts at the runtime type and uses DeclaredOnly at each level, so
    ''' the first declaring type wins. If no type declares the name, m stays Nothing and the call
    ''' throws.
    ''' </summary>
    Private Shared Sub Invoke(target As Object, name As String, ParamArray args As Object())
        Dim t = target.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing AndAlso t IsNot Nothing
            m = t.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        m.Invoke(target, args)
    End Sub

    Private Shared Function NewClient(s As Session, name As String) As cliente
        ' Every client made here gets idCliente 100. The till test below expects "100" in the
        ' client box for that reason.
        Dim c As New cliente(s) With {.gid = Guid.NewGuid(), .descrizione = name, .idCliente = 100}
        c.Save()
        Return c
    End Function

    Private Shared Function NewAppointment(s As Session, c As cliente, start As Date) As appuntamento
        ' inizio is set 30 minutes after dataInizio. Every appointment built here is saved at
        ' once.
        Dim a As New appuntamento(s) With {.gid = Guid.NewGuid(), .cliente = c, .dataInizio = start, .inizio = start.AddMinutes(30)}
        a.Save()
        Return a
    End Function

    <Fact>
    Public Sub SavingNewClientsGivesEachTheNextClientNumberAndStoresIt()
        Using db As New TestDatabase(), f As New ClientsForm()
            Dim ok As Boolean
            Dim a As XPO_BASE = New cliente(f.Session1) With {.descrizione = "Rossi"}
            Dim b As XPO_BASE = New cliente(f.Session1) With {.descrizione = "Bianchi"}
            f.SaveClient(a, ok)
            Assert.True(ok)
            f.SaveClient(b, ok)
            Assert.True(ok)
            Using s = db.NewSession()
                Dim stored = s.GetObjectByKey(Of cliente)(b.gid)
                Assert.Equal("Bianchi", stored.descrizione)
                ' The second client's number is the first one's plus one, and both are positive.
                Assert.Equal(s.GetObjectByKey(Of cliente)(a.gid).idCliente + 1, stored.idCliente)
                Assert.True(stored.idCliente > 0)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAClientIsRefusedWhileItHasDocumentsAndConfirmedOtherwise()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                Dim c = NewClient(s, "Rossi")
                Call New docTes(s) With {.gid = Guid.NewGuid(), .cliente = c}.Save()
            End Using
            Using f As New ClientsForm(), closer As New DialogCloser(DialogResult.Yes)
                f.Execute()
                Invoke(f, "eliminaCliente")
                ' With a document attached, the delete raises one dialog and the client survives
                ' even though it is answered Yes.
                Assert.Equal(1, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Assert.Equal(1, New XPCollection(Of cliente)(s).Count)
                ' Removing the document leaves the client unused, so the second attempt must
                ' delete it.
                s.Delete(New XPCollection(Of docTes)(s).ToList())
            End Using
            Using f As New ClientsForm(), closer As New DialogCloser(DialogResult.Yes)
                f.Execute()
                Invoke(f, "eliminaCliente")
            End Using
            Using s = db.NewSession()
                Assert.Equal(0, New XPCollection(Of cliente)(s).Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub VisitsAndNoShowsCountOnlyInsideTheWindowAndAreMinusOneWithoutAppointments()
        Using db As New TestDatabase(), s = db.NewSession()
            Dim c = NewClient(s, "Rossi")
            ' With no appointments at all, both counters give -1 rather than 0.
            Assert.Equal(-1, AppointmentQueries.CountRecentAppointments(c))
            Assert.Equal(-1, AppointmentQueries.CountRecentNoShows(c))
            ' The window starts GetMaxAttempts months before today. It is used here only as a
            ' boundary to place appointments around.
            Dim limit = Today.AddMonths(-DataHelper.GetMaxAttempts())
            NewAppointment(s, c, limit.AddDays(1))
            NewAppointment(s, c, limit.AddDays(2)).noShow = True
            NewAppointment(s, c, limit.AddDays(-1)).noShow = True
            Assert.Equal(2, AppointmentQueries.CountRecentAppointments(c))
            ' Two appointments fall inside the window, so visits = 2. Of the two no-shows, only
            ' the one a day after the limit is inside, so no-shows = 1. The one a day before is
            ' outside and is left out of both counts.
            Assert.Equal(1, AppointmentQueries.CountRecentNoShows(c))
        End Using
    End Sub

    <Fact>
    Public Sub CalendarStopsAppointmentCreationPastFifteenStoredInDemo()
        For Each stored In {15, 16}
            Using db As New TestDatabase()
                Using s = db.NewSession()
                    Dim c = NewClient(s, "Rossi")
                    For i = 1 To stored
                        NewAppointment(s, c, Today.AddHours(i))
                    Next
                End Using
                Using f As New SchedulerMainForm(), closer As New DialogCloser(DialogResult.OK)
                    ' OnLoad is protected, so it is raised through reflection without showing the
                    ' scheduler.
                    Invoke(f, "OnLoad", EventArgs.Empty)
                    Assert.Equal(stored > 15, f.SchedulerControl1.OptionsCustomization.AllowAppointmentCreate = UsedAppointmentType.None)
                    ' With 15 stored appointments creation stays allowed and no dialog appears.
                    ' With 16, creation is switched off and one message is shown.
                    Assert.Equal(If(stored > 15, 1, 0), closer.Seen.Count)
                End Using
            End Using
        Next
    End Sub

    <Fact>
    Public Sub CalendarCreatesAnAppointmentWithItsClientStaffAndServices()
        Using db As New TestDatabase()
            Dim c As cliente, st As staff, art As articolo
            Using s = db.NewSession()
                c = NewClient(s, "Rossi")
                st = New staff(s) With {.gid = Guid.NewGuid(), .nome = "Anna", .nomeVisualizzato = "Anna"}
                st.Save()
                art = New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "TAGLIO", .minuti = 45}
                art.Save()
            End Using
            Dim start As Date
            Using f As New SchedulerMainForm(), closer As New DialogCloser(DialogResult.OK,
                    Sub(d)
                        Dim form = CType(d, AppointmentForm)
                        ' The start time the form proposes is captured, so the stored dataInizio
                        ' can be compared with it.
                        start = form.HrCta.DateTime
                        form.LueCliente.EditValue = c.gid
                        form.AppointmentResource.ResourceId = st.gid
                        ' The article is fetched in the scheduler's Session1, so the appointment
                        ' line refers to an object of the form's session.
                        Invoke(form, "AddArticleLine", f.Session1.GetObjectByKey(Of articolo)(art.gid))
                        ' SaveAppointment is called as its event handler would be, with the form
                        ' as sender.
                        Invoke(form, "SaveAppointment", form, EventArgs.Empty)
                    End Sub)
                f.SchedulerControl1.CreateNewAppointment()
                Assert.Equal(1, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Dim app = New XPCollection(Of appuntamento)(s).Single()
                Assert.Equal(c.gid, app.cliente.gid)
                Assert.Equal(st.gid, app.resource.gid)
                Assert.Equal(start, app.dataInizio)
                Assert.True(app.inizio > app.dataInizio)
                ' The stored appointment has the chosen client and staff and the captured start.
                ' Its inizio is later than dataInizio, and it has exactly one line for the
                ' article.
                Assert.Equal(art.gid, app.appuntamentoArticolis.Single().articolo.gid)
            End Using
            ' A search cleared after a client was shown leaves no client on the appointment.
            Using f As New SchedulerMainForm(), closer As New DialogCloser(DialogResult.OK,
                    Sub(d)
                        Dim form = CType(d, AppointmentForm)
                        form.LueCliente.EditValue = c.gid
                        form.AppointmentResource.ResourceId = st.gid
                        form.Fecha.DateTime = start.AddDays(1).AddHours(1)
                        form.HrCta.DateTime = start.AddDays(1)
                        form.Nombre.Text = ""
                        ' Clearing the search text and validating it is what must drop the client
                        ' set just above.
                        Invoke(form, "OnSearchValidating", form.Nombre, EventArgs.Empty)
                        Invoke(form, "SaveAppointment", form, EventArgs.Empty)
                    End Sub)
                f.SchedulerControl1.CreateNewAppointment()
            End Using
            Using s = db.NewSession()
                Dim apps = New XPCollection(Of appuntamento)(s).Cast(Of appuntamento)().ToList()
                Assert.Equal(2, apps.Count)
                ' Of the two appointments, only the first keeps a client.
                Assert.Single(apps.Where(Function(a) a.cliente IsNot Nothing))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CalendarDeletesAnAppointmentOnlyAfterConfirmation()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                NewAppointment(s, NewClient(s, "Rossi"), Today.AddHours(10))
            End Using
            For Each answer In {DialogResult.No, DialogResult.Yes}
                Using f As New SchedulerMainForm(), closer As New DialogCloser(answer)
                    ' Deleting the item from the scheduler's storage raises one confirmation,
                    ' answered with this pass's result.
                    f.SchedulerStorage1.Appointments.Items.Single().Delete()
                    Assert.Equal(1, closer.Seen.Count)
                End Using
                Using s = db.NewSession()
                    ' No keeps the appointment and Yes removes it.
                    Assert.Equal(answer = DialogResult.No, New XPCollection(Of appuntamento)(s).Count = 1)
                End Using
            Next
            ' A recurring series deleted from its open form closes the form as a deletion.
            Using s = db.NewSession()
                Dim series = NewAppointment(s, NewClient(s, "Bianchi"), Today.AddHours(12))
                ' The Pattern type makes this appointment the head of a recurring series.
                series.type = AppointmentType.Pattern : series.Save()
            End Using
            Dim result As DialogResult
            Using f As New SchedulerMainForm(), closer As New DialogCloser(DialogResult.Cancel,
                    Sub(d)
                        Dim form = TryCast(d, AppointmentForm)
                        If form Is Nothing Then Return
                        Using New DialogCloser(DialogResult.Yes)
                            ' The confirmation raised by the form's command is answered Yes by
                            ' this inner closer. The outer closer would have answered Cancel.
                            form.CmdQuery.PerformClick()
                        End Using
                        result = form.DialogResult
                    End Sub)
                f.Show()
                Dim apt = f.SchedulerStorage1.Appointments.Items.Single()
                f.SchedulerControl1.SelectAppointment(apt)
                f.SchedulerControl1.ShowEditAppointmentForm(apt)
            End Using
            ' The form ends with Abort after the series is deleted.
            Assert.Equal(DialogResult.Abort, result)
        End Using
    End Sub

    <Fact>
    Public Sub CalendarOpensCheckedOutAndNoShowAppointmentsReadOnly()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                Dim c = NewClient(s, "Rossi")
                NewAppointment(s, c, Today.AddHours(9))
                NewAppointment(s, c, Today.AddHours(10)).outSalone = Today.AddHours(11)
                NewAppointment(s, c, Today.AddHours(12)).noShow = True
                ' outSalone and noShow were set after NewAppointment's own save, so the
                ' appointments are saved again.
                s.Save(New XPCollection(Of appuntamento)(s).ToList())
            End Using
            Dim readOnlyForms As New List(Of Boolean)
            Using f As New SchedulerMainForm(), closer As New DialogCloser(DialogResult.Cancel, Sub(d) readOnlyForms.Add(CType(d, AppointmentForm).IsReadOnly()))
                For Each apt In f.SchedulerStorage1.Appointments.Items.OrderBy(Function(a) a.Start).ToList()
                    f.SchedulerControl1.ShowEditAppointmentForm(apt)
                Next
            End Using
            ' In start order, the plain appointment opens editable. The checked-out one and the
            ' no-show open read-only.
            Assert.Equal({False, True, True}, readOnlyForms)
        End Using
    End Sub

    <Fact>
    Public Sub SavingANewStaffMemberStoresIt()
        Using db As New TestDatabase(), f As New StaffListForm()
            Dim ok As Boolean
            ' The gid starts empty. The lookup by b.gid afterwards relies on SaveStaff having
            ' given the record a key.
            Dim b As XPO_BASE = New staff(f.Session1) With {.gid = Guid.Empty, .nome = "Anna", .nomeVisualizzato = "Anna B."}
            f.SaveStaff(b, ok)
            Assert.True(ok)
            Using s = db.NewSession()
                Assert.Equal("Anna B.", s.GetObjectByKey(Of staff)(b.gid).nomeVisualizzato)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NewStaffMemberIsRefusedInDemoWhenOneExists()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                Call New staff(s) With {.gid = Guid.NewGuid(), .nome = "Anna"}.Save()
            End Using
            Using f As New StaffListForm(), closer As New DialogCloser(DialogResult.OK)
                f.Execute()
                Invoke(f, "NewProcess")
                ' With one staff member stored, asking for a new one raises a single dialog, and
                ' nothing is added.
                Assert.Equal(1, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Assert.Equal(1, New XPCollection(Of staff)(s).Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClientSearchReturnsTheClientFoundByItsText()
        Using db As New TestDatabase()
            Dim b As cliente
            Using s = db.NewSession()
                NewClient(s, "Rossi")
                b = NewClient(s, "Bianchi")
            End Using
            Using f As New frmRicercaClienti()
                ' Partial text is enough: "Bian" must resolve to the Bianchi client.
                f.txtRicerca.Text = "Bian"
                Invoke(f, "cmdOK_Click", f, EventArgs.Empty)
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Assert.Equal(b.gid, f.gid)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReceptionTakesAnAppointmentToTheTillWithItsClientAndStaff()
        ' Configuration is pointed at a fresh temporary folder for this test only. It is restored,
        ' and the folder deleted, in Finally.
        Dim home = Path.Combine(Path.GetTempPath(), "synoTro-h-" & Guid.NewGuid().ToString("N"))
        Dim oldHome = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", home)
        Try
            Using db As New TestDatabase()
                Dim app As appuntamento
                Using s = db.NewSession()
                    app = NewAppointment(s, NewClient(s, "Rossi"), Today.AddHours(10))
                    app.resource = New staff(s) With {.gid = Guid.NewGuid(), .nome = "Anna", .nomeVisualizzato = "Anna"}
                    ' The new staff member and the appointment are saved together, so the resource
                    ' reference is stored with it.
                    s.Save(New Object() {app.resource, app})
                End Using
                ' the server key start-up stores on the first run, which the till's document counter needs
                SettingsProvider.GetSettings().setValue(StringDecoder.GetString(1379135737), Guid.NewGuid().ToString(), StringDecoder.GetString(1379124731))
                Using menu As New frmMenu(), panel As New ProductPanel(), closer As New DialogCloser(DialogResult.OK)
                    menu.Show()
                    Invoke(panel, "TakeToTill", app.gid)
                    ' Taking the appointment to the till makes it the current appointment.
                    Assert.Equal(app.gid, Startup.GetCurrentAppointment().gid)
                    Dim till = CType(menu.GetWindowsUIView().ActiveDocument.Control, AppointmentEditor)
                    ' The active till document shows the client's number, 100 from NewClient, and
                    ' the appointment's staff member.
                    Assert.Equal("100", till._clientIdEdit.Text)
                    Assert.Equal(app.resource.gid, till._staffLookUp.EditValue)
                    menu.Hide()
                End Using
                Using s = db.NewSession()
                    ' The stored appointment now has an inSalone time.
                    Assert.True(s.GetObjectByKey(Of appuntamento)(app.gid).inSalone.HasValue)
                End Using
            End Using
        Finally
            ' The current appointment and main menu are shared state set during the test. Clearing
            ' them keeps them out of later tests.
            Startup.SetCurrentAppointment(Nothing)
            Startup.SetMainMenu(Nothing)
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", oldHome)
            Directory.Delete(home, True)
        End Try
    End Sub

    <Fact>
    Public Sub ReceptionRefusesCheckedOutAndNoShowAppointments()
        Using db As New TestDatabase()
            Dim apps As New List(Of Guid)
            Using s = db.NewSession()
                Dim c = NewClient(s, "Rossi")
                Dim closed = NewAppointment(s, c, Today.AddHours(9))
                closed.outSalone = Today.AddHours(10)
                Dim noShow = NewAppointment(s, c, Today.AddHours(11))
                noShow.noShow = True
                s.Save(New Object() {closed, noShow})
                apps.AddRange({closed.gid, noShow.gid})
            End Using
            Using panel As New ProductPanel(), closer As New DialogCloser(DialogResult.OK)
                For Each g In apps
                    Invoke(panel, "TakeToTill", g)
                Next
                ' Each refused appointment raises one dialog.
                Assert.Equal(2, closer.Seen.Count)
            End Using
            Assert.Null(Startup.GetCurrentAppointment())
            Using s = db.NewSession()
                ' Neither refused appointment becomes current or gets an inSalone time.
                Assert.All(New XPCollection(Of appuntamento)(s), Sub(a) Assert.False(a.inSalone.HasValue))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ClientListInDemoShowsThreeClientsAndSwitchesAddOff()
        For Each stored In {2, 4}
            Using db As New TestDatabase()
                Using s = db.NewSession()
                    For i = 1 To stored
                        NewClient(s, "Cliente" & i)
                    Next
                End Using
                Using f As New ClientsForm()
                    Invoke(f, "OnLoad", EventArgs.Empty)
                    f.Execute()
                    ' The list shows at most three clients: 2 stored show 2, and 4 stored show 3.
                    Assert.Equal(Math.Min(stored, 3), f.XpCollection1.Count)
                    ' Add stays enabled only while fewer than three clients are stored.
                    Assert.Equal(stored < 3, f.UcGridCommands1.cmdAddNew.Enabled)
                End Using
            End Using
        Next
    End Sub

End Class
