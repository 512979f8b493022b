' Shows sales categories in a DevExpress grid and handles its new, edit, delete, filter, customize
' and print commands. The constructor runs a license check once, and its outcome sets a restricted
' mode that limits the grid to one record and blocks applying filters. New and Edit open
' CategoryEditForm and pass SaveItem as its save callback. SaveItem commits through the shared
' nUow field. Edit creates nUow itself, while New lets SaveItem open it as a nested unit of
' Session1. Both handlers call ReleaseUow afterwards so no unit of work stays open between
' commands.
Imports System.ComponentModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Utils

Partial Public NotInheritable Class CategoryListForm
    Inherits DataGridPanel
    ''' <summary>
    ''' Holds the constructor's license result. It starts as NotGenuine, so a check that fails or
    ''' throws leaves the restrictive value.
    ''' </summary>
    Private IsGenuine As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts True and is set False only when the result is accepted and the date has not expired.
    ''' While True, the grid is configured restricted, loads one object and ignores applied filters.
    ''' </summary>
    Private IAmNotGenuine As Boolean = True
    ''' <summary>
    ''' Unit of work shared by SaveItem and the New and Edit handlers. Nothing means none is open,
    ''' and ReleaseUow resets it to Nothing.
    ''' </summary>
    Private nUow As DevExpress.Xpo.UnitOfWork = Nothing

    Public Sub New()

        '  In questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        '  Inserire qualsiasi inizializzazione aggiuntiva dopo la chiamata a InitializeComponent().

        Me.UcGridCommands1.SetSearchClient(Me.MainGrid)

        ' These command bar events are wired by hand. Delete, New, Edit and Print are bound
        ' through Handles clauses instead.
        AddHandler MyBase.UcGridCommands1.CheckLocked, AddressOf AbilitaDisabilita_readOnly
        AddHandler MyBase.UcGridCommands1.ClickbtnFilter, AddressOf Sa_exec_Filter
        AddHandler MyBase.UcGridCommands1.ClickbtnCustomize, AddressOf Sa_exec_Customize

        Dim isGenuineLocal As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
        ' Any exception from the license check counts as not genuine.
        Try
            isGenuineLocal = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception
            isGenuineLocal = synoTro.IsGenuineResult.NotGenuine
        End Try

        Me.IsGenuine = isGenuineLocal


        ' When the result is not accepted, IAmNotGenuine keeps its initial True.
        If GenuineChecker.IsAcceptedResult(isGenuineLocal) Then
            If Not GenuineChecker.IsDateExpired() Then
                IAmNotGenuine = False
            Else
                IAmNotGenuine = True
            End If
        End If

        Me.ConfigureGridView(Me.MainGridView, IAmNotGenuine)
        If IAmNotGenuine Then Me.Records.TopReturnedObjects = 1 'X demo

    End Sub

    Protected Friend Overrides Sub Execute()
        ' Dropping the identity map before Reload makes the session fetch current data instead of
        ' returning cached instances, so changes committed through another unit of work become
        ' visible.
        Me.Session1.DropIdentityMap()
        Me.Records.Reload()

    End Sub

    ''' <summary>
    ''' Save callback for CategoryEditForm, which reports its outcome through the ByRef success
    ''' flag. It opens a nested unit of Session1 only when none is open, so during Sa_exec_Edit it
    ''' commits the unit of work created there.
    ''' </summary>
    Friend Sub SaveItem(ByRef bSource As synoTro.dradeTor.XPO_BASE, ByRef success As Boolean)
        success = False


        If Me.nUow Is Nothing Then
            Me.nUow = Me.Session1.BeginNestedUnitOfWork
        End If
        Dim newEntry As Boolean
        Try
            ' An empty gid marks a new record, which gets a fresh key and creation time. newEntry
            ' lets a failed save put gid back to Empty, so the next attempt is again treated as
            ' new.
            If bSource.gid = System.Guid.Empty Then
                bSource.gid = Guid.NewGuid
                bSource.dataCreazione = System.DateTime.Now

                newEntry = True
            End If

            bSource.dataUltimaModifica = System.DateTime.Now
            bSource.Save() 'SALVO LA SOURCE
            Me.nUow.CommitChanges()
            success = True
        Catch ex As Exception

            If newEntry Then
                bSource.gid = System.Guid.Empty
            End If

            success = False


            Dim li As New ErrorReporter("Salvataggio record " & " ", ex, "jl.Sa_exec_Save")
            li.ShowErrorDialog(True)


        Finally
            ' On failure the unit of work stays open and the next call reuses it. On success it is
            ' disposed and cleared, so the next save starts a new one.
            If success = True Then
                Me.nUow.Dispose()
                Me.nUow = Nothing

            End If
        End Try


    End Sub

    ''' <summary>
    ''' CheckLocked handler that copies its flag straight into the grid's read-only option.
    ''' </summary>
    Private Sub AbilitaDisabilita_readOnly(ByVal readOnly_read As Boolean)
        Me.MainGridView.OptionsBehavior.ReadOnly = readOnly_read
    End Sub

    Private Sub Sa_exec_Delete() Handles UcGridCommands1.ClickbtnDelete
        Dim record As synoTro.dradeTor.SalesCategory = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.SalesCategory)(Me.MainGridView)

        ' A category that still has articles is refused before any confirmation is asked. With no
        ' focused row, record is Nothing and nothing happens.
        If record IsNot Nothing AndAlso record.articoli.Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Messages.msgBOX_articoliPresentiInCartaArticoli_NONcancellazibile_txt, My.Resources.Messages.msgBOX_categoriaNONcancellabile_txt, System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Not record Is Nothing Then
            Select Case DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Messages.MsgBox_cancellazioneCategoria_request_TXT & record.idCategoria & My.Resources.Messages.msgbox_SeguoCodiceCategoriaArticolo_cancellazione_eL_TXT & _
 record.descrizione, My.Resources.Messages.msgbox_cancellazioneCategoria_TXT, System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Information)
                Case System.Windows.Forms.DialogResult.Yes
                    ' The object is deleted, then removed from Records so the grid drops the row.
                    record.Delete()
                    Me.Records.Remove(record)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Runs when the customization form closes and repeats the license check. If the result is
    ''' accepted but expired, or not accepted, it shows a message and returns before saving the
    ''' layout or detaching itself.
    ''' </summary>
    Private Sub Sa_exec_Customize_ExitSave(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim isGenuineLocal As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
        Try
            isGenuineLocal = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception

        End Try

        If GenuineChecker.IsAcceptedResult(isGenuineLocal) Then
            If GenuineChecker.IsDateExpired() Then
                DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Messages.msgBox_GalverexDEMO_NONpersonalizzabileTXT, "Galverex DEMO", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                Exit Sub
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Messages.msgBox_GalverexNONautenticoNONpersonalizzabileTXT, "Galverex DEMO", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        Me.MainGridView.SaveLayoutToRegistry(AppConfiguration.FormatTitle("\jl"))
        ' Detaching here makes the save run once per Sa_exec_Customize call.
        RemoveHandler MainGridView.HideCustomizationForm, AddressOf Sa_exec_Customize_ExitSave
    End Sub

    Private Sub Sa_exec_Customize()
        Me.MainGridView.ShowCustomization()
        AddHandler MainGridView.HideCustomizationForm, AddressOf Sa_exec_Customize_ExitSave
    End Sub

    ''' <summary>
    ''' The dialog starts from the grid's current filter. On OK the criteria are applied only
    ''' outside restricted mode; otherwise a message is shown and the filter stays unchanged. The
    ''' dialog is disposed on every path.
    ''' </summary>
    Private Sub Sa_exec_Filter()
        Dim fltFrm As New synoTro.frmBASE_Filter
        Try
            fltFrm.SetGridControl(Me.MainGrid)
            fltFrm.FilterControl1.FilterCriteria = Me.MainGridView.ActiveFilterCriteria
            Dim result = fltFrm.ShowDialog(Startup.GetMainMenu())
            If result = Windows.Forms.DialogResult.OK Then
                If Me.IAmNotGenuine Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.Messages.msgbox_correntementeNONsenzaFiltroDEMO_TXT, My.Resources.Messages.componenteNONinstallatoDEMO_TXT, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.MainGridView.ActiveFilterCriteria = fltFrm.FilterControl1.FilterCriteria
                End If
            End If


        Finally
            fltFrm.Dispose()
        End Try
    End Sub

    Private Sub MainGridView_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles MainGridView.RowUpdated
        ' After an in-grid edit, the row object gets its modification time and is saved in its own
        ' session.
        Dim record As synoTro.dradeTor.XPO_BASE = CType(e.Row, synoTro.dradeTor.XPO_BASE)
        record.dataUltimaModifica = System.DateTime.Now
        record.Save()
    End Sub

    Private Sub Sa_exec_New() Handles UcGridCommands1.ClickbtnNew
        Dim isGenuineLocal As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
        Dim record As synoTro.dradeTor.SalesCategory
        Try
            isGenuineLocal = LicenseChecker.IsGenuine(20, 14, True, False)
        Catch ex As Exception

        End Try

        ' When the result is accepted but expired, or not accepted, a new record is allowed only
        ' while Records is empty. With 0 records it proceeds; with 1 it shows a message and
        ' returns. An accepted, unexpired result sets no limit.
        If GenuineChecker.IsAcceptedResult(isGenuineLocal) Then
            If GenuineChecker.IsDateExpired() Then
                If Me.Records.Count >= 1 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1378994032), StringDecoder.GetString(1379012602), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
                    Exit Sub
                End If
            End If
        ElseIf Me.Records.Count >= 1 Then
            DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1378993913), StringDecoder.GetString(1379069538), System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Information)
            Exit Sub
        End If

        record = New synoTro.dradeTor.SalesCategory(Me.Session1)
        ' An empty gid is how SaveItem recognises the record as new.
        record.gid = System.Guid.Empty
        Dim editFrm As New CategoryEditForm(record, AddressOf SaveItem)
        Try
            If editFrm.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
                ' The record is added to Records only on OK. ReleaseUow in Finally disposes any
                ' unit of work SaveItem left open.
                Me.Records.Add(record)
            End If
        Finally
            editFrm.Dispose()
            ReleaseUow()
        End Try
    End Sub

    Private Sub Sa_exec_Edit() Handles UcGridCommands1.ClickbtnEdit
        Dim current As synoTro.dradeTor.SalesCategory = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.SalesCategory)(Me.MainGridView)
        If current Is Nothing Then Exit Sub
        ' Any leftover unit of work is released first. The record is then re-read by gid from a
        ' fresh standalone unit of work, so edits stay apart from the grid's instance until
        ' SaveItem commits them.
        ReleaseUow()
        Me.nUow = New DevExpress.Xpo.UnitOfWork()
        Dim record As synoTro.dradeTor.SalesCategory = Me.nUow.GetObjectByKey(Of synoTro.dradeTor.SalesCategory)(current.gid)
        If record IsNot Nothing Then
            Dim editFrm As New CategoryEditForm(record, AddressOf SaveItem)
            Try
                If editFrm.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                    Try
                        ' Reloading shows the committed values. A reload failure is reported
                        ' without leaving the method, so the closing ReleaseUow still runs.
                        Me.Records.Reload()
                    Catch ex As Exception
                        Dim li As New ErrorReporter(StringDecoder.GetString(1379101688), ex, "jl.Sa_exec_Save")
                        li.ShowErrorDialog(True)
                    End Try
                End If
            Finally
                editFrm.Dispose()
            End Try
        End If
        ReleaseUow()
    End Sub

    Private Sub ReleaseUow()
        ' Does nothing when no unit of work is open, so it can be called both before and after a
        ' dialog.
        If Me.nUow IsNot Nothing Then
            Me.nUow.Dispose()
            Me.nUow = Nothing
        End If
    End Sub

    Private Sub Sa_exec_Print() Handles UcGridCommands1.ClickbtnPrint
        ' When printing support is unavailable, the command does nothing.
        If Me.MainGrid.IsPrintingAvailable Then
            Me.MainGrid.ShowRibbonPrintPreview()
        End If
    End Sub

End Class
