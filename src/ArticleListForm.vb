' Shows the article list in a grid bound to xpcArticoli and routes the command panel's buttons to
' handlers that add, edit, delete, filter, customise and print it. Adding and editing open
' ArticleForm and pass SaveArticle as its save callback. SaveArticle commits through the nested
' unit of work held in xpsNestedEditor: Modifica opens it on the grid's session, SaveArticle
' creates one on Session1 if none is open and always disposes it, and a cancelled edit rolls it
' back. Cell edits recompute net and gross prices from the article's VAT percentage and save the
' row directly. The LicenseChecker result, read through GenuineChecker, decides at construction,
' load, refresh and several actions whether rows are capped at 50, adding is disabled, and
' filtering or layout saving go ahead.
Imports DevExpress.XtraBars
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Views
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class ArticleListForm
    Inherits DataGridPanel
    ''' <summary>
    ''' License result taken once in the constructor and read by Load, aggiorna and the
    ''' minimum-stock rule; the add, filter and layout handlers run their own check into a local of
    ''' the same name.
    ''' </summary>
    Dim LICENSE As synoTro.IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts True and turns False only when the result is accepted and IsDateExpired returns
    ''' False; a rejected result leaves it True. While True, the constructor caps the list at 50
    ''' rows and the minimum-stock column is forced back to zero.
    ''' </summary>
    Dim LICENSE_IS_OK As Boolean = True
    ''' <summary>
    ''' Nested unit of work shared by Modifica and SaveArticle; SaveArticle disposes and clears it
    ''' on every exit, so each save starts from a new one.
    ''' </summary>
    Dim xpsNestedEditor As DevExpress.Xpo.NestedUnitOfWork = Nothing

