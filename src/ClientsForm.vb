' Shows the client list in a grid backed by an XPO collection and opens ClientAccountForm for
' adding and editing, passing SaveClient as the callback that persists each record. The
' constructor settles the license state once in showOnly3Rec; while it is True the collection
' loads at most three rows and filtering, adding and saved layouts are blocked. _sessioneUoW is
' shared between the edit handler, which creates it, and SaveClient, which commits and clears it;
' a cancelled edit rolls it back instead. Reloads drop Session1's identity map first, so objects
' are fetched again rather than reused from cache.
Imports synoTro.dradeTor
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Views.Base

Public NotInheritable Class ClientsForm

    ''' <summary>
    ''' License result computed once in the constructor and read again by the Load handler.
    ''' </summary>
    Private ReadOnly mIsGnuine As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Defaults to True, so any path that skips the license checks leaves the form in restricted
    ''' mode.
    ''' </summary>
    Private ReadOnly showOnly3Rec As Boolean = True
    ''' <summary>
    ''' Unit of work that SaveClient commits through; Nothing means SaveClient will start a nested
    ''' one from Session1.
    ''' </summary>
    Private _sessioneUoW As DevExpress.Xpo.UnitOfWork = Nothing


    Sub New()


        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        XpCollection1.Filter = CriteriaOperator.Parse(StringDecoder.GetString(1379016417))

        Me.LayoutKey = StringDecoder.GetString(1379016436)

        Me.UcGridCommands1.SetSearchClient(GridControl1)
        ' A thrown license check is treated as NotGenuine, which keeps showOnly3Rec at True.
        Try
            mIsGnuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            mIsGnuine = IsGenuineResult.NotGenuine
        Finally

        End Try
        ' Full mode needs both an accepted result and an unexpired date; an accepted but expired
        ' license stays restricted just like a rejected one.
        If GenuineChecker.IsAcceptedResult(mIsGnuine) Then
            If Not GenuineChecker.IsDateExpired() Then
                showOnly3Rec = False
            Else
                showOnly3Rec = True
            End If
        End If

        ' The cap is set before LoadingEnabled becomes True, so the first load already returns at
        ' most three rows.
        If showOnly3Rec Then
            XpCollection1.TopReturnedObjects = 3
            GridView1.OptionsFilter.AllowFilterEditor = False
        End If

        XpCollection1.LoadingEnabled = True
        Me.ConfigureGridView(GridView1, showOnly3Rec)
    End Sub

    ''' <summary>
    ''' Runs once on Load. With three or more rows: an accepted, unexpired license returns with
    ''' nothing disabled; an accepted but expired one shows a message and then disables adding; a
    ''' rejected one disables adding without a message.
    ''' </summary>
    Private Sub monitor(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Try
            If XpCollection1.Count >= 3 Then
                If GenuineChecker.IsAcceptedResult(mIsGnuine) Then
                    If Not GenuineChecker.IsDateExpired() Then
                        Return
                    Else
                        XtraMessageBox.Show(StringDecoder.GetString(1379008815), StringDecoder.GetString(1379107335), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                End If
                Me.UcGridCommands1.DisableAddNew()


            End If
        Catch ex As SchemaCorrectionNeededException
            Dim eri As New ErrorReporter(String.Empty, ex, StringDecoder.GetString(1379128200))
            eri.ShowErrorDialog(True)
        End Try

    End Sub

    ''' <summary>
    ''' BeginUpdate here and inside refreshData_ nest, so the grid is held from redrawing until the
    ''' outer EndUpdate in the Finally block, which runs even if the reload fails.
    ''' </summary>
    Protected Friend Overrides Sub Execute()

        Try
            GridView1.BeginUpdate()
            ' Dropping the identity map makes the reload build fresh objects instead of returning
            ' cached ones with stale values.
            Session1.DropIdentityMap()

            refreshData_()


        Catch ex As Exception
            Dim eri As New ErrorReporter(String.Empty, ex, StringDecoder.GetString(1379128200))
            eri.ShowErrorDialog(True)
        Finally
            GridView1.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Reapplies the three-row cap and resets Criteria to the same decoded expression the
    ''' constructor used for Filter, then reloads.
    ''' </summary>
    Private Sub refreshData_()
        If showOnly3Rec Then
            XpCollection1.TopReturnedObjects = 3
        End If

        Try
            GridView1.BeginUpdate()
            XpCollection1.Criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379016417))
            XpCollection1.Reload()
        Finally
            GridView1.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Callback for ClientAccountForm. successfulClosing tells the dialog whether it may close. A
    ''' successful save disposes and clears _sessioneUoW, so a later save starts a fresh nested unit
    ''' of work from Session1. A failed save keeps it, so a retry saves through the same one.
    ''' </summary>
    Friend Sub SaveClient(ByRef pObject As synoTro.dradeTor.XPO_BASE, ByRef successfulClosing As Boolean)
        ' Starts False, so every exit other than a full commit, including the constraint-violation
        ' path, keeps the dialog open.
        successfulClosing = False
        If _sessioneUoW Is Nothing Then _sessioneUoW = Session1.BeginNestedUnitOfWork()

        Dim cod_uni As ConstantCounter = Nothing
        Dim bIsNew As Boolean


        Try


            ' An empty gid marks an object that has never been saved; only these get a gid, a
            ' creation date and a counter-based idCliente.
            If pObject.gid = Nothing Then
                pObject.gid = System.Guid.NewGuid()
                pObject.dataCreazione = Date.Now
                bIsNew = True
                cod_uni = New ConstantCounter(_sessioneUoW.DataLayer, StringDecoder.GetString(1379128403), StringDecoder.GetString(1379128413), Guid.Empty)
                ' The counter value is drawn here, but cod_uni.Commit runs only after
                ' CommitChanges succeeds, so a failed save does not commit the counter.
                CType(pObject, dradeTor.cliente).idCliente = cod_uni.Increment(False)

            End If


            pObject.dataUltimaModifica = Date.Now


            pObject.Save()
            _sessioneUoW.CommitChanges()
            If Not cod_uni Is Nothing Then cod_uni.Commit()
            successfulClosing = True
            ' Disposing and clearing here means the next save begins with a new unit of work
            ' rather than this committed one.
            Me._sessioneUoW.Dispose()
            _sessioneUoW = Nothing

        Catch ex As ConstraintViolationException
            ' Resetting gid to Empty makes a retry treat the object as new again, so it gets a new
            ' gid and a new counter value.
            If bIsNew Then pObject.gid = Guid.Empty
            XtraMessageBox.Show(StringDecoder.GetString(1379129271), StringDecoder.GetString(1379129238), MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        Catch ex As Exception

            If bIsNew Then pObject.gid = Guid.Empty
            successfulClosing = False

            Dim myd As New ErrorReporter(StringDecoder.GetString(1379129332), ex, StringDecoder.GetString(1379128200))
            myd.ShowErrorDialog(True)
            Exit Sub
        Finally
            ' Runs after either Exit Sub too, so the counter is always disposed whether or not it
            ' was committed.
            If Not cod_uni Is Nothing Then cod_uni.Dispose()
        End Try

    End Sub

    Private Sub nuovoCliente() Handles UcGridCommands1.ClickbtnNew

        If showOnly3Rec Then
            ' Counts the stored clients with a decoded criteria expression. Adding is blocked only
            ' when the count is above three: with 3 stored the dialog still opens, with 4 it is
            ' refused.
            Dim recordInDB As Integer = Integer.Parse(CStr(Me.Session1.Evaluate(Of dradeTor.cliente)(CriteriaOperator.Parse(StringDecoder.GetString(1379123005)), Nothing)))
            If recordInDB > 3 Then
                Me.UcGridCommands1.DisableAddNew()
                XtraMessageBox.Show(StringDecoder.GetString(1379008861), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        End If

        Dim EspProf As New dradeTor.cliente(Me.Session1)

        Dim passo2 As New ClientAccountForm((EspProf), AddressOf SaveClient)

        Using (passo2)
            ' Clients added with OK are saved again in Session1 and added to the collection, which
            ' is then reloaded.
            If passo2.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then


                Try

                    EspProf.Save()
                    Me.XpCollection1.Add(EspProf)
                    Me.XpCollection1.Reload()

                    'inserimento degli eventuali punti acquisiti o sottratti per il beneficiario

                    Dim puntif As dradeTor.fidelityPunto
                    Dim movimento As dradeTor.fidelityTipiMovimento

                    ' Each pending AuditRecord becomes a fidelityPunto linked to the new client:
                    ' its timestamp becomes the creation date, its sequence the points, and a
                    ' non-empty unique id looks up the movement type by key.
                    If Not passo2.GetPendingPoints() Is Nothing AndAlso passo2.GetPendingPoints().Count > 0 Then
                        For Each item As AuditRecord In passo2.GetPendingPoints()
                            puntif = New dradeTor.fidelityPunto(Me.Session1)
                            puntif.gid = System.Guid.NewGuid
                            puntif.dataCreazione = item.GetTimestamp()
                            puntif.dataUltimaModifica = Date.Now
                            puntif.punti = item.GetSequence()
                            If item.GetUniqueId() <> Guid.Empty Then
                                movimento = Me.Session1.GetObjectByKey(Of dradeTor.fidelityTipiMovimento)(item.GetUniqueId())
                                puntif.tipoMovimento = movimento
                            End If

                            puntif.cliente = EspProf
                            puntif.Save()
                        Next
                    End If





                    ' The privacy-notice question is asked only when this setting flag is on, and
                    ' printing happens only on Yes.
                    If SystemSettings.LoadOtherFlag() Then

                        If XtraMessageBox.Show(StringDecoder.GetString(1379122693), StringDecoder.GetString(1379122793), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                            SystemSettings.PrintPrivacyNotice(EspProf)

                        End If

                    End If


                    ' A second refresh with a dropped identity map happens only when the dialog
                    ' reports changes.
                    If (passo2.HasChanges()) Then
                        Me.Session1.DropIdentityMap()
                        Call refreshData_()
                    End If
                Catch ex As Exception
                    Dim myd As ErrorReporter = New ErrorReporter(StringDecoder.GetString(1379122880), ex, StringDecoder.GetString(1379128200))
                    myd.ShowErrorDialog(False)
                End Try

            End If


        End Using

    End Sub

    ''' <summary>
    ''' Loads the focused client again by gid into a new standalone unit of work, so edits in the
    ''' dialog stay apart from Session1 until SaveClient commits them.
    ''' </summary>
    Private Sub aggiornaCliente() Handles UcGridCommands1.ClickbtnEdit


        Dim riferimento As dradeTor.cliente = AppUtilities.GetFocusedRowValue(Of dradeTor.cliente)(Me.GridView1)
        ' With no focused row nothing is opened and _sessioneUoW is left as it was.
        If riferimento Is Nothing Then Exit Sub

        Dim riferimento2 As dradeTor.cliente = riferimento


        Me._sessioneUoW = New DevExpress.Xpo.UnitOfWork()


        Dim commessa As dradeTor.cliente = Me._sessioneUoW.GetObjectByKey(Of dradeTor.cliente)(riferimento2.gid)

        Dim passo2 As New ClientAccountForm(commessa, AddressOf SaveClient)

        Using (passo2)

            If passo2.ShowDialog() = Windows.Forms.DialogResult.OK Then

                Try

                    Me.XpCollection1.Reload()
                    If passo2.HasChanges() Then
                        Me.Session1.DropIdentityMap()
                        Call refreshData_()
                    End If
                Catch ex As Exception
                    Dim myd As ErrorReporter = New ErrorReporter(StringDecoder.GetString(1379129332), ex, StringDecoder.GetString(1379128200))
                    myd.ShowErrorDialog(True)
                Finally

                End Try


            Else
                ' On cancel the edit unit of work is rolled back, disposed and cleared; any
                ' exception from these steps is swallowed so closing never reports an error.
                Try


                    Me._sessioneUoW.RollbackTransaction()
                    Me._sessioneUoW.Dispose()
                    Me._sessioneUoW = Nothing


                Catch ex As Exception

                End Try


            End If
        End Using

    End Sub

    Private Sub eliminaCliente() Handles UcGridCommands1.ClickbtnDelete

        Dim myElimina As dradeTor.cliente = AppUtilities.GetFocusedRowValue(Of dradeTor.cliente)(Me.GridView1)


        ' A client with any docTess entries cannot be deleted; the user is warned and nothing
        ' changes.
        If myElimina.docTess.Count > 0 Then
            XtraMessageBox.Show(StringDecoder.GetString(1379008756), StringDecoder.GetString(1379008537), MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' The confirmation text is formatted with the client's descrizione, and anything but Yes
        ' aborts.
        If XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379008626), myElimina.descrizione), StringDecoder.GetString(1379008537), MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub


        myElimina.Delete()


        Me.XpCollection1.Remove(myElimina)
        Me.XpCollection1.Reload()

    End Sub

    ''' <summary>
    ''' The filter dialog opens seeded with the grid's current filter. In restricted mode its result
    ''' is discarded after a message, so the active filter never changes.
    ''' </summary>
    Private Sub filtraArticoli() Handles UcGridCommands1.ClickbtnFilter
        Dim fl As New frmBASE_Filter

        Using fl


            fl.SetGridControl(GridControl1)


            fl.FilterControl1.FilterCriteria = GridView1.ActiveFilterCriteria
            If fl.ShowDialog(Startup.GetMainMenu()) = DialogResult.OK Then
                'gestione del filtro
                If showOnly3Rec Then
                    XtraMessageBox.Show(StringDecoder.GetString(1379036437), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

                GridView1.ActiveFilterCriteria = fl.FilterControl1.FilterCriteria

            End If

        End Using

    End Sub

    ''' <summary>
    ''' The lock toggle maps straight onto the grid's read-only option, blocking inline edits while
    ''' set.
    ''' </summary>
    Private Sub lockCalendar(ByVal flag As Boolean) Handles UcGridCommands1.CheckLocked

        GridView1.OptionsBehavior.ReadOnly = flag
    End Sub

    ''' <summary>
    ''' Checks the license again each time the customization form closes. The layout is saved to the
    ''' registry under the formatted LayoutKey only for an accepted, unexpired license; after
    ''' saving, the handler detaches itself.
    ''' </summary>
    Private Sub giveMeCount(sender As Object, e As System.EventArgs)
        Dim mIsGnuine As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            mIsGnuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception

        End Try

        If GenuineChecker.IsAcceptedResult(mIsGnuine) Then
            If GenuineChecker.IsDateExpired() Then
                MessageBox.Show(StringDecoder.GetString(1379118096), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            MessageBox.Show(StringDecoder.GetString(1379118994), StringDecoder.GetString(1379119037), MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If


        GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle(Me.LayoutKey))
        RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf giveMeCount


    End Sub

    ''' <summary>
    ''' Removing before adding ensures that repeated clicks never attach giveMeCount more than once.
    ''' </summary>
    Private Sub customizeLayout() Handles UcGridCommands1.ClickbtnCustomize

        GridView1.ShowCustomization()
        ' Runs giveMeCount when the customization form closes, attached once.
        RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf giveMeCount
        AddHandler Me.GridView1.HideCustomizationForm, AddressOf giveMeCount

    End Sub
    ''' <summary>
    ''' Inline grid edits stamp the modification date and save the row straight away.
    ''' </summary>
    Private Sub RetUp_codice(ByVal sender As Object, ByVal e As RowObjectEventArgs) Handles GridView1.RowUpdated

        Dim ip As dradeTor.cliente = CType(e.Row, dradeTor.cliente)

        ip.dataUltimaModifica = Date.Now
        ip.Save()

    End Sub

    Private Sub stampaElencoClienti() Handles UcGridCommands1.ClickbtnPrint

        ' The ribbon print preview opens only when the grid reports that printing is available;
        ' otherwise the click does nothing.
        If GridControl1.IsPrintingAvailable Then
            GridControl1.ShowRibbonPrintPreview()
        End If

    End Sub
End Class
