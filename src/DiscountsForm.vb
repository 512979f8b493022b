' Lists and edits discount records in a DevExpress grid backed by XPO collections, and limits the
' form by a licence check done in the constructor. The constructor stores the check's outcome in
' UnderConditions, which later decides whether filtering is allowed and is passed to the grid
' setup. New and Edit open DiscountEditForm and hand it SaveRecord as the save callback.
' SaveRecord and the Edit handler share the uow field, so a unit of work opened for an edit is the
' one SaveRecord commits. Saving a customised grid layout re-runs the licence check before writing
' to the registry.
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class DiscountsForm

    Private Checking As synoTro.IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts True and becomes False only when the licence result is accepted and not expired, so
    ''' any failed, rejected or throwing check leaves the form restricted.
    ''' </summary>
    Private UnderConditions As Boolean = True
    Private uow As DevExpress.Xpo.UnitOfWork = Nothing
    ''' <summary>
    ''' Becomes True only when UnderConditions is False; while it stays False the constructor
    ''' disables the grid commands and shows the error message.
    ''' </summary>
    Private OpenNkClose As Boolean = False

    Friend Sub New()

        ' chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.LayoutKey = StringDecoder.GetString(1378998382)
        Me.UcGridCommands1.SetSearchClient(Me.GridControl1)

        Dim licenseResult As IsGenuineResult = IsGenuineResult.NotGenuine
        ' A throwing licence check is treated the same as a not-genuine result, so the form still
        ' opens in its restricted state.
        Try
            licenseResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As System.Exception
            licenseResult = IsGenuineResult.NotGenuine
        End Try
        Checking = licenseResult
        If GenuineChecker.IsAcceptedResult(licenseResult) Then

            'HAI UN LICENZA MA E' SCADUTA?
            If Not GenuineChecker.IsDateExpired() Then
                UnderConditions = False
            Else
                UnderConditions = True
            End If
        End If
        'HOOK CONTROLS
        Me.ConfigureGridView(Me.GridView1, UnderConditions)

        If Not UnderConditions Then OpenNkClose = True

        ' Exit Sub only skips the rest of the constructor; the form is still created and can be
        ' shown with its commands disabled.
        If Not OpenNkClose Then
            Me.UcGridCommands1.DisableAll()
            Me.XpCollection1.TopReturnedObjects = 0

            Dim msgErrorMessage As String = "Comunicazione di errore" & Chr(13) _
            & "Ci dispiace abbiamo riscontrato un errore non riconosciuto dal sistema." & Chr(13) _
            & "Sotto trovate le possibili cause e rimedi" & Chr(13) & Chr(13) _
            & "Licenza scaduta: " & Chr(13) _
            & "rivolgersi al servizio clienti per il rinnovo/attivazione licenza" & Chr(13) & Chr(13) _
            & "Assenza connessione internet: " & Chr(13) _
            & "assicurarsi che la connessione internet sia attiva e funzionante."

            XtraMessageBox.Show(msgErrorMessage, StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

    End Sub

    Private Sub DiscountsForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.GridView1.BestFitColumns(True)
    End Sub

    ''' <summary>
    ''' DropIdentityMap makes the reloads read current database values rather than objects the
    ''' session already holds. The lookup collections reload before the main collection.
    ''' </summary>
    Protected Friend Overrides Sub Execute()
        Me.Session1.DropIdentityMap()
        Me.xpcMerceologiche.Reload()
        Me.xpcProduttori.Reload()
        Me.XpCollection1.Reload()
    End Sub

    ''' <summary>
    ''' Ret reports success back to the edit form. On success the unit of work is disposed and
    ''' cleared; on failure it is kept, so a later retry commits through the same one.
    ''' </summary>
    Friend Sub SaveRecord(ByRef sender As synoTro.dradeTor.XPO_BASE, ByRef Ret As Boolean)
        Ret = False
        ' When Edit has already opened a unit of work this reuses it; otherwise, as for New, it
        ' opens a nested unit of work on Session1.
        If uow Is Nothing Then
            uow = Me.Session1.BeginNestedUnitOfWork 'CREO L'UNIT OF WORK INNESTATO PER LA TRANSAZIONE
        End If

        Dim SetGuid As Boolean
        Try

            ' An empty gid marks a record that has never been saved. Only such records are checked
            ' for a merceologica and given a new gid and creation date. Records that already have
            ' a gid just get their modification date updated.
            If sender.gid = System.Guid.Empty Then
                Dim bad As sconto = TryCast(sender, sconto)
                If bad IsNot Nothing Then
                    If bad.merceologica Is Nothing Then
                        XtraMessageBox.Show("Non è possibile salvare uno sconto senza associare una MERCEOLOGICA", "Completare i campi richiesti", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Ret = False
                        Exit Sub
                    End If
                Else
                    Throw New Exception("Tipo personalizzato non campatibile con la maschera")
                End If


                'un clone potebbe gia avere un Gid e quindi non calcolo il GID
                sender.gid = Guid.NewGuid
                sender.dataCreazione = Date.Now
                SetGuid = True
            End If

            sender.dataUltimaModifica = Date.Now
            sender.Save()
            uow.CommitChanges()

            Ret = True

        Catch ex As System.Exception
            XtraMessageBox.Show("Si è verificato un errore non previsto. Ci dispiace!" & ex.Message, "Contattare il supporto synoTro", MessageBoxButtons.OK, MessageBoxIcon.Error)
            'AZZERO IL GUID IN NUOVO 
            If SetGuid Then sender.gid = System.Guid.Empty
            Ret = False
        Finally
            If Ret Then
                uow.Dispose()
                uow = Nothing
            End If
        End Try
    End Sub

    Private Sub handleBtnAdd() Handles UcGridCommands1.ClickbtnNew


        ' The new discount belongs to Session1. After the dialog returns OK it is saved again
        ' there and added to the collection, then the collection is reloaded.
        Dim newobj As New sconto(Me.Session1)

        Using newFM As New DiscountEditForm(newobj, AddressOf SaveRecord)
            If newFM.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    newobj.Save()
                    Me.XpCollection1.Add(newobj)
                    Me.XpCollection1.Reload()
                Catch exc As System.Exception
                    Dim errorDialog As New ErrorReporter("Errore durante la fase di salvataggio dei dati:", exc, "Errore di salvataggio")
                    errorDialog.ShowErrorDialog(True)
                End Try
            End If
        End Using

    End Sub

    Private Sub handleBtnEdit() Handles UcGridCommands1.ClickbtnEdit

        Dim selObj As sconto = AppUtilities.GetFocusedRowValue(Of sconto)(Me.GridView1)
        If selObj Is Nothing Then Exit Sub
        ' Rolls back and disposes any unit of work left over from an earlier failed save, so stale
        ' changes are not committed with this edit.
        If uow IsNot Nothing Then
            uow.RollbackTransaction()
            uow.Dispose()
        End If
        uow = New DevExpress.Xpo.UnitOfWork
        ' The edit form gets a copy loaded by gid into the fresh unit of work, not the grid's
        ' object. Changes stay out of the grid until that unit of work commits.
        Dim myObj As sconto = uow.GetObjectByKey(Of sconto)(selObj.gid)

        Using myFm As New DiscountEditForm(myObj, AddressOf SaveRecord)
            If myFm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' Saved in another unit of work: cached objects are dropped so the grid shows it.
                    Me.Session1.DropIdentityMap()
                    Me.XpCollection1.Reload()
                Catch exc2 As System.Exception
                    Dim errorDialog As New ErrorReporter("Errore durante la fase di salvataggio dei dati:", exc2, "Errore di salvataggio")
                    errorDialog.ShowErrorDialog(True)
                End Try
            Else
                uow.RollbackTransaction()
                uow.Dispose()
                uow = Nothing
            End If
        End Using
    End Sub

    Private Sub handleBtnDelete() Handles UcGridCommands1.ClickbtnDelete
        Dim obj As sconto = AppUtilities.GetFocusedRowValue(Of sconto)(Me.GridView1)
        If obj Is Nothing Then Exit Sub
        ' Records without a merceologica cannot be deleted. This also keeps the confirmation text
        ' below from reading the description of a missing object.
        If obj.merceologica Is Nothing Then
            XtraMessageBox.Show("Non è possibile cancellare l'oggetto", "Selezionare un record", MessageBoxButtons.OK, MessageBoxIcon.Warning) : Exit Sub
        End If

        ' A missing produttore shows as an empty name in the prompt. For example, with no
        ' produttore and merceologica "X", the prompt names '' and 'X'.
        If XtraMessageBox.Show(String.Format("Sei sicuro di voler cancellare l'associazione tra il produttore '{0}' e la merceologica '{1}'", If(obj.produttore IsNot Nothing, obj.produttore.descrizione, String.Empty), obj.merceologica.descrizione), "Attenzione cancellazione record", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                obj.Delete()
                Me.XpCollection1.Remove(obj)
                Me.XpCollection1.Reload()
            Catch ex As System.Exception
                Dim errorDialog As New ErrorReporter(StringDecoder.GetString(1378999683), ex, "Errore di salvataggio")
                errorDialog.ShowErrorDialog(True)
            End Try
        End If

    End Sub

    Private Sub handleBtnFilter() Handles UcGridCommands1.ClickbtnFilter
        Using dlg As New frmBASE_Filter
            dlg.SetGridControl(Me.GridControl1)
            dlg.FilterControl1.FilterCriteria = Me.GridView1.ActiveFilterCriteria
            If (dlg.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK) Then
                ' In restricted mode the dialog still opens, but its criteria are thrown away and
                ' the grid filter stays as it was.
                If UnderConditions Then
                    XtraMessageBox.Show("Filtro non disponibile in modalità DEMO", StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.GridView1.ActiveFilterCriteria = dlg.FilterControl1.FilterCriteria
                End If
            End If
        End Using
    End Sub

    Private Sub handleBtnFullZoom(ByVal fullscreen As Boolean) Handles UcGridCommands1.CheckLocked
        Me.GridView1.OptionsBehavior.ReadOnly = fullscreen
    End Sub

    ''' <summary>
    ''' Runs when the customisation window closes. The layout is saved only if the licence is
    ''' accepted and not expired. On any other result it returns early and the handler stays
    ''' attached, so it runs again the next time the window closes.
    ''' </summary>
    Private Sub gr_HideCustomizationForm(sender As Object, e As EventArgs)
        Dim licenseResult As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            licenseResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As System.Exception

        End Try

        If GenuineChecker.IsAcceptedResult(licenseResult) Then
            If GenuineChecker.IsDateExpired() Then
                XtraMessageBox.Show(StringDecoder.GetString(1379118096), "Fallita connessione con il server per ottenere le informazioni di licenza", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            XtraMessageBox.Show("Impossibile rilevare i requisiti di licenza: personalizzazione non disponibile finchè non verrà ristabilita la connessione", "Fallita connessione con il server per ottenere le informazioni di licenza", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        'MODIFICA CUSTOMIZAZIONE ANCHE PER BASE CLIENTI
        Me.GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle(Me.LayoutKey))

        ' Detaches after a successful save, so later closes of the window do not save again until
        ' Customize attaches it anew.
        RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf gr_HideCustomizationForm
        'FINE CUSTOMIZZAZIONE CLIENTI
    End Sub

    Private Sub gridCustomization_menuClick() Handles UcGridCommands1.ClickbtnCustomize
        Me.GridView1.ShowCustomization()
        ' Removing before adding keeps at most one subscription, even after several clicks of
        ' Customize.
        RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf gr_HideCustomizationForm
        AddHandler Me.GridView1.HideCustomizationForm, AddressOf gr_HideCustomizationForm

    End Sub

    ''' <summary>
    ''' In-grid edits are saved straight away in the row's own session, with the modification date
    ''' refreshed.
    ''' </summary>
    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Dim obj As sconto = e.Row

        'AGGIORNO LA DATA DI ULTIMA MODIFICA
        obj.dataUltimaModifica = Date.Now
        obj.Save()

    End Sub

    Private Sub txtSconto1_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles txtSconto1.ParseEditValue

        ' Null, DBNull, empty and whitespace-only values are skipped and left to the editor's
        ' default parsing.
        If (Not e.Value Is Nothing) And Not e.Value Is System.DBNull.Value And Not String.IsNullOrWhiteSpace(e.Value & String.Empty) Then
            Dim val As String = e.Value.ToString

            ' Makes the text use the configured decimal separator. If the separator is missing,
            ' one character is replaced only when the configured separator matches a particular
            ' value. Otherwise a particular string is replaced with the configured separator.
            If Not val.Contains(AppConfiguration.GetDecimalSeparator()) Then
                If AppConfiguration.GetDecimalSeparator() = StringDecoder.GetString(1379113013) Then
                    val = val.Replace(StringDecoder.GetString(1379135341), AppConfiguration.GetDecimalSeparator())
                End If
            Else
                val = val.Replace(StringDecoder.GetString(1379113013), AppConfiguration.GetDecimalSeparator())
            End If
            ' NumberStyles.Currency accepts thousands separators and currency symbols. Non-numeric
            ' text is left to the editor's own parsing.
            Dim parsed As Decimal
            If Not Decimal.TryParse(val, System.Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, parsed) Then Return
            ' Setting Handled makes the editor use this parsed Decimal instead of parsing the raw
            ' text itself.
            e.Value = parsed
            e.Handled = True

        End If
    End Sub


End Class