#Region "Event Handlers"
    Friend Sub New()
        MyBase.New()
        InitializeComponent()

        LayoutKey = StringDecoder.GetString(1379036296)

        ' The criteria are set before anything reads the collection, so the first load is already
        ' filtered.
        xpcArticoli.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379077176), StringDecoder.GetString(1379127727))

        UcGridCommands1.SetSearchClient(GridControl1)

        '------------------ stabilisco se posso accedere al record normalmente -----------------------
        Try
            ' A checker that throws counts as NotGenuine, which puts the form on the capped path.
            LICENSE = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception
            LICENSE = IsGenuineResult.NotGenuine
        End Try
        ' Traced cases: accepted and not expired gives False; accepted and expired gives True; not
        ' accepted skips both branches and keeps True.
        If GenuineChecker.IsAcceptedResult(LICENSE) Then
            If Not GenuineChecker.IsDateExpired() Then
                LICENSE_IS_OK = False
            Else
                LICENSE_IS_OK = True
            End If
        End If
        ConfigureGridView(GridView1, LICENSE_IS_OK)

        ' TopReturnedObjects makes the collection fetch at most 50 objects, and the filter editor
        ' is turned off for this case.
        If LICENSE_IS_OK = True Then
            xpcArticoli.TopReturnedObjects = 50
            GridView1.OptionsFilter.AllowFilterEditor = False
        End If

    End Sub

    ''' <summary>
    ''' Reading Count loads the collection, so a schema mismatch surfaces as
    ''' SchemaCorrectionNeededException and is reported here. With 50 or more rows, an accepted,
    ''' unexpired license returns and keeps adding enabled. An accepted, expired one shows a message
    ''' and then disables adding. A rejected one disables adding without a message.
    ''' </summary>
    Private Sub ArticleListForm_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            If xpcArticoli.Count >= 50 Then
                If GenuineChecker.IsAcceptedResult(LICENSE) = True Then

                    If Not GenuineChecker.IsDateExpired() Then
                        Return
                    End If

                    XtraMessageBox.Show(StringDecoder.GetString(1379036785), StringDecoder.GetString(1379107335), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                UcGridCommands1.DisableAddNew()
            End If
        Catch ex As DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException
            ' se il database è stato modificato dopo l'ultimo salvataggio del layout, 
            ' questo è il posto più comodo per gestire l'eccezione.
            Dim s As New ErrorReporter(StringDecoder.GetString(1379013022), ex, StringDecoder.GetString(1379128200))
            s.ShowErrorDialog(False)
        End Try

    End Sub
    ''' <summary>
    ''' Callback handed to ArticleForm; the ByRef ok tells the form whether the save went through,
    ''' and every path sets it.
    ''' </summary>
    Friend Sub SaveArticle(ByRef rec As XPO_BASE, ByRef ok As Boolean)

        ok = False
        If xpsNestedEditor Is Nothing Then
            ' inizializzo l'unit of work
            xpsNestedEditor = Session1.BeginNestedUnitOfWork
        End If
        Dim nuovoRecord As Boolean = False

        Try

            ' GENERAZIONE DEL GID - Global identifier 
            If rec.gid = Nothing Then
                rec.gid = System.Guid.NewGuid()
                rec.dataCreazione = Date.Now
                nuovoRecord = True
            End If

            rec.dataUltimaModifica = Date.Now
            rec.Save()
            ' CommitChanges on a nested unit of work pushes the changes to its parent session;
            ' until then the grid's session does not see them.
            xpsNestedEditor.CommitChanges()

            ok = True

            ' Exit Sub inside Try still runs the Finally block, so the nested unit of work is
            ' disposed here too.
            Exit Sub

        Catch exKey As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            Dim nuovoArticolo = CType(rec, articolo)
            If Not (nuovoArticolo Is Nothing) Then
                ' The True argument tells XPO to include deleted objects in the search, so an id
                ' held by a deleted article is found as well. The two messages below differ by
                ' whether the member named by the decoded string is set on that article.
                Dim existingArticolo = xpsNestedEditor.FindObject(Of articolo)(CriteriaOperator.Parse("idArticolo=?", nuovoArticolo.idArticolo), True)
                If Not existingArticolo Is Nothing Then
                    If existingArticolo.GetMemberValue(StringDecoder.GetString(1379108748)) IsNot Nothing Then
                        XtraMessageBox.Show(StringDecoder.GetString(1379012903), StringDecoder.GetString(1379012762), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        ok = False
                    Else
                        XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379012857), existingArticolo.idArticolo, existingArticolo.descrizione, StringDecoder.GetString(1379127300)), StringDecoder.GetString(1379012720), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        ok = False
                    End If
                Else
                    XtraMessageBox.Show(StringDecoder.GetString(1379012683), StringDecoder.GetString(1379013623), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    ok = False
                End If
            End If
            Exit Sub
        Catch ex As Exception

            XtraMessageBox.Show(StringDecoder.GetString(1379129332), StringDecoder.GetString(1379129142), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            If nuovoRecord Then
                ' Clears the gid that was just assigned, so the record is not mistaken for an
                ' existing one on the next attempt.
                rec.gid = Nothing
            End If
            ok = False
        Finally
            ' Runs on success, on both catches and after Exit Sub. Modifica's later Is Nothing
            ' check then skips the rollback once a save has been attempted.
            xpsNestedEditor.Dispose()
            xpsNestedEditor = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Dropping the identity map makes the reload read objects again instead of returning cached
    ''' instances.
    ''' </summary>
    Protected Friend Overrides Sub Execute()
        Session1.DropIdentityMap()

        ' aggiorno la griglia
        aggiorna()

    End Sub

    ''' <summary>
    ''' BeginUpdate and EndUpdate in Finally keep the grid from redrawing during the seven reloads
    ''' and always re-enable painting. The lookup collections are reloaded before the articles so
    ''' the rows resolve against current lookups.
    ''' </summary>
    Private Sub aggiorna()
        GridView1.BeginUpdate()

        Try
            xpcProduttori.Reload()
            xpcMerceologiche.Reload()
            xpcCodiciIVA.Reload()
            xpcDipartimenti.Reload()
            xpcFornitori.Reload()
            xpcVSCat.Reload()
            xpcArticoli.Reload()

            ' At 100 or more rows: accepted and expired caps at 50, reloads, disables adding and
            ' shows a message. Accepted and not expired sets TopReturnedObjects to 0, which XPO
            ' treats as no limit. Rejected caps, reloads and disables adding with a different
            ' message. Below 100 nothing changes.
            If xpcArticoli.Count >= 100 Then
                If GenuineChecker.IsAcceptedResult(LICENSE) = True Then
                    If GenuineChecker.IsDateExpired() Then

                        xpcArticoli.TopReturnedObjects = 50
                        xpcArticoli.Reload()

                        UcGridCommands1.DisableAddNew()

                        XtraMessageBox.Show(StringDecoder.GetString(1379036785), StringDecoder.GetString(1379107335), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        xpcArticoli.TopReturnedObjects = 0
                    End If
                Else
                    xpcArticoli.TopReturnedObjects = 50
                    xpcArticoli.Reload()

                    UcGridCommands1.DisableAddNew()

                    XtraMessageBox.Show(StringDecoder.GetString(1379137404), StringDecoder.GetString(1379013587), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            End If

        Finally
            GridView1.EndUpdate()
        End Try
    End Sub

    ''' <summary>
    ''' The branch is chosen from the focused column's name, not from the changed cell in e. Price
    ''' columns derive their counterpart from the VAT percentage, and other columns only stamp the
    ''' modification date and save.
    ''' </summary>
    Private Sub GridView1_CellValueChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.CellValueChangedEventArgs) Handles GridView1.CellValueChanged
        Dim articoloCorrente = AppUtilities.GetFocusedRowValue(Of articolo)(GridView1)

        Dim art As articolo = articoloCorrente
        ' AUTOCALCOLI
        Select Case GridView1.FocusedColumn.Name
            Case collistinoNetto.Name
                If Not art Is Nothing Then
                    Dim iva = art.codiceIVA
                    If iva Is Nothing Then
                        XtraMessageBox.Show(StringDecoder.GetString(1379013419), StringDecoder.GetString(1379073960), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        ' Only listinoIvato is set here. The editor's change handler posts the net
                        ' price, works out the same gross price and saves the article.
                        art.listinoIvato = AppUtilities.AddAmounts(art.listinoNetto, art.codiceIVA.percentuale)
                    End If
                End If
            Case collistinoIvato.Name
                If Not art Is Nothing Then
                    Dim iva = art.codiceIVA
                    If iva Is Nothing Then
                        XtraMessageBox.Show(StringDecoder.GetString(1379013503), StringDecoder.GetString(1379073960), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        Try
                            ' Net is derived from gross and saved at once; a failed save only
                            ' shows a message, and the edited values stay on the object.
                            art.listinoNetto = AppUtilities.SubtractAmounts(art.listinoIvato, iva.percentuale)
                            art.dataUltimaModifica = Date.Now
                            art.Save()
                        Catch ex As Exception
                            XtraMessageBox.Show(StringDecoder.GetString(1379013267), StringDecoder.GetString(1379129142), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        End Try
                    End If
                End If
            Case colCodiceIVA.Name
                If art.codiceIVA IsNot Nothing Then
                    ' Yes keeps the net price and recomputes the gross; No keeps the gross and
                    ' recomputes the net. Neither path saves here.
                    If XtraMessageBox.Show(StringDecoder.GetString(1379013153), StringDecoder.GetString(1379014029), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        art.listinoIvato = AppUtilities.AddAmounts(art.listinoNetto, art.codiceIVA.percentuale)
                    Else
                        art.listinoNetto = AppUtilities.SubtractAmounts(art.listinoIvato, art.codiceIVA.percentuale)
                    End If
                Else
                    XtraMessageBox.Show(StringDecoder.GetString(1379014138), StringDecoder.GetString(1379013947), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                End If
            Case colscortaMinima.Name
                ' Applies when the license is NotGenuine or LICENSE_IS_OK is True. Any non-zero
                ' minimum stock is then reset to 0 and saved, with a message.
                If LICENSE = IsGenuineResult.NotGenuine OrElse LICENSE_IS_OK Then
                    If art.scortaMinima <> 0 Then
                        XtraMessageBox.Show(StringDecoder.GetString(1379013915), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                        art.scortaMinima = 0
                        art.Save()
                    End If
                End If
            Case colprezzoAcquisto.Name
                If Not art Is Nothing AndAlso art.codiceIVA IsNot Nothing Then
                    ' Only the gross purchase price is set; a missing VAT code leaves it unchanged
                    ' without a message.
                    art.prezzoAcquistoIvato = AppUtilities.AddAmounts(art.prezzoAcquisto, art.codiceIVA.percentuale)
                End If
            Case colprezzoAcquistoIvato.Name
                If Not art Is Nothing Then
                    Dim iva = art.codiceIVA
                    If iva Is Nothing Then
                        XtraMessageBox.Show(StringDecoder.GetString(1379013974), StringDecoder.GetString(1379073960), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Else
                        Try
                            art.prezzoAcquisto = AppUtilities.SubtractAmounts(art.prezzoAcquistoIvato, iva.percentuale)
                            art.dataUltimaModifica = Date.Now
                            art.Save()
                        Catch ex As Exception
                            XtraMessageBox.Show(StringDecoder.GetString(1379013267), StringDecoder.GetString(1379129142), MessageBoxButtons.OK, MessageBoxIcon.Stop)
                        End Try
                    End If
                End If
            ' Columns without a derived value are just stamped with the modification time and
            ' saved.
            Case Else
                art.dataUltimaModifica = Date.Now
                art.Save()
        End Select

    End Sub
    ''' <summary>
    ''' The handler detaches itself first, so each customisation session opened by azPersonalizza
    ''' triggers exactly one save attempt. The layout is saved only under an accepted, unexpired
    ''' license; a throwing check leaves NotGenuine and ends on the rejected message.
    ''' </summary>
    Private Sub FormBase_HideCustomizationForm(ByVal sender As Object, ByVal e As System.EventArgs)
        ' stoppo l'evento
        RemoveHandler GridView1.HideCustomizationForm, AddressOf FormBase_HideCustomizationForm

        Dim LICENSE As synoTro.IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            LICENSE = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception
        End Try
        If GenuineChecker.IsAcceptedResult(LICENSE) = True Then
            ' licenza commerciale
            If GenuineChecker.IsDateExpired() Then
                Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379118096), StringDecoder.GetString(1379119037), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                Return
            End If
        Else
            Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379118994), StringDecoder.GetString(1379119037), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
            Return
        End If

        ' The registry key is the formatted LayoutKey, so each form type keeps its own layout.
        GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle(LayoutKey))

    End Sub

    ''' <summary>
    ''' The handler is attached after the customisation form opens and removed again in the handler
    ''' itself, so repeated clicks do not stack handlers.
    ''' </summary>
    Private Sub azPersonalizza() Handles UcGridCommands1.ClickbtnCustomize
        GridView1.ShowCustomization()
        ' per utilizzare il pannello dei comandi, bisogna gestire manualmente il salvataggio
        ' tramite questo evento
        AddHandler GridView1.HideCustomizationForm, AddressOf FormBase_HideCustomizationForm
    End Sub

    Private Sub setEdit(QuesteAbilitate As Boolean) Handles UcGridCommands1.CheckLocked
        ' The CheckLocked argument maps straight to ReadOnly, so True locks the grid.
        GridView1.OptionsBehavior.ReadOnly = QuesteAbilitate
    End Sub

    ''' <summary>
    ''' Adding is blocked only at 50 or more loaded rows, and only when the license is rejected or
    ''' accepted but expired; each case has its own message. An accepted, unexpired license always
    ''' proceeds.
    ''' </summary>
    Private Sub azAggiungi() Handles UcGridCommands1.ClickbtnNew

        Dim LICENSE As synoTro.IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            LICENSE = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception
            LICENSE = IsGenuineResult.NotGenuine
        End Try
        If GenuineChecker.IsAcceptedResult(LICENSE) = True Then
            ' caso licenza commerciale
            If GenuineChecker.IsDateExpired() Then
                ' caso licenza commerciale scaduta
                If xpcArticoli.Count >= 50 Then
                    Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379013876), StringDecoder.GetString(1379107335), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        Else
            ' caso non licenziato (podrebbe essere senza licenza o licenza scaduta)
            If xpcArticoli.Count >= 50 Then
                Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379013645), StringDecoder.GetString(1379013587), MessageBoxButtons.OK, MessageBoxIcon.Information)

                Exit Sub
            End If
        End If

        Dim r As New articolo(Session1)
        ' ArticleForm receives an article with an empty gid, and SaveArticle assigns the real key
        ' and creation date when it is first saved.
        r.gid = Guid.Empty
        Using f As ArticleForm = New ArticleForm(r, AddressOf Me.SaveArticle)

            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                ' The committed article is added to the collection directly, so the grid shows it
                ' without a reload.
                xpcArticoli.Add(r)

                ' Or evaluates all four checks. When the form created any related lookup rows, the
                ' identity map is dropped and everything is reloaded so the lookups list them.
                If f.IsCategoryAdded() Or f.IsManufacturerAdded() Or f.IsSupplierAdded() Or f.IsSalesCategoryAdded() Then

                    Session1.DropIdentityMap()
                    aggiorna()
                End If
            End If
        End Using
    End Sub


    ''' <summary>
    ''' The nested unit of work is opened on the grid collection's own session, and the article is
    ''' loaded into it by gid. The form's edits therefore stay out of the grid until SaveArticle
    ''' commits them.
    ''' </summary>
    Private Sub Modifica() Handles UcGridCommands1.ClickbtnEdit

        ' siccome mi trovo a lavorare con non una Unit Of Work ma con una Nested Unit Of Work
        ' creo direttamente qui la Unit Of Work corrispondente al DataSource della griglia
        xpsNestedEditor = xpcArticoli.Session.BeginNestedUnitOfWork

        Dim art = AppUtilities.GetFocusedRowValue(Of articolo)(GridView1)
        If art Is Nothing Then Exit Sub
        ' il datasource che uso deve avere la stessa NestedUnitOfWork che gli ho assegnato io e che ho inizializzato subito sopra
        Using f As New ArticleForm(xpsNestedEditor.GetObjectByKey(Of articolo)(art.gid), AddressOf Me.SaveArticle)

            ' On OK, SaveArticle has already committed and disposed the unit of work, so only the
            ' list is reloaded. On cancel, the still-open unit of work is rolled back and
            ' released.
            If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    xpcArticoli.Reload()
                Catch ex As Exception
                    Dim MSG As String = StringDecoder.GetString(1379101688)
                    Windows.Forms.MessageBox.Show(MSG, StringDecoder.GetString(1379129142), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop)
                End Try
            ElseIf Not xpsNestedEditor Is Nothing Then
                xpsNestedEditor.RollbackTransaction()
                xpsNestedEditor.Dispose()
                xpsNestedEditor = Nothing
            End If
        End Using
    End Sub
    Private Sub Elimina() Handles UcGridCommands1.ClickbtnDelete
        Dim art = AppUtilities.GetFocusedRowValue(Of articolo)(GridView1)
        ' Articles referenced by document rows are never deleted; the user is told and nothing
        ' changes.
        If art.docRigs.Count > 0 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379013711), StringDecoder.GetString(1379014624), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        If Windows.Forms.MessageBox.Show(String.Format(StringDecoder.GetString(1379014653), art.idArticolo, art.descrizione), StringDecoder.GetString(1379014436), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' The object is deleted, removed from the collection and the list reloaded; any
                ' failure in these steps only shows a message.
                art.Delete()
                xpcArticoli.Remove(art)

                xpcArticoli.Reload()
            Catch ex As Exception
                Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379107661), StringDecoder.GetString(1379107471), MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End Try
        End If
    End Sub

    Private Sub azFiltraPer() Handles UcGridCommands1.ClickbtnFilter

        ' The dialog starts from the grid's current filter. Its criteria are applied only after OK
        ' and an accepted, unexpired license; otherwise a message is shown and the filter stays as
        ' it was.
        Using f As New frmBASE_Filter
            f.SetGridControl(GridControl1)
            f.FilterControl1.FilterCriteria = GridView1.ActiveFilterCriteria

            If (f.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK) Then

                '------------------ stabilisco se posso accedere al record normalmente -----------------------
                Dim LICENSE As synoTro.IsGenuineResult = IsGenuineResult.NotGenuine
                Try
                    LICENSE = LicenseChecker.IsGenuine(20, 14, True, False)
                Catch ex As Exception
                End Try
                If GenuineChecker.IsAcceptedResult(LICENSE) = True Then
                    ' licenza commerciale
                    If GenuineChecker.IsDateExpired() Then
                        Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379118888), StringDecoder.GetString(1379119037), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                        Exit Sub
                    End If
                Else
                    Windows.Forms.MessageBox.Show(StringDecoder.GetString(1379118967), StringDecoder.GetString(1379119037), Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
                    Exit Sub
                End If

                GridView1.ActiveFilterCriteria = f.FilterControl1.FilterCriteria

            End If
        End Using
    End Sub
#End Region

    ''' <summary>
    ''' Shared by the four price editors, so typed amounts are read the same way whichever separator
    ''' is used.
    ''' </summary>
    Private Sub LookUpEdit1_ParseEditValue(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ConvertEditValueEventArgs) Handles ritListinoVendita.ParseEditValue, ritListinoIvato.ParseEditValue, ritPrezzoAcquisto.ParseEditValue, ritAcquistoIvato.ParseEditValue

        ' Nothing, DBNull or blank text leaves e.Handled False, so the editor's own parsing applies.
        If ((e.Value Is Nothing Or e.Value Is DBNull.Value Or String.IsNullOrWhiteSpace(e.Value & String.Empty))) Then
            Return
        End If

        'qui e.Value potrebbe essere anche una stringa
        Dim asString As String = e.Value.ToString()

        ' Text without the configured separator has the other mark turned into it; text that has it
        ' is left as typed, so a thousands mark still parses. Example: with separator "." the input
        ' "12,5" becomes "12.5", and with separator "," the input "12.5" becomes "12,5".
        If asString.Contains(AppConfiguration.GetDecimalSeparator()) = False Then
            If AppConfiguration.GetDecimalSeparator() = "." Then
                asString = asString.Replace(",", AppConfiguration.GetDecimalSeparator())
            Else
                asString = asString.Replace(".", AppConfiguration.GetDecimalSeparator())
            End If
        End If

        ' Parsing uses the current thread culture, so the normalised text parses as intended only
        ' when that culture's separator matches GetDecimalSeparator. Text that is not a number is
        ' left to the editor's own parsing.
        Dim parsed As Decimal
        If Not Decimal.TryParse(asString, System.Globalization.NumberStyles.Currency, Globalization.CultureInfo.CurrentCulture, parsed) Then Return
        ' NumberStyles.Currency also accepts a currency symbol, group separators, a sign and
        ' parentheses for negatives. Setting Handled makes the editor keep this Decimal instead of
        ' parsing the text itself.
        e.Value = parsed
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Handles both the VAT lookup and the net price editor, so changing either recomputes the
    ''' gross price from the current pair.
    ''' </summary>
    Private Sub lueIVA_EditValueChanged(sender As Object, e As EventArgs) _
                    Handles lueIVA.EditValueChanged, ritListinoVendita.EditValueChanged

        ' The in-place editor's value reaches the row only when posted, so it is posted first and
        ' the gross price is worked out from the new VAT code or net price.
        GridView1.PostEditor()
        Dim art = AppUtilities.GetFocusedRowValue(Of articolo)(GridView1)

        Dim iva = art.codiceIVA
        If iva Is Nothing Then
            XtraMessageBox.Show(StringDecoder.GetString(1379013419), StringDecoder.GetString(1379073960), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        Else
            art.listinoIvato = AppUtilities.AddAmounts(art.listinoNetto, iva.percentuale)
        End If

        ' Stamped and saved here, because the net price branch of the cell handler only sets the
        ' gross price.
        art.dataUltimaModifica = Date.Now
        art.Save()

    End Sub

    ''' <summary>
    ''' When a search finds no rows, the search text is tried as a barcode. Exactly one matching
    ''' barcode swaps the search for a filter on its article's idArticolo. No match or several leave
    ''' the grid empty.
    ''' </summary>
    Private Sub GridView1_ColumnFilterChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GridView1.ColumnFilterChanged
        If Not String.IsNullOrEmpty(UcGridCommands1.GetSearchText()) Then
            If Me.GridView1.RowCount = 0 Then

                Dim tabs = New XPCollection(Of CodiciABarre)(Session1, CriteriaOperator.Parse(StringDecoder.GetString(1379014400), UcGridCommands1.SearchControl1.EditValue))
                Try
                    If tabs.Count = 1 Then

                        ' FILTRO SILENZIOSO
                        Dim b = UcGridCommands1.SearchControl1.Properties.FindDelay
                        ' A zero FindDelay makes clearing the search box take effect at once
                        ' instead of after the delay; the old delay is restored right after the
                        ' filter is set.
                        UcGridCommands1.SearchControl1.Properties.FindDelay = 0
                        UcGridCommands1.SearchControl1.EditValue = Nothing

                        GridView1.ActiveFilterCriteria = CriteriaOperator.Parse("idArticolo=?", tabs.Item(0).idArticolo.idArticolo)
                        UcGridCommands1.SearchControl1.Properties.FindDelay = b
                        ' FINE
                    End If
                Finally
                    ' The barcode collection is built only for this lookup and disposed whatever
                    ' happens.
                    tabs.Dispose()
                End Try
            End If
        End If
    End Sub

    Private Sub Stampa() Handles UcGridCommands1.ClickbtnPrint
        ' The preview opens only when the grid reports printing is available; otherwise the click
        ' does nothing.
        If GridControl1.IsPrintingAvailable Then
            GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub

End Class
