' Shows supplier (fornitore) records in a grid bound to an XPO collection, and connects the grid
' command bar's new, edit, delete, lock, filter, customize and print events to handlers. A license
' check in the constructor sets limitedMode, which limits the collection to one returned object
' and blocks applying filters. create and saving repeat the check each time they run. New and edit
' both open SupplierEditForm with saveRecord as its save callback, and saveRecord works through
' the shared uow field that visualizza creates and disposes around the edit dialog.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class ReportPanel

    Private genuineStatus As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts True, so it stays True unless the license result is accepted and the date has not
    ''' expired.
    ''' </summary>
    Private limitedMode As Boolean = True
    Dim uow As UnitOfWork = Nothing

    Sub New()

        InitializeComponent()
        Me.UcGridCommands1.SetSearchClient(GridControl1)

        AddHandler UcGridCommands1.ClickbtnNew, AddressOf create
        AddHandler UcGridCommands1.ClickbtnEdit, AddressOf visualizza
        AddHandler UcGridCommands1.CheckLocked, AddressOf lockGrid
        AddHandler UcGridCommands1.ClickbtnFilter, AddressOf configFilter
        AddHandler UcGridCommands1.ClickbtnCustomize, AddressOf custom

        Dim val As IsGenuineResult = IsGenuineResult.NotGenuine

        ' If the check throws, the result is treated as NotGenuine, which keeps limited mode on.
        Try
            val = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            val = IsGenuineResult.NotGenuine
        End Try

        genuineStatus = val

        If GenuineChecker.IsAcceptedResult(val) Then
            If GenuineChecker.IsDateExpired() = False Then
                limitedMode = False
            Else
                limitedMode = True
            End If
        End If

        ConfigureGridView(GridView1, limitedMode)

        ' In limited mode the collection loads at most one object.
        If limitedMode = True Then XpCollection1.TopReturnedObjects = 1

    End Sub

    Protected Friend Overrides Sub Execute()

        ' Dropping the identity map makes Reload fetch fresh data instead of reusing the cached
        ' object instances.
        Session1.DropIdentityMap()
        Me.XpCollection1.Reload()

    End Sub


    ''' <summary>
    ''' Refuses a new record if the collection already holds one or more and the license is not
    ''' accepted, or is accepted but expired. If the check throws, val stays NotGenuine.
    ''' </summary>
    Private Sub create()

        Dim val As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            val = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception

        End Try
        If GenuineChecker.IsAcceptedResult(val) Then
            If GenuineChecker.IsDateExpired() = True Then
                If XpCollection1.Count >= 1 Then
                    XtraMessageBox.Show( _
                       "Database DEMO: Macrocategorie limitate a massimo 2 entries...", _
                       "Limitazioni demo", _
                       MessageBoxButtons.OK, _
                       MessageBoxIcon.Information)

                    Exit Sub

                End If
            End If
        Else
            If XpCollection1.Count >= 1 Then
                XtraMessageBox.Show( _
                   "Database DEMO: Macrocategorie limitate a massimo 2 entries...", _
                   "Limitazioni demo", _
                   MessageBoxButtons.OK, _
                   MessageBoxIcon.Information)

                Exit Sub

            End If
        End If

        Dim primo As New fornitore(Session1)

        ' An empty gid tells saveRecord to treat the record as new and assign its gid, creation
        ' date and idFornitore.
        primo.gid = Guid.Empty

        Using formMod As New SupplierEditForm(primo, AddressOf saveRecord)

            If formMod.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' The record joins the grid only when the dialog returns OK.
                XpCollection1.Add(primo)
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Reports success through the ByRef result flag. A new record gets its number from
    ''' ConstantCounter.Increment(False). The counter is committed only after uow.CommitChanges
    ''' succeeds. If that commit throws, Finally disposes the counter without committing it.
    ''' </summary>
    Friend Sub saveRecord(ByRef xpo As XPO_BASE, ByRef result As Boolean)
        result = False

        ' Reuses the uow that visualizza opened. If none is open, it starts a nested unit of work
        ' on Session1.
        If uow Is Nothing Then uow = Session1.BeginNestedUnitOfWork()

        Dim tran As ConstantCounter = Nothing

        Dim nuovo As Boolean

        Try

            If xpo.gid = Guid.Empty Then

                xpo.gid = Guid.NewGuid
                xpo.dataCreazione = Date.Now
                nuovo = True

                tran = New ConstantCounter(uow.DataLayer, StringResources.GetConstantCode(), StringResources.GetConstantDescription(), System.Guid.Empty)

                ' The cast assumes the object passed in is a fornitore.
                CType(xpo, fornitore).idFornitore = tran.Increment(False)

            End If

            xpo.dataUltimaModifica = Date.Now

            xpo.Save()
            uow.CommitChanges()
            If Not tran Is Nothing Then
                tran.Commit()
            End If
            result = True

        Catch ex As Exception
            If nuovo = True Then

                ' Resetting the gid means the next attempt is again handled as a new record.
                xpo.gid = Guid.Empty
            End If

            result = False

            Dim eccezione As New ErrorReporter("Si è veriticato un errore duranrte il salvataggio...", ex, "Rollback effettuato")
            eccezione.ShowErrorDialog(True)

        Finally

            ' After a failure the uow stays open, so the next call reuses it.
            If result Then
                uow.Dispose()
                uow = Nothing
            End If


            If Not tran Is Nothing Then
                tran.Dispose()
            End If

        End Try


    End Sub

    Private Sub lockGrid(ByVal locked As Boolean)

        GridView1.OptionsBehavior.ReadOnly = locked

    End Sub

    ''' <summary>
    ''' Loads the focused supplier again by gid in a fresh UnitOfWork, so the form edits that copy
    ''' rather than the grid's instance. After OK, the collection reloads to show the saved changes.
    ''' </summary>
    Private Sub visualizza()

        Dim obj As fornitore = AppUtilities.GetFocusedRowValue(Of fornitore)(GridView1)

        If obj Is Nothing Then Exit Sub

        Dim temp As fornitore = obj
        ' Disposes any uow left open by an earlier failed save.
        If uow IsNot Nothing Then uow.Dispose()
        uow = New UnitOfWork()
        Dim pers As fornitore = uow.GetObjectByKey(Of fornitore)(temp.gid)

        If Not pers Is Nothing Then

            Using formMod As New SupplierEditForm(pers, AddressOf saveRecord)
                If formMod.ShowDialog = System.Windows.Forms.DialogResult.OK Then
                    Try
                        XpCollection1.Reload()
                    Catch ex As Exception
                        XtraMessageBox.Show("Errore caricamento oggetto dal database...", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End Try

                End If
            End Using

        End If

        ' Catches a uow still open after Cancel or a failed save. saveRecord has already cleared
        ' it after a successful one.
        If uow IsNot Nothing Then
            uow.Dispose()
            uow = Nothing
        End If

    End Sub

    ''' <summary>
    ''' Refuses to delete a supplier that any articoli reference, and otherwise asks for Yes/No
    ''' confirmation. On Yes it deletes the object and removes it from the collection.
    ''' </summary>
    Private Sub del() Handles UcGridCommands1.ClickbtnDelete

        Dim tempo As fornitore

        tempo = AppUtilities.GetFocusedRowValue(Of fornitore)(GridView1)

        If tempo Is Nothing Then Exit Sub

        If tempo.articoli.Count > 0 Then
            XtraMessageBox.Show("Non si può eliminare un fornitore utilizzato in almeno un articolo...", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Dim dr As DialogResult = XtraMessageBox.Show("Attenzione!!! Stai eliminando il fornitore: " & tempo.idFornitore & " - " & tempo.descrizione, _
                                                    "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Information)

        If dr = DialogResult.Yes Then

            tempo.Delete()
            XpCollection1.Remove(tempo)
        End If

    End Sub

    ''' <summary>
    ''' Runs when the customization form closes. It saves the layout to the registry only when the
    ''' license is accepted and not expired.
    ''' </summary>
    Private Sub saving(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim val As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            val = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception

        End Try
        If GenuineChecker.IsAcceptedResult(val) Then
            If GenuineChecker.IsDateExpired() = True Then
                XtraMessageBox.Show("Database DEMO: Realizzazione layout NON ammessa...", "Limitazioni demo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            XtraMessageBox.Show("Realizzazione layout NON ammessa...", "Limitazioni demo", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle("layout"))

        ' Unsubscribing after a save means the next custom call leaves only one subscription in
        ' place.
        RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf saving

    End Sub

    Private Sub custom()

        Me.GridView1.ShowCustomization()
        ' The layout is saved when the customization window closes, not when it opens.
        AddHandler Me.GridView1.HideCustomizationForm, AddressOf saving

    End Sub

    Private Sub configFilter()

        Using dlg As New frmBASE_Filter

            dlg.SetGridControl(GridControl1)
            ' The dialog starts with the grid's current filter.
            dlg.FilterControl1.FilterCriteria = Me.GridView1.ActiveFilterCriteria

            If dlg.ShowDialog(Startup.GetMainMenu()) = System.Windows.Forms.DialogResult.OK Then
                ' In limited mode the filter the user built is thrown away.
                If limitedMode = True Then
                    XtraMessageBox.Show("Database DEMO: Filtro sul layout NON ammessa...", "Limitazioni demo", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.GridView1.ActiveFilterCriteria = dlg.FilterControl1.FilterCriteria
                End If
            End If

        End Using

    End Sub

    ''' <summary>
    ''' Edits made directly in the grid get a new modification time and are saved straight away.
    ''' </summary>
    Private Sub GridView1_RowUpdated(sender As System.Object, e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated

        Dim pers As fornitore = CType(e.Row, fornitore)
        pers.dataUltimaModifica = Date.Now
        pers.Save()

    End Sub

    Private Sub printGrid() Handles UcGridCommands1.ClickbtnPrint

        ' Opens the preview only when printing is available.
        If Me.GridControl1.IsPrintingAvailable Then
            Me.GridControl1.ShowRibbonPrintPreview()
        End If

    End Sub

End Class
