' A grid list of merceologica records, loaded through Session1 and XpCollection1, whose add, edit,
' delete, filter, customize, lock and print actions come from events raised by UcGridCommands1.
' Adding and editing open CategoryEditForm2 and pass it SaveEntity as the save callback.
' SaveEntity and _Modify share _nUow: _Modify opens a fresh unit of work before the dialog and
' rolls it back on cancel, while SaveEntity commits it and disposes it only on success. The
' license result read in the constructor sets _LimitaFiltri, which limits the grid configuration
' and blocks applying filters; saving a customized layout checks the license again.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Partial Public NotInheritable Class MerceologicaListForm
    Inherits DataGridPanel

    ''' <summary>
    ''' Holds the license result computed once in the constructor.
    ''' </summary>
    Private _IsRegistered As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts True and is cleared only when the license result is accepted and the date has not
    ''' expired, so any other outcome keeps filters limited.
    ''' </summary>
    Private _LimitaFiltri As Boolean = True

    ''' <summary>
    ''' Unit of work shared by _Modify, which creates it, and SaveEntity, which commits it and
    ''' releases it on success.
    ''' </summary>
    Private _nUow As UnitOfWork = Nothing

    Public Sub New()
        InitializeComponent()
        ' ************************************************
        ' imposto la chiave di registrazione del layout
        ' ************************************************
        Me.LayoutKey = clsEstensioni.dradeTor
        Me.UcGridCommands1.SetSearchClient(Me.GridControl1)

        Dim nReg As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            ' Any exception from the check is treated the same as a NotGenuine result.
            nReg = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            nReg = IsGenuineResult.NotGenuine
        End Try
        _IsRegistered = nReg

        ' A result that is not accepted skips both branches, leaving _LimitaFiltri at its True
        ' initializer.
        If GenuineChecker.IsAcceptedResult(nReg) = True Then
            If Not GenuineChecker.IsDateExpired() Then
                _LimitaFiltri = False
            Else
                _LimitaFiltri = True
            End If
        End If

        Me.ConfigureGridView(Me.GridView1, _LimitaFiltri)
    End Sub

    Protected Friend Overrides Sub Execute()
        ' Dropping the identity map first makes Reload fetch current database values instead of
        ' reusing cached object instances.
        Me.Session1.DropIdentityMap()
        Me.XpCollection1.Reload()

    End Sub

#Region "      *** liste ***      "

#End Region


#Region "    *** Servizi salvataggio object   ***     "

    ''' <summary>
    ''' servizio di salvataggio object
    ''' </summary>
    Friend Sub SaveEntity(ByRef obj As XPO_BASE, ByRef bIsOK As Boolean)

        ' The out flag starts False so the caller sees success only after CommitChanges returns.
        bIsOK = False

        ' When _Modify has not prepared a unit of work, as on the add path, a nested one is
        ' started from Session1.
        If _nUow Is Nothing Then
            _nUow = Session1.BeginNestedUnitOfWork
        End If

        Dim bIsNew As Boolean
        Try

            ' An empty gid marks an object never saved: it gets a new key and creation date here,
            ' and the key is reset to empty on failure so a retry treats it as new again.
            If obj.gid = Guid.Empty Then
                obj.gid = Guid.NewGuid
                obj.dataCreazione = Date.Now
                bIsNew = True
            End If

            obj.dataUltimaModifica = Date.Now
            obj.Save()

            ' Commits the pending changes; any exception here or in Save lands in the Catch,
            ' leaving bIsOK False.
            _nUow.CommitChanges()
            bIsOK = True
        Catch ex As Exception
            Dim msg As String = dradeTor.appMessagesERR.errSaveObj
            XtraMessageBox.Show(msg, MyApplicationName.CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)

            If bIsNew = True Then
                obj.gid = Guid.Empty
            End If

            bIsOK = False
        Finally
            ' On failure the unit of work is kept, so a second save attempt from the same dialog
            ' reuses it with its pending changes.
            If bIsOK = True Then
                ' ***********************************************
                ' dispose della unitofwork di modifica
                ' ***********************************************
                _nUow.Dispose()
                _nUow = Nothing
            End If
        End Try

    End Sub


