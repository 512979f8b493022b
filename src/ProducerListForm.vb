' Shows producer records in a grid and handles the new, edit, delete, filter, print and layout
' commands raised by the UcGridCommands1 command bar. New and edited producers are opened in
' ProduttoreEditForm, which calls back into SaveProducer to persist them. SaveProducer commits
' through the form-level uow field. For an edit, wwModifica creates that unit of work before
' opening the editor. For an insert, SaveProducer starts it on demand as a nested unit of work of
' Session1. The field is cleared after a successful save or a cancelled edit. Applying a filter
' and saving the grid layout both run only after the license check accepts the installation and
' finds it not expired.
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class ProducerListForm

#Region "campi privati"

    ''' <summary>
    ''' Holds the outcome of the license check made in the constructor. The NotGenuine initial value
    ''' is always overwritten there.
    ''' </summary>
    Private ReadOnly result As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Passed to ConfigureGridView. It stays True when the check is not accepted, becomes False
    ''' when it is accepted and not expired, and becomes True when it is accepted but expired.
    ''' </summary>
    Private ReadOnly ok As Boolean = True
    ''' <summary>
    ''' Shared by wwModifica and the SaveProducer callback. Nothing means no unit of work is
    ''' pending.
    ''' </summary>
    Dim uow As DevExpress.Xpo.UnitOfWork = Nothing

#End Region

#Region "costruttore"
    Public Sub New()

        ' The Me.InitializeComponent call is required for Windows Forms designer support.
        Me.InitializeComponent()

        ' The same key is later formatted into the registry key under which the customization
        ' handler saves the grid layout.
        Me.LayoutKey = StringDecoder.GetString(1379020091)
        Me.UcGridCommands1.SetSearchClient(Me.Grid)

        ' controllo se il programma è registrato.
        Dim genuineResult As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
        ' Any exception thrown by the check is treated as NotGenuine.
        Try
            genuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            genuineResult = synoTro.IsGenuineResult.NotGenuine
        End Try

        Me.result = genuineResult

        If GenuineChecker.IsAcceptedResult(genuineResult) Then
            If Not GenuineChecker.IsDateExpired() Then
                Me.ok = False
            Else
                Me.ok = True
            End If
        End If

        Me.ConfigureGridView(Me.ProducersView, Me.ok)

    End Sub

#End Region

