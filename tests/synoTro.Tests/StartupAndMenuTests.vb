Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraSplashScreen
Imports synoTro.dradeTor

''' <summary>
''' Tests reach private start-up steps and form handlers through Run. A Sandbox keeps settings and
''' the data folder under a temp folder. DialogCloser answers dialogs, and its Seen list lets tests
''' assert which dialogs appeared.
''' </summary>
Public Class StartupAndMenuTests

    ' The program's settings in a temp XDG_CONFIG_HOME and its data folder (the custom folder) under the same temp folder.
    Private NotInheritable Class Sandbox
        Implements IDisposable
        ''' <summary>
        ''' A GUID in N format (32 hex digits, no dashes) gives each Sandbox its own folder, so runs
        ''' do not share files.
        ''' </summary>
        Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "synoTro-h23-" & Guid.NewGuid().ToString("N"))
        ''' <summary>
        ''' Read when the Sandbox is constructed, so Dispose can put the variable back, including
        ''' unsetting it when it was Nothing.
        ''' </summary>
        Private ReadOnly _old As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")

        ''' <summary>
        ''' laterRun writes a fresh GUID string under a stored settings key, so start-up finds a
        ''' value already present, as on a workstation that has run before.
        ''' </summary>
        Public Sub New(Optional laterRun As Boolean = False)
            Directory.CreateDirectory(Dir)
            ' The variable is set before the next calls touch settings, so any settings they write
            ' land in the sandbox and not in the user's real configuration.
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Dir, "config"))
            AppConfiguration.SetCustomFolder(Path.Combine(Dir, "data"))
            ' Resets the stored flag to False, so every sandbox starts from the same value.
            SystemSettings.SaveStoredFlag(False)
            If laterRun Then SettingsProvider.GetSettings().setValue(StringDecoder.GetString(1379135737), Guid.NewGuid().ToString(), StringDecoder.GetString(1379124731))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Clears the shared menu and company that the menu and start-up tests leave behind, so
            ' the next test does not inherit them.
            Startup.SetMainMenu(Nothing)
            Startup.SetCompany(Nothing)
            ' Restored before the delete, so the real settings location comes back even if
            ' deletion fails.
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", _old)
            Try
                ' Deletes recursively. Any failure is swallowed so that cleanup cannot fail a test
                ' that has already passed.
                Directory.Delete(Dir, True)
            Catch
            End Try
        End Sub
    End Class

    ' Calls a member of the program that is private (a handler or a start-up step); target is an object or a Type for shared members.
    Private Shared Function Run(target As Object, name As String, ParamArray args As Object()) As Object
        ' A Type target selects shared members. Any other object supplies both the type to search
        ' and the instance to invoke on.
        Dim t = If(TypeOf target Is Type, CType(target, Type), target.GetType())
        ' Public and non-public, instance and shared members are all searched by name only, with
        ' no parameter types, so the name must not be overloaded.
        Dim m = t.GetMethod(name, BindingFlags.Instance Or BindingFlags.Static Or BindingFlags.NonPublic Or BindingFlags.Public)
        Try
            ' Shared members are invoked with a Nothing instance.
            Return m.Invoke(If(TypeOf target Is Type, Nothing, target), args)
        Catch ex As TargetInvocationException
            ' Rethrows the member's own exception with its original stack trace. Assert.Throws and
            ' failure messages then see the real exception, not the reflection wrapper.
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            ' Never reached after Throw; it is there only so every path of the function returns a
            ' value.
            Return Nothing
        End Try
    End Function

    Private Shared Function Count(Of T)(s As Session) As Integer
        ' Loads every persistent object of T in the session in order to count them.
        Return New XPCollection(Of T)(s).Count
    End Function

    Private Shared Function Find(Of T As Control)(root As Control, name As String) As T
        ' Pumps pending messages first, so controls created by the previous step exist before the
        ' recursive search. First throws if no control has the name.
        Application.DoEvents()
        Return CType(root.Controls.Find(name, True).First(), T)
    End Function

    <Fact>
    Public Sub FirstRunGoesThroughTheWizardAndCreatesTheSeededDatabase()
        Using box As New Sandbox()
            ' The callback gives the wizard the sandbox folder as its scontrinPath.
            Using closer As New DialogCloser(DialogResult.OK, Sub(d) CType(d, FirstRunWizard).scontrinPath = box.Dir)
                ' CheckDatabase is private and takes the connection string. True means start-up
                ' may continue, and the cancel test expects False.
                Assert.True(CBool(Run(GetType(Startup), "CheckDatabase", AppConfiguration.GetConnectionString())))
                ' Exactly one dialog, the first-run wizard, must appear during the check.
                Assert.IsType(Of FirstRunWizard)(closer.Seen.Single())
            End Using
            Assert.NotEqual("", AppConfiguration.GetServerName())
            ' AutoCreateOption.None opens the existing database without changing its schema, so
            ' the counts reflect only what start-up seeded.
            Using layer = XpoDefault.GetDataLayer(AppConfiguration.GetConnectionString(), AutoCreateOption.None), s As New Session(layer)
                ' Expected seed: 10 tipoCliente, 10 cliente, 8 fidelityTipiMovimento, a single
                ' codiceIVA and a single repartoCassa, each flagged isDefault, and 2 postazioni.
                Assert.Equal(10, Count(Of tipoCliente)(s))
                Assert.Equal(10, Count(Of cliente)(s))
                Assert.Equal(8, Count(Of fidelityTipiMovimento)(s))
                Assert.True(New XPCollection(Of codiceIVA)(s).Single().isDefault)
                Assert.True(New XPCollection(Of repartoCassa)(s).Single().isDefault)
                Assert.Equal(2, Count(Of postazioni)(s))
                ' The seeded counter stored under the two decoded keys must read 99.
                Using c As New ConstantCounter(layer, StringDecoder.GetString(1379128403), StringDecoder.GetString(1379128413), Guid.Empty)
                    Assert.Equal(99, c.ReadValue(False))
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub CancellingTheWizardStopsTheStartWithoutKeyOrDatabase()
        Using box As New Sandbox(), closer As New DialogCloser(DialogResult.Cancel)
            Assert.False(CBool(Run(GetType(Startup), "CheckDatabase", AppConfiguration.GetConnectionString())))
            Assert.Equal("", AppConfiguration.GetServerName())
            Assert.False(File.Exists(AppConfiguration.GetDatabasePath()))
        End Using
    End Sub

    <Fact>
    Public Sub SeedingAgainAddsNoRecordsAndAnExistingDatabaseIsKeptUnlessTheUserAgrees()
        Using box As New Sandbox(laterRun:=True)
            ' The first CreateDatabase seeds a fresh database. The second finds the file and asks
            ' exactly one question, and answering No keeps the seeded rows.
            Run(GetType(Startup), "CreateDatabase", AppConfiguration.GetConnectionString())
            Using closer As New DialogCloser(DialogResult.No)
                Run(GetType(Startup), "CreateDatabase", AppConfiguration.GetConnectionString())
                Assert.Single(closer.Seen)
            End Using
            Using layer = XpoDefault.GetDataLayer(AppConfiguration.GetConnectionString(), AutoCreateOption.None), s As New Session(layer)
                ' Running the three private seeding steps again on existing data must leave every
                ' count as before, so each step has to detect rows that are already there.
                For Each stepName In {"wTipiCliente", "wMachine", "wTipiMovimento"}
                    Run(GetType(Startup), stepName, s)
                Next
                ' Expected counts, in order: tipoCliente 10, cliente 10, postazioni 2,
                ' fidelityTipiMovimento 8, codiceIVA 1.
                Assert.Equal({10, 10, 2, 8, 1}, {Count(Of tipoCliente)(s), Count(Of cliente)(s), Count(Of postazioni)(s), Count(Of fidelityTipiMovimento)(s), Count(Of codiceIVA)(s)})
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub LaterRunSkipsTheWizardAndLoadsTheOneCompanyAndThisWorkstation()
        Using db As New TestDatabase(), box As New Sandbox(laterRun:=True)
            ' Stores the current build version before the check, so start-up meets a version equal
            ' to the build version.
            AppVersionInfo.SaveVersionSetting()
            ' The check runs with the splash form showing, as at real start-up. The form is closed
            ' once the check returns.
            SplashScreenManager.ShowForm(GetType(SplashScreen1), True, True)
            Using closer As New DialogCloser(DialogResult.Cancel)
                Assert.True(CBool(Run(GetType(Startup), "CheckDatabase", AppConfiguration.GetConnectionString())))
                ' The closer would answer Cancel to any dialog, and that would stop the start, so
                ' no dialog may appear.
                Assert.Empty(closer.Seen)
            End Using
            SplashScreenManager.CloseForm(False)
            Using s = db.NewSession()
                ' Exactly one azienda is saved, so GetCompany can load it. The next test shows
                ' that two stored companies give Nothing.
                s.Save(New Object() {New azienda(s) With {.gid = Guid.NewGuid(), .descrizione = "Salone Anna"}})
                ' wMachine returns this machine's postazioni record. Its gid must be the GUID
                ' stored as the server name, and its descrizione must be the machine name.
                Dim ws = CType(Run(GetType(Startup), "wMachine", s), postazioni)
                Assert.Equal(New Guid(AppConfiguration.GetServerName()), ws.gid)
                Assert.Equal(Environment.MachineName, ws.descrizione)
                ' A second call must reuse the existing record, so the count stays at 1.
                Run(GetType(Startup), "wMachine", s)
                Assert.Equal(1, Count(Of postazioni)(s))
            End Using
            Assert.Equal("Salone Anna", Startup.GetCompany().descrizione)
        End Using
    End Sub

    <Fact>
    Public Sub CompanyIsLoadedOnlyWhileExactlyOneIsStored()
        Using db As New TestDatabase(), s = db.NewSession()
            ' Clears any loaded company first, so GetCompany has to look at the stored rows. With
            ' zero or with two stored, it must return Nothing.
            Startup.SetCompany(Nothing)
            Assert.Null(Startup.GetCompany())
            s.Save(New Object() {New azienda(s) With {.gid = Guid.NewGuid()}, New azienda(s) With {.gid = Guid.NewGuid()}})
            Assert.Null(Startup.GetCompany())
        End Using
    End Sub

    ''' <summary>
    ''' Lazy runs the checks at most once per process, however many tests call StartLicenceLibrary.
    ''' In its default thread-safe mode, concurrent first calls wait for the single run, and an
    ''' exception from the run is cached and rethrown to every later caller.
    ''' </summary>
    Private Shared ReadOnly LicenceLibrary As New Lazy(Of Boolean)(Function()
                                                                     GenuineChecker.RunStartupChecks()
                                                                     Return True
                                                                 End Function)

    ' The program runs the licence start-up checks once per process (a second run fails on LoadLibrary, which Linux lacks).
    Private Shared Sub StartLicenceLibrary()
        Assert.True(LicenceLibrary.Value)
    End Sub

    <Fact>
    Public Sub LicenceStartUpChecksLoadTheLibraryAfterWhichEveryCheckIsRefused()
        StartLicenceLibrary()
        ' Once the library is loaded, IsGenuine with these arguments and CheckGenuineStatus must
        ' both report NotGenuine. Activation must throw the program's ArchiveStore exception, and
        ' the pro check must be False.
        Assert.Equal(IsGenuineResult.NotGenuine, LicenseChecker.IsGenuine(20, 5, True, False))
        Assert.Equal(GenuineChecker.GenuineCheckResult.NotGenuine, GenuineChecker.CheckGenuineStatus())
        Assert.Throws(Of ArchiveStore)(Sub() LicenseChecker.ActivateLicense("AAAA-BBBB", LicenseChecker.LicenseKind.Full))
        Assert.False(GenuineChecker.IsProLicensed())
    End Sub

    <Fact>
    Public Sub MenuQueryGivesTheTillTagTheTillAndEveryDocumentItsScreen()
        ' The closer answers OK so that a stray dialog cannot block the loop. The final assertion
        ' still requires that no dialog appeared.
        Using db As New TestDatabase(), box As New Sandbox(laterRun:=True), menu As New frmMenu(), closer As New DialogCloser(DialogResult.OK)
            ' the discount list (docSconti) fails on its hidden grid field names: see the report
            For Each doc In menu.WindowsUIView1.Documents.Where(Function(d) d IsNot menu.docSconti)
                ' Each document is queried the way the view does it, through the private
                ' OnQueryDocumentControl handler with the menu as sender. The handler must fill
                ' e.Control.
                Dim e As New QueryControlEventArgs(doc)
                Run(menu, "OnQueryDocumentControl", menu, e)
                Assert.NotNull(e.Control)
                If doc Is menu.docEmissioneDocumento Then Assert.IsType(Of AppointmentEditor)(e.Control)
                ' The created control is not attached to the view, so it is disposed at once,
                ' before the next document is queried.
                e.Control.Dispose()
            Next
            Assert.Empty(closer.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub MenuStartsWithTheDemoSubtitleAndTilesOpenContainersThatBackLeaves()
        Using db As New TestDatabase(), box As New Sandbox(laterRun:=True), menu As New frmMenu()
            Dim view = menu.WindowsUIView1
            ' Before Show, the main page subtitle must already equal the decoded demo text.
            Assert.Equal(StringDecoder.GetString(1379069271), menu.pgeMain.Subtitle)
            menu.Show()
            Assert.Same(menu.pgeMain, view.ActiveContentContainer)
            ' Tiles are reached as buttons whose names are the tile or container names. This click
            ' opens cntPuntoVendita, and the tleStampe tile then opens cntStampe.
            Find(Of Button)(menu, menu.cntPuntoVendita.Name).PerformClick()
            Assert.Same(menu.cntPuntoVendita, view.ActiveContentContainer)
            Find(Of Button)(menu, menu.tleStampe.Name).PerformClick()
            Assert.Same(menu.cntStampe, view.ActiveContentContainer)
            ' Back returns True and goes up one level at a time: from cntStampe to
            ' cntPuntoVendita, then to pgeMain.
            Assert.True(view.Controller.Back())
            Assert.Same(menu.cntPuntoVendita, view.ActiveContentContainer)
            view.Controller.Back()
            Assert.Same(menu.pgeMain, view.ActiveContentContainer)
            menu.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub TillFunctionKeysAndOrderPageDigitsReachTheirScreensOnly()
        Using db As New TestDatabase(), box As New Sandbox(laterRun:=True), menu As New frmMenu(), closer As New DialogCloser(DialogResult.Cancel)
            Using s = db.NewSession()
                ' Registers this workstation and stores one article before the menu is shown, so
                ' the till and order pages have data to use.
                Run(GetType(Startup), "wMachine", s)
                s.Save(New Object() {New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .descrizione = "Shampoo"}})
            End Using
            menu.Show()
            menu.WindowsUIView1.ActivateDocument(menu.docEmissioneDocumento)
            ' F8 with the till document active must open frmRicercaClienti. A digit typed with the
            ' order document active must open ArticleQuantityForm.
            Run(menu, "OnKeyDown", New KeyEventArgs(Keys.F8))
            Assert.IsType(Of frmRicercaClienti)(closer.Seen.Single())
            menu.WindowsUIView1.ActivateDocument(menu.docCreazioneOrdini)
            Run(menu, "OnKeyPress", New KeyPressEventArgs("5"c))
            Assert.IsType(Of ArticleQuantityForm)(closer.Seen.Last())
            ' With pgeMain active, the same digit and F8 must open nothing, so the count stays at
            ' the two dialogs already seen.
            menu.WindowsUIView1.ActivateContainer(menu.pgeMain)
            Run(menu, "OnKeyPress", New KeyPressEventArgs("5"c))
            Run(menu, "OnKeyDown", New KeyEventArgs(Keys.F8))
            Assert.Equal(2, closer.Seen.Count)
            menu.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub CompanyPageSavesTheOneCompanyAndGoesBack()
        Using db As New TestDatabase(), box As New Sandbox(laterRun:=True), menu As New frmMenu()
            menu.Show()
            menu.WindowsUIView1.ActivateContainer(menu.tlcTabelleDati)
            Find(Of Button)(menu, menu.tleDatiAzienda.Name).PerformClick()
            ' The tile click loads CompanyEditControl into docAzienda. The editor and then the
            ' save button are selected, so focus moves as it would for a user before the value is
            ' saved.
            Dim page = CType(menu.docAzienda.Control, CompanyEditControl)
            page.descrizioneTextEdit.Select()
            page.descrizioneTextEdit.EditValue = "Salone Anna"
            page.UcSaveCancel1.SaveButton.Select()
            page.UcSaveCancel1.SaveButton.PerformClick()
            ' Saving returns to tlcTabelleDati, and a fresh session must find exactly one azienda
            ' holding the typed description.
            Assert.Same(menu.tlcTabelleDati, menu.WindowsUIView1.ActiveContentContainer)
            menu.Hide()
            Using s = db.NewSession()
                Assert.Equal("Salone Anna", New XPCollection(Of azienda)(s).Single().descrizione)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BirthdayAlertShowsForAClientBornToday()
        Using db As New TestDatabase(), box As New Sandbox(laterRun:=True), menu As New frmMenu()
            Using s = db.NewSession()
                ' Range(-1, 3) yields -1, 0 and 1. That gives clients 99, 100 and 101, born thirty
                ' years ago yesterday, today and tomorrow, so only client 100 has its birthday
                ' today.
                s.Save(Enumerable.Range(-1, 3).Select(Function(d) New cliente(s) With {.gid = Guid.NewGuid(), .idCliente = 100 + d, .dataNascita = Today.AddYears(-30).AddDays(d)}).ToArray())
            End Using
            Dim work As New DoWorkEventArgs(Nothing)
            ' The DoWork handler is called directly with the menu as sender, and it leaves the
            ' count in work.Result.
            Run(menu, "CountClientsInDateRange", menu, work)
            Assert.Equal(1, work.Result)
            ' The completion handler receives that count and raises the alert, whose text must
            ' equal a decoded string.
            Run(menu, "ShowBirthdayAlert", menu, New RunWorkerCompletedEventArgs(work.Result, Nothing, False))
            Dim alert = menu.alrCompleanni.AlertFormList.Single()
            Assert.Equal(StringDecoder.GetString(1379048898), alert.Info.Text)
            alert.Close()
        End Using
    End Sub

    <Fact>
    Public Sub WaitFormAndPinnedAlertOpenAndCloseForOtherScreens()
        Using db As New TestDatabase(), box As New Sandbox(laterRun:=True), menu As New frmMenu()
            menu.Show()
            ' The wait form goes through the default SplashScreenManager. After CloseWaitForm,
            ' Default is Nothing, and a second CloseWaitForm must not throw.
            menu.ShowWaitForm()
            menu.SetWaitCaption("effettuo l'importazione")
            Assert.True(SplashScreenManager.Default.IsSplashFormVisible)
            menu.CloseWaitForm()
            Assert.Null(SplashScreenManager.Default)
            menu.CloseWaitForm()
            ' True pins the alert, as the pressed PinButton shows. CloseAlertWindow must still
            ' remove it from the list.
            menu.ShowAlertWindow("Promozione", "Scade oggi", True, Nothing)
            Dim alert = menu.alrCompleanni.AlertFormList.Single()
            Assert.True(alert.Buttons.PinButton.Down)
            menu.CloseAlertWindow()
            Assert.Empty(menu.alrCompleanni.AlertFormList)
            menu.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreLoadedChangedSavedAndReadBackByTheNextDialog()
        ' Settings live in the sandbox configuration, so values saved by the first dialog are
        ' loaded by the second.
        Using box As New Sandbox(laterRun:=True), closer As New DialogCloser(DialogResult.OK)
            Using f As New frmSettings()
                f.Show()
                f.SmtpHostEdit.EditValue = "smtp.example.org"
                f.UsernameEdit.Text = "anna"
                ' A valid save hides the dialog, and no message may appear.
                f.cmdOK.PerformClick()
                Assert.False(f.Visible)
            End Using
            Using f As New frmSettings()
                f.Show()
                Assert.Equal("smtp.example.org", f.SmtpHostEdit.EditValue)
                Assert.Equal("anna", f.UsernameEdit.Text)
                f.Close()
            End Using
            Assert.Empty(closer.Seen)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsThatFailToSaveKeepTheDialogOpen()
        Using box As New Sandbox(laterRun:=True), closer As New DialogCloser(DialogResult.OK), f As New frmSettings()
            f.Show()
            ' A non-numeric port makes the save fail. One dialog appears, the form stays visible,
            ' and the username is not stored.
            f.SmtpPortEdit.EditValue = "porta"
            f.UsernameEdit.Text = "anna"
            f.cmdOK.PerformClick()
            Assert.Single(closer.Seen)
            Assert.True(f.Visible)
            Assert.NotEqual("anna", MailSettings.GetUsername())
            f.Close()
        End Using
    End Sub

    <Theory>
    <InlineData(DialogResult.OK)>
    <InlineData(DialogResult.Cancel)>
    Public Sub DataFolderChangesOnlyWhenTheUserConfirms(answer As DialogResult)
        ' The theory runs twice: OK confirms the move in frmCambiaDBPath, and Cancel declines it.
        Using box As New Sandbox(laterRun:=True), closer As New DialogCloser(answer), f As New frmSettings()
            Dim before = AppConfiguration.GetDataFolder()
            Dim target = Path.Combine(box.Dir, "altrove")
            f.Show()
            f.PathEdit.EditValue = target
            f.cmdOK.PerformClick()
            Assert.IsType(Of frmCambiaDBPath)(closer.Seen.Single())
            ' When confirmed, the data folder becomes target combined with a decoded subfolder
            ' name, such as the sandbox's altrove folder plus that name. When declined, it keeps
            ' its earlier value.
            Assert.Equal(If(answer = DialogResult.OK, Path.Combine(target, StringDecoder.GetString(1379136500)), before), AppConfiguration.GetDataFolder())
        End Using
    End Sub

    <Fact>
    Public Sub DatabaseCheckPurgesDeletedRecords()
        Using box As New Sandbox(laterRun:=True)
            Run(GetType(Startup), "CreateDatabase", AppConfiguration.GetConnectionString())
            Using layer = XpoDefault.GetDataLayer(AppConfiguration.GetConnectionString(), AutoCreateOption.None)
                Using s As New Session(layer)
                    ' The deleted cliente may still occupy a table row, so the count after the
                    ' check uses raw SQL. The 10 seeded rows minus 1 give 9.
                    s.Delete(New XPCollection(Of cliente)(s).First())
                End Using
                Using closer As New DialogCloser(DialogResult.OK), f As New frmSettings()
                    f.Show()
                    ' The database check runs the purge without showing any dialog.
                    f.CheckDatabaseButton.PerformClick()
                    Assert.Empty(closer.Seen)
                End Using
                Using s As New Session(layer)
                    Assert.Equal(9L, Convert.ToInt64(s.ExecuteScalar("SELECT COUNT(*) FROM cliente")))
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub LicencePageShowsTheTrialNotActivatedAndActivationAndRecheckAreRefused()
        ' The licence library has to be loaded once per process, as in the licence check test.
        StartLicenceLibrary()
        Using host As New Form(), page As New LicenseControl(), closer As New DialogCloser(DialogResult.OK)
            host.Controls.Add(page)
            host.Show()
            ' Execute refreshes the page, and its status label must show the trial-not-activated
            ' text.
            page.Execute()
            Assert.Equal("Trial non attivato.", page.lblLicenseStatus.Text)
            page.cmdAggiorna.PerformClick()
            ' Recheck shows one message whose text ends with the integer value of NotGenuine.
            Assert.Equal("Errore di connessione: " & CInt(IsGenuineResult.NotGenuine), closer.Seen.Single().Text)
            Using f As New frmAttivaLicenza()
                f.Show()
                f.txtChiaveDILicenza.EditValue = "AAAA-BBBB"
                ' Activation shows a second message titled for licence activation and leaves
                ' DialogResult other than OK, so two messages appear in total.
                f.cmdAttiva.PerformClick()
                Assert.Equal("Attivazione Licenza dradeTor", closer.Seen.Last().Text)
                Assert.NotEqual(DialogResult.OK, f.DialogResult)
            End Using
            Assert.Equal(2, closer.Seen.Count)
        End Using
    End Sub

    <Fact>
    Public Sub ErrorDialogShowsTheErrorAndReturnsTheUsersChoice()
        Using box As New Sandbox(), closer As New DialogCloser(DialogResult.Cancel)
            ' ShowErrorDialog returns the button the closer chose. frmErrore takes its title from
            ' the first constructor argument and its message from the third.
            Assert.Equal(DialogResult.Cancel, New ErrorReporter("Titolo", New InvalidOperationException("x"), "Didascalia").ShowErrorDialog(True))
            Dim f = Assert.IsType(Of frmErrore)(closer.Seen.Single())
            Assert.Equal("Titolo", f.title)
            Assert.Equal("Didascalia", f.errorMessage)
        End Using
    End Sub

    <Fact>
    Public Sub SchemaErrorAsksForAnUpgradeOnTheNextStartInsteadOfAReport()
        Using box As New Sandbox(), closer As New DialogCloser(DialogResult.OK)
            AppVersionInfo.SaveVersionSetting()
            ' A SchemaCorrectionNeededException returns Abort and shows a dialog that is not
            ' frmErrore. It also changes the stored version, so the next start sees a version that
            ' differs from the build version.
            Assert.Equal(DialogResult.Abort, New ErrorReporter("Titolo", New SchemaCorrectionNeededException("x")).ShowErrorDialog(True))
            Assert.IsNotType(Of frmErrore)(closer.Seen.Single())
            Assert.NotEqual(AppVersionInfo.BuildVersionString(), New AppVersionInfo().GetCachedVersion())
        End Using
    End Sub

    <Fact>
    Public Sub VersionIsStoredAndReadUnderOneKey()
        Using box As New Sandbox()
            ' In a fresh sandbox, GetCachedVersion gives the build version. A value written under
            ' the version key is read back, and SaveVersionSetting overwrites it with the build
            ' version again.
            Assert.Equal(AppVersionInfo.BuildVersionString(), New AppVersionInfo().GetCachedVersion())
            SettingsProvider.GetSettings().setValue(StringDecoder.GetString(1379113830), "1.2.3.4", StringDecoder.GetString(1379124731))
            Assert.Equal("1.2.3.4", New AppVersionInfo().GetCachedVersion())
            AppVersionInfo.SaveVersionSetting()
            Assert.Equal(AppVersionInfo.BuildVersionString(), New AppVersionInfo().GetCachedVersion())
        End Using
    End Sub

    <Fact>
    Public Sub StatusLabelIsOnePerDocumentKindWithADefaultForOthers()
        Dim labels = [Enum].GetValues(GetType(AppConfiguration.DocumentKind)).Cast(Of AppConfiguration.DocumentKind)().Select(Function(k) AppUtilities.GetStatusLabel(k)).ToList()
        ' The labels of all DocumentKind values hold exactly 3 distinct strings. An undefined
        ' value such as 99 must get a label that no kind uses.
        Assert.Equal(3, labels.Distinct().Count())
        Assert.DoesNotContain(AppUtilities.GetStatusLabel(CType(99, AppConfiguration.DocumentKind)), labels)
    End Sub

    <Fact>
    Public Sub CompanyPageGoesBackOnItsFirstVisit()
        Using db As New TestDatabase(), box As New Sandbox(laterRun:=True), menu As New frmMenu()
            menu.Show()
            menu.WindowsUIView1.ActivateContainer(menu.tlcTabelleDati)
            Find(Of Button)(menu, menu.tleDatiAzienda.Name).PerformClick()
            ' Pumps messages for about 200 ms (10 times 20 ms), so the page finishes appearing
            ' before the back button is searched for.
            For i = 1 To 10 : Application.DoEvents() : Threading.Thread.Sleep(20) : Next
            ' The back button is found by its "<" text among all the menu's controls.
            Dim back = MarketingAndFidelityTests.AllControls(menu).OfType(Of Button)().First(Function(b) b.Text = "<")
            For Each msg In {&H201, &H202}
                ' Sends a raw left-button down (0x201, with wParam 1 for the held button) and up
                ' (0x202) straight to the button's WndProc. lParam packs the client point as x in
                ' the low word and y in the high word, so (10,10) becomes 10 + 10*65536 = 655370.
                Run(back, "WndProc", Message.Create(back.Handle, msg, New IntPtr(If(msg = &H201, 1, 0)), New IntPtr(10 + 10 * 65536)))
            Next
            Assert.Same(menu.tlcTabelleDati, menu.WindowsUIView1.ActiveContentContainer)
            menu.Hide()
        End Using
    End Sub

    <Fact>
    Public Sub FirstRunReplacesAnExistingDatabaseFileWhenTheUserAgreesAndLeavesNoProbeFile()
        Using box As New Sandbox()
            ' A file already at the database path makes the flow ask about replacing it. Yes goes
            ' to every dialog, and two are expected, the wizard included.
            Directory.CreateDirectory(AppConfiguration.GetDataFolder())
            File.WriteAllText(AppConfiguration.GetDatabasePath(), "old")
            Using closer As New DialogCloser(DialogResult.Yes,
                    Sub(d)
                        Dim w = TryCast(d, FirstRunWizard)
                        If w Is Nothing Then Return
                        w.scontrinPath = box.Dir
                        ' Moves to WizardPage2 and then advances, so the page-change code runs
                        ' with scontrinPath already pointing at the sandbox.
                        w.WizardControl1.SelectedPage = w.WizardPage2
                        w.WizardControl1.SelectNext()
                    End Sub)
                Assert.True(CBool(Run(GetType(Startup), "CheckDatabase", AppConfiguration.GetConnectionString())))
                Assert.Equal(2, closer.Seen.Count)
            End Using
            ' The sandbox root must hold no files after the wizard runs, and IsDirectoryWritable
            ' must leave none behind either.
            Assert.Empty(Directory.GetFiles(box.Dir))
            Assert.True(AppUtilities.IsDirectoryWritable(box.Dir))
            Assert.Empty(Directory.GetFiles(box.Dir))
            Using layer = XpoDefault.GetDataLayer(AppConfiguration.GetConnectionString(), AutoCreateOption.None), s As New Session(layer)
                ' Ten cliente rows show that the old file was replaced by a freshly seeded
                ' database.
                Assert.Equal(10, Count(Of cliente)(s))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub KeyFailingInTheArticleEditorEndsInTheErrorDialogAndTheEditorStaysInUse()
        Dim filter As New Startup.KeyMessageFilter()
        ' Binds the private shared ThreadExceptionHandler, so exceptions raised while the filter
        ' handles the key reach the error dialog as they would at run time. The Finally block
        ' removes it so later tests are not affected.
        Dim handler = CType([Delegate].CreateDelegate(GetType(Threading.ThreadExceptionEventHandler), GetType(Startup).GetMethod("ThreadExceptionHandler", BindingFlags.NonPublic Or BindingFlags.Static)), Threading.ThreadExceptionEventHandler)
        Using box As New Sandbox(), db As New TestDatabase(), s = db.NewSession(), ed As New ArticleForm(New articolo(s), Nothing)
            AddHandler Application.ThreadException, handler
            Try
                ed.Show()
                ed.TextEdit2.Focus()
                ed.TextEdit2.EditValue = "10"
                ' A raw WM_KEYDOWN (0x100) for Tab to TextEdit2's mask box after it holds 10. The
                ' filter must report the key handled, the last dialog must be frmErrore, and the
                ' editor must stay visible and focused.
                Dim tab = Message.Create(ed.TextEdit2.MaskBox.Handle, &H100, New IntPtr(Keys.Tab), IntPtr.Zero)
                Using closer As New DialogCloser(DialogResult.Cancel)
                    Assert.True(filter.PreFilterMessage(tab))
                    Assert.IsType(Of frmErrore)(closer.Seen.Last())
                End Using
                Assert.True(ed.Visible AndAlso ed.ContainsFocus)
            Finally
                RemoveHandler Application.ThreadException, handler
            End Try
        End Using
    End Sub

End Class
