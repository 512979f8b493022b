' Lists VAT code records in a grid and handles the add, edit, delete, filter,
' column-customization, lock and print commands raised by the command bar control. Add and edit
' open a modal edit dialog that saves through SaveRecord, which shares the _nestedUOW field with
' the handler that opened the dialog; each handler then disposes or rolls back that unit of work.
' When a code becomes the default, a session statement runs before the flag is written again and
' the collection reloads. A license check in the constructor sets _bRestricted, which drives grid
' configuration and whether chosen filters are applied.
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class VatCodesForm
    ''' <summary>
    ''' Holds the constructor's license result; it starts as NotGenuine, so a check that throws
    ''' leaves it there.
    ''' </summary>
    Dim gLicensed As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts True and is cleared only when the license is accepted and its date has not expired.
    ''' </summary>
    Dim _bRestricted As Boolean = True
    ''' <summary>
    ''' Shared by the add and edit handlers and the SaveRecord callback; whoever finds it set at the
    ''' end disposes it and clears it back to Nothing.
    ''' </summary>
    Dim _nestedUOW As UnitOfWork = Nothing

    ''/////////////////////////////////////////////////////////////////
    Public Sub New()
        MyBase.New()

        'La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' The same key later names the registry location where the customized grid layout is
        ' saved.
        LayoutKey = StringDecoder.GetString(1379008601)
        ' Connects the command bar's search to this grid.
        UcGridCommands1.SetSearchClient(GridControl1)

        'verifico se la licenza prevede impostazioni che non puo gestire
        Dim licenseResult As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            ' Any exception counts as NotGenuine, so the form opens restricted instead of failing.
            licenseResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            licenseResult = IsGenuineResult.NotGenuine
        End Try
        gLicensed = licenseResult

        ' in funzione della licenza utente abilito o disabilito funzionalita
        If GenuineChecker.IsAcceptedResult(licenseResult) AndAlso Not GenuineChecker.IsDateExpired() Then
            _bRestricted = False
        End If

        ' Runs after the restriction flag is final, because the grid setup depends on it.
        ConfigureGridView(GridView1, _bRestricted)

    End Sub

    ''//////////////////////////////////////////////////////////////////////
    Friend Sub SaveRecord(ByRef record As XPO_BASE, ByRef saved As Boolean)
        ' Reset first, so every exit path reports False unless the commit completes.
        saved = False
        ' Edit creates its own unit of work before opening the dialog; add has none, so one is
        ' begun here, nested in Session1.
        If _nestedUOW Is Nothing Then
            _nestedUOW = Session1.BeginNestedUnitOfWork()
        End If

        Dim isNew As Boolean
        Try
            ' An empty gid marks a record never saved: the key and creation time are set once,
            ' while the modification time is stamped on every save.
            If record.gid = Guid.Empty Then
                record.gid = Guid.NewGuid()
                record.dataCreazione = DateTime.Now
                isNew = True
            End If
            record.dataUltimaModifica = DateTime.Now
            record.Save()
            _nestedUOW.CommitChanges()
            saved = True
            ' The unit of work is disposed and cleared once saved, so it commits at most once. A
            ' failed save keeps it, so a retry from the dialog saves through the same one.
            _nestedUOW.Dispose()
            _nestedUOW = Nothing
        Catch ex As Exception
            XtraMessageBox.Show(StringDecoder.GetString(1379129332), StringDecoder.GetString(1379129142), MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' Putting the empty key back lets a retry treat the record as new and assign a fresh
            ' key and creation time.
            If isNew Then
                record.gid = Guid.Empty
            End If
            saved = False
        End Try
    End Sub

    Private Sub AddNewVatCode() Handles UcGridCommands1.ClickbtnNew
        Dim vatCode As New codiceIVA(Session1)
        Using editForm As New VatCodeEditForm(vatCode, New SalonEditForm.RecordStateHandler(AddressOf SaveRecord))
            If editForm.ShowDialog() = DialogResult.OK Then
                Try
                    ' The session statement runs before the flag is set and saved again, so the
                    ' new record's flag is written after it; dropping the identity map makes
                    ' cached objects reload.
                    If vatCode.isDefault Then
                        Session1.ExecuteNonQuery(StringDecoder.GetString(1379009511))
                        vatCode.isDefault = True
                        vatCode.Save()
                        XpCollection1.Add(vatCode)
                        Session1.DropIdentityMap()
                    End If
                    XpCollection1.Reload()
                Catch ex As Exception
                    XtraMessageBox.Show(StringDecoder.GetString(1379101688), StringDecoder.GetString(1379129142), MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End Using
        ' Disposes any unit of work SaveRecord left behind, such as after a failed save or a
        ' cancelled dialog.
        If _nestedUOW IsNot Nothing Then _nestedUOW.Dispose() : _nestedUOW = Nothing
    End Sub

    Private Sub EditVatCode() Handles UcGridCommands1.ClickbtnEdit
        Dim vatCode As codiceIVA
        Dim wasDefault As Boolean
        Dim selected As codiceIVA

        selected = AppUtilities.GetFocusedRowValue(Of codiceIVA)(GridView1)
        If selected Is Nothing Then Exit Sub
        ' A fresh unit of work keeps the dialog's edits apart from the grid's Session1 objects;
        ' the record is reloaded into it by key.
        _nestedUOW = New UnitOfWork()
        vatCode = _nestedUOW.GetObjectByKey(Of codiceIVA)(selected.gid)
        ' The earlier flag is kept so the session statement runs only when the code newly becomes
        ' the default.
        wasDefault = vatCode.isDefault

        Using editForm As New VatCodeEditForm(vatCode, New SalonEditForm.RecordStateHandler(AddressOf SaveRecord))
            If editForm.ShowDialog() = DialogResult.OK Then
                Try
                    If Not wasDefault AndAlso vatCode.isDefault Then
                        Session1.ExecuteNonQuery(StringDecoder.GetString(1379009511))
                        Session1.DropIdentityMap()
                    End If
                    ' A separate unit of work writes the default flag again after the session
                    ' statement has run.
                    Using uow As New UnitOfWork()
                        Dim stored As codiceIVA = uow.GetObjectByKey(Of codiceIVA)(vatCode.gid)
                        If stored IsNot Nothing AndAlso vatCode.isDefault Then
                            stored.isDefault = True
                            uow.CommitChanges()
                        End If
                    End Using
                    XpCollection1.Reload()
                    ' Returning skips the rollback below; on a successful save SaveRecord has
                    ' already disposed the unit of work.
                    Return
                Catch ex As Exception
                    MessageBox.Show(StringDecoder.GetString(1379101688), StringDecoder.GetString(1379129142), MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return
                End Try
            End If
            ' Reached only when the dialog does not return OK, discarding the edits made in the
            ' edit unit of work.
            _nestedUOW.RollbackTransaction()
            _nestedUOW.Dispose()
            _nestedUOW = Nothing
        End Using
    End Sub

    Private Sub DeleteVatCode() Handles UcGridCommands1.ClickbtnDelete
        Dim vatCode As codiceIVA

        vatCode = AppUtilities.GetFocusedRowValue(Of codiceIVA)(GridView1)
        ' A code still referenced by articles is not deleted; the warning appears before any
        ' confirmation.
        If vatCode.articoloes.Count > 0 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379009488), StringDecoder.GetString(1379009399), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If

        ' The confirmation text is formatted with the code's id and description.
        If MessageBox.Show(String.Format(StringDecoder.GetString(1379009365), vatCode.idCodiceIVA, vatCode.descrizione), StringDecoder.GetString(1379009153), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            Try
                vatCode.Delete()
                XpCollection1.Remove(vatCode)
                XpCollection1.Reload()
            Catch ex As Exception
                MessageBox.Show(StringDecoder.GetString(1379107661), StringDecoder.GetString(1379107471), MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub ShowFilter() Handles UcGridCommands1.ClickbtnFilter
        Using filterForm As New frmBASE_Filter()
            filterForm.SetGridControl(GridControl1)
            filterForm.FilterControl1.FilterCriteria = GridView1.ActiveFilterCriteria
            If filterForm.ShowDialog(Startup.GetMainMenu()) = DialogResult.OK Then
                ' In restricted mode the dialog can still be used, but its criteria are not
                ' applied and the grid keeps its current filter.
                If _bRestricted Then
                    Return
                End If
                GridView1.ActiveFilterCriteria = filterForm.FilterControl1.FilterCriteria
            End If
        End Using
    End Sub

    Private Sub LockGrid(ByVal locked As Boolean) Handles UcGridCommands1.CheckLocked
        ' The command bar's lock toggle switches the grid between read-only and editable.
        GridView1.OptionsBehavior.ReadOnly = locked
    End Sub

    Private Sub GridView1_HideCustomizationForm(ByVal sender As Object, ByVal e As EventArgs)
        ' The handler detaches itself, so it runs once for each ShowColumnChooser call, which
        ' attaches it again.
        RemoveHandler GridView1.HideCustomizationForm, AddressOf GridView1_HideCustomizationForm

        Dim licenseResult As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            ' A failed check leaves NotGenuine, which leads to the second message and no layout
            ' save.
            licenseResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If GenuineChecker.IsAcceptedResult(licenseResult) Then
            If GenuineChecker.IsDateExpired() Then
                MessageBox.Show(StringDecoder.GetString(1379118096), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
        Else
            MessageBox.Show(StringDecoder.GetString(1379118994), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If

        ' The layout is saved only when the license is accepted and its date has not expired.
        GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle(LayoutKey))
    End Sub

    Private Sub ShowColumnChooser() Handles UcGridCommands1.ClickbtnCustomize
        GridView1.ShowCustomization()
        AddHandler GridView1.HideCustomizationForm, AddressOf GridView1_HideCustomizationForm
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GridView1.RowUpdated
        Dim vatCode As codiceIVA = CType(e.Row, codiceIVA)
        ' Inline grid edits stamp the modification time and save the row object directly.
        vatCode.dataUltimaModifica = DateTime.Now
        vatCode.Save()
    End Sub

    Private Sub ShowPrintPreview() Handles UcGridCommands1.ClickbtnPrint
        ' The preview opens only when the grid reports that printing is available.
        If GridControl1.IsPrintingAvailable Then
            GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub

End Class