#Region "gestione uow"
    ''' <summary>
    ''' Gestione dell'unit of work per l'uscita dall'editing. Se va tutto bene committo la uow 
    ''' </summary>
    Friend Sub SaveProducer(
                                ByRef obj As XPO_BASE,
                                ByRef outcome As Boolean) ' outcome = False: cancel
        ' Starts as False, so an exception before the end reports a cancel to the editor through
        ' the ByRef argument.
        outcome = False

        ' On the insert path no unit of work exists yet, so a nested one is begun on Session1. On
        ' the edit path, the one created by wwModifica is reused.
        If Me.uow Is Nothing Then
            Me.uow = Me.Session1.BeginNestedUnitOfWork
        End If

        Dim prgrsv As ConstantCounter = Nothing
        Dim insertMode As Boolean
        Try
            ' creo le parti comuni
            If obj.gid = Guid.Empty Then
                ' devo generare il codice del produttore
                obj.gid = Guid.NewGuid
                obj.dataCreazione = DateTime.Now
                insertMode = True


                ' devo prendere il codice dalla tabella progressivi. 
                prgrsv = New ConstantCounter(Me.uow.DataLayer, StringResources.GetPrimaryLabel(), StringResources.GetSecondaryLabel(), Guid.Empty)
                ' imposto il nuovo id del produttore
                CType(obj, Produttore).idProduttore = prgrsv.Increment(False)
            End If

            obj.dataUltimaModifica = DateTime.Now
            ' Saving before the counter commits means a failed save leaves the counter
            ' uncommitted. The Finally block then only disposes it.
            obj.Save()

            If prgrsv IsNot Nothing Then
                ' aggiorno il progressivo
                prgrsv.Commit()
            End If

            ' The discount is created only for new producers, in the object's own session.
            If insertMode Then
                DiscountHelper.CreateDiscount(obj.Session, CType(obj, Produttore))
            End If

            Me.uow.CommitChanges()

            outcome = True
        Catch ex As Exception
            XtraMessageBox.Show(StringDecoder.GetString(1379129332), StringDecoder.GetString(1379129142), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Resetting gid makes a retry from the editor run the insert path again, with a fresh
            ' Guid and a fresh number.
            If insertMode Then
                obj.gid = Guid.Empty
            End If

            outcome = False
        Finally
            ' After a failure the unit of work is kept, so a retry uses the same one. It is
            ' disposed only after a successful commit.
            If outcome Then
                Me.uow.Dispose()
                Me.uow = Nothing
            End If

            ' Disposed on every path where it was created, whether the save succeeded or failed.
            If prgrsv IsNot Nothing Then
                ' libero la risorsa
                prgrsv.Dispose()
            End If

        End Try

    End Sub
#End Region

    Private Sub wwInserisci() Handles UcGridCommands1.ClickbtnNew
        ' The new producer lives in Session1, not in uow. The editor persists it through
        ' SaveProducer.
        Dim obj As New Produttore(Me.Session1)
        Using dfp As New ProduttoreEditForm(obj, AddressOf Me.SaveProducer)

            ' After OK, the object is saved again in Session1 and added to the collection. The
            ' collection is then reloaded to pick up the committed data.
            If dfp.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    obj.Save()
                    Me.ProducersCollection.Add(obj)
                    Me.ProducersCollection.Reload()
                Catch ex As Exception
                    ' errore in commit
                    XtraMessageBox.Show(StringDecoder.GetString(1379101688), StringDecoder.GetString(1379129142), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If

        End Using

    End Sub


    Private Sub wwModifica() Handles UcGridCommands1.ClickbtnEdit
        Dim obj As Produttore

        obj = AppUtilities.GetFocusedRowValue(Of Produttore)(Me.ProducersView)
        If obj Is Nothing Then Exit Sub

        ' A separate unit of work reloads the producer by gid, so the editor changes a copy. The
        ' grid row stays unchanged until the reload.
        Me.uow = New DevExpress.Xpo.UnitOfWork

        Dim obj1 As Produttore = Me.uow.GetObjectByKey(Of Produttore)(obj.gid)

        Using dfp As New ProduttoreEditForm(obj1, AddressOf Me.SaveProducer)

            ' On OK, SaveProducer has already committed and released uow. On cancel, the changes
            ' are rolled back and the unit of work is disposed here.
            If dfp.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    Me.ProducersCollection.Reload()
                Catch ex As Exception
                    ' errore in commit
                    XtraMessageBox.Show(StringDecoder.GetString(1379101688), StringDecoder.GetString(1379129142), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                ' rollback delle modifiche
                Me.uow.RollbackTransaction()
                Me.uow.Dispose()
                Me.uow = Nothing
            End If

        End Using

    End Sub


    Private Sub wwElimina() Handles UcGridCommands1.ClickbtnDelete
        Dim obj As Produttore
        obj = AppUtilities.GetFocusedRowValue(Of Produttore)(Me.ProducersView)

        ' A producer with linked articles cannot be deleted. A warning is shown and nothing is
        ' removed.
        If obj.articoli.Count > 0 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379020129), StringDecoder.GetString(1379019908), Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' The confirmation text is formatted with the producer's idProduttore and descrizione.
        If XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379020002), obj.idProduttore, obj.descrizione), StringDecoder.GetString(1379019908), Windows.Forms.MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            obj.Delete()
            Me.ProducersCollection.Remove(obj)
            Me.ProducersCollection.Reload()
        End If

    End Sub


    Private Sub wwConsenti(enableEditing As Boolean) Handles UcGridCommands1.CheckLocked

        ' disabilito in ogni caso sempre la modalità detail sul produttore
        Me.ProducersView.OptionsDetail.EnableMasterViewMode = False

        ' The ReadOnly option takes the event argument as it is.
        Me.ProducersView.OptionsBehavior.ReadOnly = enableEditing
    End Sub


    Private Sub wwFiltro() Handles UcGridCommands1.ClickbtnFilter
        Using dlg As New synoTro.frmBASE_Filter
            Dim genuineResult As synoTro.IsGenuineResult

            ' assegno il riferimento alla griglia master. Mi servirà dopo per ricavare le colonne
            dlg.SetGridControl(Me.Grid)
            ' The dialog opens with the filter currently active on the view.
            dlg.FilterControl1.FilterCriteria = Me.ProducersView.ActiveFilterCriteria
            If dlg.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                ' assegno il filtro impostato alla dataview principale per poter attivare la ricerca
                ' solo se il programma è registrato e non scaduto.
                genuineResult = synoTro.IsGenuineResult.NotGenuine
                ' If the check throws, genuineResult stays NotGenuine and the not-registered
                ' message is shown.
                Try
                    genuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
                Catch ex As Exception
                End Try

                If GenuineChecker.IsAcceptedResult(genuineResult) Then
                    If GenuineChecker.IsDateExpired() Then
                        Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379118888), StringDecoder.GetString(1379119037), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                        Return
                    End If
                Else
                    Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379118967), StringDecoder.GetString(1379119037), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    Return
                End If

                ' Reached only when the check is accepted and not expired. On either early Return,
                ' the previous filter stays in place.
                Me.ProducersView.ActiveFilterCriteria = dlg.FilterControl1.FilterCriteria
            End If
        End Using

    End Sub


    Private Sub GridView1_HideCustomizationForm(ByVal sender As Object, ByVal e As EventArgs)
        ' The handler is removed first so it runs once per customization session. wwLayout
        ' attaches it again each time.
        RemoveHandler Me.ProducersView.HideCustomizationForm, AddressOf Me.GridView1_HideCustomizationForm
        Dim genuineResult As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
        Try
            genuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' The layout is saved only when the check is accepted and not expired. Otherwise a message
        ' is shown and nothing is written.
        If GenuineChecker.IsAcceptedResult(genuineResult) Then
            If GenuineChecker.IsDateExpired() Then
                Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379118096), StringDecoder.GetString(1379119037), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return
            End If
        Else
            Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379118994), StringDecoder.GetString(1379119037), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Return
        End If

        ' salvo il layout della vista
        Me.ProducersView.SaveLayoutToRegistry(AppConfiguration.FormatTitle(Me.LayoutKey))
    End Sub

    Private Sub wwLayout() Handles UcGridCommands1.ClickbtnCustomize
        ' interfaccia per la modifica del layout della griglia utente
        Me.ProducersView.ShowCustomization()
        ' Attached after the customization form opens, so closing it triggers the license check
        ' and the layout save.
        AddHandler Me.ProducersView.HideCustomizationForm, AddressOf GridView1_HideCustomizationForm
    End Sub

    Protected Friend Overrides Sub Execute()
        ' Dropping the identity map discards cached objects, so Reload reads current database
        ' values instead of reusing stale instances.
        Me.Session1.DropIdentityMap()
        Me.ProducersCollection.Reload()
    End Sub

    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles ProducersView.CellValueChanged
        ' devo sovrascrivere la data ultima modifica del produttore ogni volta che cambio qualcosa
        Dim gd As Produttore

        ' Each in-grid cell edit stamps the focused producer's modification date and saves it
        ' right away in its session.
        gd = AppUtilities.GetFocusedRowValue(Of Produttore)(Me.ProducersView)

        gd.dataUltimaModifica = DateTime.Now
        gd.Save()
    End Sub

    Private Sub wwStampa() Handles UcGridCommands1.ClickbtnPrint
        ' The ribbon preview opens only when the grid reports that printing is available.
        If Me.Grid.IsPrintingAvailable Then
            Me.Grid.ShowRibbonPrintPreview()

        End If
    End Sub
End Class