#End Region

#Region "    *** AddNew ***       "

    Private Sub _AddNew() Handles UcGridCommands1.ClickbtnNew
        ' The new object is created directly in Session1, the session behind the grid's
        ' collection.
        Dim obj As New merceologica(Session1)

        Dim frm As New CategoryEditForm2(obj, AddressOf SaveEntity)
        Try
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' After the dialog confirms, the object is saved again, added to the
                    ' collection and the collection reloaded so the grid shows it.
                    obj.Save()
                    Me.XpCollection1.Add(obj)
                    Me.XpCollection1.Reload()
                Catch ex As Exception
                    Dim msg As String = dradeTor.appMessagesERR.errInsertNewObj
                    XtraMessageBox.Show(msg, dradeTor.MyApplicationName.CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        Finally
            frm.Dispose()
        End Try
    End Sub

#End Region

#Region "    *** MODIFY   ***       "

    Private Sub _Modify() Handles UcGridCommands1.ClickbtnEdit
        ' Nothing means no row is focused, so there is nothing to edit.
        Dim obj As merceologica = AppUtilities.GetFocusedRowValue(Of merceologica)(Me.GridView1)
        If obj Is Nothing Then Exit Sub

        ' ************************************************
        ' creo l'unitofWork per modificare l'oggetto
        ' ************************************************
        If _nUow IsNot Nothing Then _nUow.Dispose()
        ' A separate unit of work is used so edits made in the dialog stay apart from the grid's
        ' own copy of the object.
        _nUow = New UnitOfWork
        ' Reloads the focused record by its gid inside the new unit of work; the dialog edits this
        ' copy.
        obj = _nUow.GetObjectByKey(Of merceologica)(obj.gid)

        Dim frm As New CategoryEditForm2(obj, AddressOf SaveEntity)
        Try
            If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                Try
                    ' The grid's cached instance is stale after the commit, so the identity map is
                    ' dropped before reloading.
                    Me.Session1.DropIdentityMap()
                    Me.XpCollection1.Reload()
                Catch ex As Exception
                    Dim msg As String = dradeTor.appMessagesERR.errModifyObj
                    XtraMessageBox.Show(msg, dradeTor.MyApplicationName.CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            Else
                ' Cancelling discards any uncommitted edits and releases the unit of work.
                _nUow.RollbackTransaction()
                _nUow.Dispose()
                _nUow = Nothing
            End If
        Finally
            frm.Dispose()
        End Try
    End Sub

#End Region

#Region "    *** DeleteObject   ***       "

    Private Sub _DeleteObject() Handles UcGridCommands1.ClickbtnDelete
        Dim obj As merceologica = AppUtilities.GetFocusedRowValue(Of merceologica)(Me.GridView1)

        ' Deletion is refused while any articoli are linked to this record.
        If obj.articoli.Count > 0 Then
            Dim msg As String = dradeTor.appMessagesWARN.warnDelNotAllowed
            XtraMessageBox.Show(msg, dradeTor.MyApplicationName.CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        Dim msgInfo As String
        ' The confirmation text is built with idMerceologica and descrizione as its format
        ' arguments.
        msgInfo = String.Format(dradeTor.appMessagesINFO.infoConfirmDeleteGeneric, obj.idMerceologica, obj.descrizione)


        If XtraMessageBox.Show(msgInfo, dradeTor.MyApplicationName.CAPTION, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                ' Deletes the object, then removes it from the collection and reloads so the grid
                ' matches the database.
                obj.Delete()
                Me.XpCollection1.Remove(obj)
                Me.XpCollection1.Reload()
            Catch ex As Exception
                Dim msg As String = dradeTor.appMessagesERR.errDeleteObj
                XtraMessageBox.Show(msg, dradeTor.MyApplicationName.CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub


#End Region

#Region "     *** _ApriFiltri    ***        "

    Private Sub _ApriFiltri() Handles UcGridCommands1.ClickbtnFilter
        Dim frm As New frmBASE_Filter

        Try
            frm.SetGridControl(Me.GridControl1)
            ' The filter dialog opens on the grid's current active filter.
            frm.FilterControl1.FilterCriteria = Me.GridView1.ActiveFilterCriteria

            If frm.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                ' In limited mode the filter the user built is discarded and only the trial
                ' message is shown.
                If _LimitaFiltri = True Then
                    Dim msg As String = dradeTor.appMessages.InfoTrialVersion
                    XtraMessageBox.Show(msg, dradeTor.MyApplicationName.CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.GridView1.ActiveFilterCriteria = frm.FilterControl1.FilterCriteria
                End If
            End If
        Finally
            frm.Dispose()
        End Try
    End Sub

#End Region

#Region "     *** _SetReadOnly   ***     "

    Private Sub _SetReadOnly(ByVal b As Boolean) Handles UcGridCommands1.CheckLocked
        ' The lock toggle from the command bar switches the grid between read-only and editable.
        Me.GridView1.OptionsBehavior.ReadOnly = b
    End Sub

#End Region

#Region "     *** _SetLayoutExternalControl     ***    "

    ''' <summary>
    ''' Controllo le licenze per poter settare il salvataggio del layout
    ''' </summary>
    Private Sub LayoutControl1_HideCustomizationForm(ByVal sender As Object, ByVal e As EventArgs)
        Dim nReg As IsGenuineResult = IsGenuineResult.NotGenuine

        Try
            ' A failing check leaves nReg at NotGenuine, which falls into the not-registered
            ' branch below.
            nReg = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception

        End Try

        If GenuineChecker.IsAcceptedResult(nReg) = True Then
            If GenuineChecker.IsDateExpired = True Then
                Dim msg As String = dradeTor.appMessages.InfoTrialVersion
                XtraMessageBox.Show(msg, dradeTor.MyApplicationName.CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            'licenza non registrata
            Dim msg As String = dradeTor.appMessages.InfoLicenseNotRegistered
            XtraMessageBox.Show(msg, dradeTor.MyApplicationName.CAPTION, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        ' The layout is stored under a name formatted from LayoutKey, and only when the license is
        ' accepted and not expired.
        Me.GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle(Me.LayoutKey))

        ' **********************************
        ' rimuoviamo l'handler
        ' **********************************
        RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf LayoutControl1_HideCustomizationForm

    End Sub

    Private Sub _SetLayoutExternalControl() Handles UcGridCommands1.ClickbtnCustomize
        ' Opens the grid's column customization window; the layout is saved when that window
        ' closes.
        Me.GridView1.ShowCustomization()

        ' **********************************
        ' definisco il comportamento alla 
        ' chiusura del customization form
        ' **********************************
        AddHandler Me.GridView1.HideCustomizationForm, AddressOf LayoutControl1_HideCustomizationForm

    End Sub

#End Region


#Region "    *** GridView1_RowUpdated   ***     "

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        ' Edits made directly in the grid cells stamp the modification date and save the row
        ' object in its own session.
        Dim obj As merceologica = CType(e.Row, merceologica)
        obj.dataUltimaModifica = Date.Now
        obj.Save()
    End Sub

#End Region


    ' ************************************************************
    '  BLOCCO SUPPORTO STAMPE
    ' ************************************************************

#Region "        *** Stampa ***                 "

    ''' <summary>
    ''' Stampa griglia
    ''' </summary>
    Private Sub _stampagriglia() Handles UcGridCommands1.ClickbtnPrint
        ' The ribbon print preview opens only when the grid reports printing is available;
        ' otherwise the click does nothing.
        If Me.GridControl1.IsPrintingAvailable = True Then Me.GridControl1.ShowRibbonPrintPreview()

    End Sub


#End Region
End Class
