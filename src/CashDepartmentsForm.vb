' A grid panel lists repartoCassa records and routes the add, edit, delete, filter, lock, layout
' and print commands of UcGridCommands1 to handlers here. The constructor runs a license check
' that sets bDemoVersion, which ConfigureGridView receives and which blocks applying filters. Add
' and edit open RepartoCassaForm and hand it SaveEntity as its save callback. SaveEntity commits
' through the shared unitOfWork field, which each handler disposes and clears once the dialog
' closes. When a row becomes the default, an SQL update first clears isDefault on every row, and
' the identity map is dropped so the reload shows that change.
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Utils

Public NotInheritable Class CashDepartmentsForm
    Inherits DataGridPanel

    ''' <summary>
    ''' Set from the constructor's license check; Macro_ShowCustomization_FormClosed declares a
    ''' local of the same name and checks again instead of reading this field.
    ''' </summary>
    Private oGenuineChecked As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Key under which the grid layout is saved to the registry, after
        ' AppConfiguration.FormatTitle formats it.
        Me.LayoutKey = StringDecoder.GetString(1379010654)

        Me.UcGridCommands1.SetSearchClient(Me.GridControl1)

        ' Any exception from the check counts as NotGenuine, so the form still opens, in demo
        ' mode.
        Dim oResult As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
        Try
            oResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            oResult = synoTro.IsGenuineResult.NotGenuine
        End Try

        oGenuineChecked = oResult

        ' bDemoVersion starts True from its initializer. Accepted and unexpired gives False,
        ' accepted but expired gives True, and a result that is not accepted leaves it True.
        If GenuineChecker.IsAcceptedResult(oResult) Then
            If Not GenuineChecker.IsDateExpired() Then
                Me.bDemoVersion = False
            Else
                Me.bDemoVersion = True
            End If
        End If

        Me.ConfigureGridView(Me.GridView1, Me.bDemoVersion)
    End Sub

#End Region

    ''' <summary>
    ''' VB runs this initializer right after MyBase.New(), before the constructor body, so the check
    ''' above can overwrite it.
    ''' </summary>
    Private bDemoVersion As Boolean = True
    ''' <summary>
    ''' Shared between SaveEntity and the add/edit handlers; it is Nothing between dialogs.
    ''' </summary>
    Private unitOfWork As DevExpress.Xpo.UnitOfWork = Nothing


    Protected Friend Overrides Sub Execute()
        ' Without dropping the identity map, Reload could return cached objects holding stale
        ' values.
        Me.Session1.DropIdentityMap()
        Me.XpCollection1.Reload()
    End Sub

    ''' <summary>
    ''' The dialog calls this and reads bDone to learn whether the save worked. A unit of work is
    ''' created only if none exists, so during MacroEdit the one that handler set up is used.
    ''' </summary>
    Friend Sub SaveEntity(ByRef cAnagrafica As synoTro.dradeTor.XPO_BASE, ByRef bDone As Boolean)

        bDone = False

        If Me.unitOfWork Is Nothing Then
            Me.unitOfWork = Me.XpCollection1.Session.BeginNestedUnitOfWork()
        End If

        Dim bIsNew As Boolean
        Try
            bIsNew = False
            ' An empty gid marks a record never saved, so it gets a new key and creation date.
            If cAnagrafica.gid = Guid.Empty Then
                cAnagrafica.gid = Guid.NewGuid()
                cAnagrafica.dataCreazione = Date.Now()
                bIsNew = True
            End If

            ' Stamped on every save, for new and existing records alike.
            cAnagrafica.dataUltimaModifica = Date.Now

            cAnagrafica.Save()
            Me.unitOfWork.CommitChanges()

            bDone = True
            ' The unit of work is disposed and cleared once saved, so the next save starts from
            ' scratch. A failed save keeps it, so a retry from the dialog saves through the same one.
            Me.unitOfWork.Dispose()
            Me.unitOfWork = Nothing
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show(frmStringhe.Errore_Save, frmStringhe.Errore_Generico, MessageBoxButtons.OK, MessageBoxIcon.Error)

            ' Restoring the empty gid keeps a retried save treated as new, so it gets a fresh key
            ' and creation date.
            If bIsNew Then
                cAnagrafica.gid = Guid.Empty
            End If

            bDone = False
        End Try

    End Sub

    Private Sub MacroAdd() Handles UcGridCommands1.ClickbtnNew
        Dim oAnagrafica As New synoTro.dradeTor.repartoCassa(Me.Session1)
        Dim bDefaultChanged As Boolean = False
        Using f As New RepartoCassaForm(oAnagrafica, AddressOf SaveEntity)
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' The bulk clear runs before this record is saved, so it keeps its own
                    ' isDefault value.
                    If oAnagrafica.isDefault Then
                        Me.Session1.ExecuteNonQuery("UPDATE repartoCassa SET isDefault = 0")
                        bDefaultChanged = True
                    End If

                    oAnagrafica.Save()
                    Me.XpCollection1.Add(oAnagrafica)

                    ' The identity map is dropped only after the bulk update, since cached rows
                    ' would otherwise still show isDefault set.
                    If bDefaultChanged Then Me.Session1.DropIdentityMap()
                    Me.XpCollection1.Reload()
                Catch ex As Exception
                    MessageBox.Show(frmStringhe.Errore_Save, frmStringhe.Errore_Generico, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End Using
        ' Runs whatever the dialog returned, so a cancelled dialog leaves no unit of work for the
        ' next SaveEntity to reuse.
        If Me.unitOfWork IsNot Nothing Then Me.unitOfWork.Dispose() : Me.unitOfWork = Nothing
    End Sub

    Private Sub MacroEdit() Handles UcGridCommands1.ClickbtnEdit
        Dim oAnagrafica As synoTro.dradeTor.repartoCassa = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.repartoCassa)(Me.GridView1)
        If oAnagrafica Is Nothing Then Exit Sub
        ' Holds whether the row was the default before editing.
        Dim bDefaultUnset As Boolean = oAnagrafica.isDefault
        Dim bDefaultChanged As Boolean = False
        ' The dialog edits a copy loaded by key in this separate unit of work, and SaveEntity
        ' commits through it.
        Me.unitOfWork = New DevExpress.Xpo.UnitOfWork
        Dim oAnagraficaChange As synoTro.dradeTor.repartoCassa = Me.unitOfWork.GetObjectByKey(Of synoTro.dradeTor.repartoCassa)(oAnagrafica.gid)

        Using f As New RepartoCassaForm(oAnagraficaChange, AddressOf SaveEntity)
            If f.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Try
                    ' The bulk clear runs only when a non-default row becomes the default. A row
                    ' that was already default, or that loses the flag, skips it.
                    If ((Not bDefaultUnset) AndAlso (oAnagraficaChange.isDefault)) Then
                        Me.Session1.ExecuteNonQuery("UPDATE repartoCassa SET isDefault = 0")
                        ' The SQL update also cleared the edited row, so a fresh unit of work
                        ' reloads it by key and sets isDefault back to True.
                        Using unitOfWork As New DevExpress.Xpo.UnitOfWork
                            Dim oRepartoChange As synoTro.dradeTor.repartoCassa = unitOfWork.GetObjectByKey(Of synoTro.dradeTor.repartoCassa)(oAnagraficaChange.gid)

                            If Not (oRepartoChange Is Nothing) Then
                                oRepartoChange.isDefault = True
                                oRepartoChange.Save()
                                unitOfWork.CommitChanges()
                            End If
                        End Using


                        bDefaultChanged = True
                    End If


                    If bDefaultChanged Then Me.Session1.DropIdentityMap()
                    Me.XpCollection1.Reload()
                Catch ex As Exception
                    MessageBox.Show(frmStringhe.Errore_Save, frmStringhe.Errore_Generico, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End Using
        If Me.unitOfWork IsNot Nothing Then Me.unitOfWork.Dispose() : Me.unitOfWork = Nothing
    End Sub

    Private Sub MacroDelete() Handles UcGridCommands1.ClickbtnDelete
        Dim oAnagrafica As synoTro.dradeTor.repartoCassa = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.repartoCassa)(Me.GridView1)

        ' Deletion is refused while any articoli still reference this record.
        If (oAnagrafica.articoli.Count > 0) Then
            XtraMessageBox.Show(frmStringhe.RepartoCassa_Usato, frmStringhe.RepartoCassa_DeleteTitolo, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        If MessageBox.Show(String.Format(frmStringhe.RepartoCassa_DeleteQuestion, _
                                         oAnagrafica.idRepartoCassa, _
                                         oAnagrafica.descrizione), frmStringhe.RepartoCassa_DeleteTitolo, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Try
                oAnagrafica.Delete()
                Me.XpCollection1.Reload()
            Catch ex As Exception
                MessageBox.Show(frmStringhe.RepartoCassa_DeleteError, frmStringhe.RepartoCassa_DeleteTitoloError, MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If

    End Sub

    Private Sub MacroFilter() Handles UcGridCommands1.ClickbtnFilter
        Using f As New synoTro.frmBASE_Filter
            f.SetGridControl(Me.GridControl1)

            ' The dialog opens with the grid's current criteria.
            f.FilterControl1.FilterCriteria = Me.GridView1.ActiveFilterCriteria

            If (f.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK) Then
                ' In demo mode the chosen criteria are discarded and only a message is shown.
                If (bDemoVersion) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(frmStringhe.Filter_NOT_ENABLED, frmStringhe.Demo_Version, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Me.GridView1.ActiveFilterCriteria = f.FilterControl1.FilterCriteria
                End If

            End If
        End Using
    End Sub

    Private Sub MacroSetReadOnly(ByVal p_bEnableReadOnly As Boolean) Handles UcGridCommands1.CheckLocked
        ' A read-only grid stops the inline edits that GridView1_RowUpdated would otherwise save.
        Me.GridView1.OptionsBehavior.ReadOnly = p_bEnableReadOnly
    End Sub

    ''' <summary>
    ''' Runs when the customization form closes. The license is checked again, and the layout is
    ''' saved only when the result is accepted and not expired.
    ''' </summary>
    Private Sub Macro_ShowCustomization_FormClosed(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim oGenuineChecked As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine

        Try
            oGenuineChecked = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If GenuineChecker.IsAcceptedResult(oGenuineChecked) Then
            If GenuineChecker.IsDateExpired() Then
                MessageBox.Show(frmStringhe.Temporary_Version, frmStringhe.Temporary_Version_Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                Me.GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle(Me.LayoutKey))
                ' The handler detaches only on this path, so after a refusal it stays attached for
                ' the next close.
                RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf Macro_ShowCustomization_FormClosed
            End If
        Else
            MessageBox.Show(frmStringhe.Temporary_Version, frmStringhe.Temporary_Version_Caption, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub

    Private Sub MacroCustomizeLayout() Handles UcGridCommands1.ClickbtnCustomize
        Me.GridView1.ShowCustomization()

        ' Attached after the customization form is shown, so the layout is saved when the user
        ' closes it.
        AddHandler Me.GridView1.HideCustomizationForm, AddressOf Macro_ShowCustomization_FormClosed
    End Sub

    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Dim oAnagrafica As synoTro.dradeTor.repartoCassa = CType(e.Row, synoTro.dradeTor.repartoCassa)
        ' Each inline edit stamps the modification time and saves the row at once, with no unit of
        ' work.
        oAnagrafica.dataUltimaModifica = Date.Now

        oAnagrafica.Save()
    End Sub

    Private Sub Macro_PrintPreview() Handles UcGridCommands1.ClickbtnPrint
        ' The ribbon preview opens only when GridControl1 reports that printing is available.
        If (Me.GridControl1.IsPrintingAvailable) Then
            Me.GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub

End Class
