' Shows staff records in a grid bound to an XPO collection and routes the toolbar commands of
' UcGridCommands1 to handlers for creating, editing, deleting, filtering, printing and customizing
' the layout. A license check in the constructor sets p2, which while True caps the collection at
' one returned object and discards filter changes; NewProcess and resetGridLayout repeat the check
' each time they run. New and edited records go through StaffEditForm, which calls back into
' SaveStaff, and the uow field carries the unit of work between EditProcess and SaveStaff until a
' successful save or the end of the edit clears it.
Imports DevExpress.Xpo

Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class StaffListForm

    ''' <summary>
    ''' Starts as NotGenuine so that a failed check leaves the most restrictive result in place.
    ''' </summary>
    Private genuine As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Defaults to True, so restricted mode holds unless an accepted license result makes
    ''' IsDateExpired return False.
    ''' </summary>
    Private p2 As Boolean = True
    ''' <summary>
    ''' Nothing means no unit of work is open; SaveStaff opens a nested one on demand, while
    ''' EditProcess creates its own before showing the editor.
    ''' </summary>
    Private uow As UnitOfWork = Nothing

    Public Sub New()
        InitializeComponent()
        ' Connects the toolbar search box to this grid before the command handlers are attached.
        Me.UcGridCommands1.SetSearchClient(Me.GridControl1)
        AddHandler MyBase.UcGridCommands1.ClickbtnNew, AddressOf NewProcess
        AddHandler MyBase.UcGridCommands1.ClickbtnEdit, AddressOf EditProcess
        AddHandler MyBase.UcGridCommands1.CheckLocked, AddressOf ReadOnlyProcess
        AddHandler MyBase.UcGridCommands1.ClickbtnFilter, AddressOf FilterProcess
        AddHandler MyBase.UcGridCommands1.ClickbtnCustomize, AddressOf customLayoutProcess
        Try
            ' Any exception from the check falls through to NotGenuine, which keeps p2 True.
            genuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            genuine = IsGenuineResult.NotGenuine
        End Try
        ' p2 is recomputed only for an accepted result, so an unaccepted one keeps the restricted
        ' default.
        If GenuineChecker.IsAcceptedResult(genuine) Then
            p2 = GenuineChecker.IsDateExpired()
        End If

        ' The layout is saved under this key (resetGridLayout), so it is restored from the same one.
        Me.LayoutKey = "GridControl"
        ' Runs after LayoutKey is set and receives p2 as the restriction flag.
        Me.ConfigureGridView(Me.GridView1, p2)
        If p2 Then
            ' In restricted mode the collection loads at most one staff object.
            XpCollection1.TopReturnedObjects = 1
        End If
    End Sub

    Private Sub NewProcess()
        Dim genuine As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            genuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        ' Only an accepted and unexpired license allows unlimited records; for example, an
        ' accepted but expired license with Count 1 shows the message and exits.
        If GenuineChecker.IsAcceptedResult(genuine) Then
            If GenuineChecker.IsDateExpired() Then
                If XpCollection1.Count >= 1 Then
                    XtraMessageBox.Show("La versione attuale gestisce solo 1 profilo." & vbLf & "Versione enterprise sblocca il limite operativo", "Versione demo", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                    Exit Sub
                End If
            End If
        Else
            If XpCollection1.Count >= 1 Then
                XtraMessageBox.Show("License not valid" & vbLf & "License need upgrade (Contact synoTro)", "Versione demo", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            End If

        End If


        Dim b As New synoTro.dradeTor.staff(Me.Session1)
        With b
            ' Guid.Empty marks the record as new, so SaveStaff assigns a real gid and a creation
            ' date.
            .gid = Guid.Empty
            Dim f As New StaffEditForm(b,
                                  AddressOf SaveStaff)
            Using f
                If f.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' The record joins the visible collection only when the dialog closes with OK.
                    XpCollection1.Add(b)
                End If
            End Using
        End With
    End Sub

    Friend Sub SaveStaff(ByRef cnt As synoTro.dradeTor.XPO_BASE, ByRef OK As Boolean)
        OK = False

        ' Reuses an open uow, such as the one EditProcess created; otherwise it nests a new one
        ' under Session1.
        If Me.uow Is Nothing Then Me.uow = Me.Session1.BeginNestedUnitOfWork()
        Dim isnew As Boolean
        Try

            If cnt.gid = System.Guid.Empty Then
                isnew = True
                cnt.gid = Guid.NewGuid
                cnt.dataCreazione = Date.Now
            Else
                isnew = False
            End If
            cnt.dataUltimaModifica = Date.Now
            cnt.Save()
            Me.uow.CommitChanges()
            OK = True
        Catch ex As Exception
            ' Resetting a new record's gid to Empty means a retry is still treated as new and gets
            ' a fresh gid and creation date.
            If isnew Then cnt.gid = Guid.Empty
            OK = False
            Dim xm As New ErrorReporter(StringDecoder.GetString(1379129332), ex, StringDecoder.GetString(1379128200))
            xm.ShowErrorDialog(True)
        Finally
            ' After a failure the uow is kept, so a retry from the dialog commits through the same
            ' unit of work.
            If OK Then
                Me.uow.Dispose()
                Me.uow = Nothing
            End If
        End Try

    End Sub

    Private Sub ReadOnlyProcess(ByVal state As Boolean)
        Me.GridView1.OptionsBehavior.ReadOnly = state
    End Sub

    Private Sub EditProcess()
        Dim b As staff = AppUtilities.GetFocusedRowValue(Of staff)(Me.GridView1)
        If b Is Nothing Then
            Exit Sub
        End If
        ' A separate UnitOfWork reloads the row by gid, so edits stay apart from the grid's
        ' session until SaveStaff commits them.
        Me.uow = New UnitOfWork
        Dim buff As staff = CType(uow.GetObjectByKey(Of staff)(b.gid), staff)
        If buff Is Nothing Then
            Me.uow.Dispose()
            Me.uow = Nothing
            Exit Sub
        End If
        With buff
            Dim f As New StaffEditForm(buff,
                                  AddressOf SaveStaff)
            Using f
                If f.ShowDialog = Windows.Forms.DialogResult.OK Then
                    Try
                        ' Reloading makes the grid show the committed changes.
                        XpCollection1.Reload()
                    Catch ex As Exception
                        Dim xm As New ErrorReporter(StringDecoder.GetString(1379101688), ex, StringDecoder.GetString(1379128200))
                        xm.ShowErrorDialog(True)
                    End Try
                End If
            End Using
            ' A successful save has already cleared uow; after a cancel or a failed save it is
            ' still open and is disposed here.
            If Me.uow IsNot Nothing Then
                Me.uow.Dispose()
                Me.uow = Nothing
            End If
        End With
    End Sub

    Private Sub DeleteProcess() Handles UcGridCommands1.ClickbtnDelete
        Dim b As staff = AppUtilities.GetFocusedRowValue(Of staff)(Me.GridView1)

        ' Staff referenced in docTesCollection cannot be deleted.
        If b IsNot Nothing AndAlso b.docTesCollection.Count > 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("IMPOSSIBILE ELIMINARE IN QUANTO " & vbLf & _
                                                       "COINVOLTO IN DOCUMENTI CONTABILI", _
                                                       "ELIMINAZIONE", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        If Not b Is Nothing Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Eliminare il Clientet '" & _
                 b.nome & "' - " & b.descrizione, _
                 "Eliminare il Clientet", System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Asterisk) = Windows.Forms.DialogResult.Yes Then
                ' The object is deleted before it is removed from the grid's collection.
                b.Delete()
                XpCollection1.Remove(b)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Runs when the customization form is hidden and saves the layout only under an accepted,
    ''' unexpired license, using the key formatted from LayoutKey, then detaches itself.
    ''' </summary>
    Private Sub resetGridLayout(ByVal sender1 As Object, ByVal e1 As EventArgs)

        Dim genuine As IsGenuineResult = IsGenuineResult.NotGenuine
        Try
            genuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
        End Try

        If GenuineChecker.IsAcceptedResult(genuine) Then
            If GenuineChecker.IsDateExpired() Then
                XtraMessageBox.Show(StringDecoder.GetString(1379118096), "Layout filiali", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
                Exit Sub
            End If
        Else
            XtraMessageBox.Show("Layout non modificabile", "Layout filiali", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)
            Exit Sub
        End If
        Me.GridView1.SaveLayoutToRegistry(AppConfiguration.FormatTitle(Me.LayoutKey))
        RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf resetGridLayout
    End Sub
    Private Sub customLayoutProcess()

        GridView1.ShowCustomization()
        ' Removing before adding ensures that repeated clicks leave exactly one subscription.
        RemoveHandler Me.GridView1.HideCustomizationForm, AddressOf resetGridLayout
        AddHandler Me.GridView1.HideCustomizationForm, AddressOf resetGridLayout

    End Sub

    Private Sub FilterProcess()
        Dim tmp As New synoTro.frmBASE_Filter
        Using tmp
            tmp.SetGridControl(Me.GridControl1)
            tmp.FilterControl1.FilterCriteria = Me.GridView1.ActiveFilterCriteria
            If tmp.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                ' In restricted mode the dialog still opens, but its criteria are never applied.
                If p2 Then
                    XtraMessageBox.Show("Filtri disattivati nella versione attuale ", "Filtro elenchi", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Asterisk)

                Else
                    Me.GridView1.ActiveFilterCriteria = tmp.FilterControl1.FilterCriteria
                End If
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Inline grid edits stamp the modification time and save the row directly, bypassing
    ''' SaveStaff.
    ''' </summary>
    Private Sub GridView1_RowUpdated(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.RowObjectEventArgs) Handles GridView1.RowUpdated
        Dim r As staff = CType(e.Row, staff)
        r.dataUltimaModifica = Date.Now
        r.Save()
    End Sub

    Private Sub StampaProcess() Handles UcGridCommands1.ClickbtnPrint
        If Me.GridControl1.IsPrintingAvailable Then
            Me.GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub

    Protected Friend Overrides Sub Execute()
        ' Dropping the identity map makes the reload fetch current data instead of cached objects.
        Me.Session1.DropIdentityMap()
        Me.XpCollection1.Reload()
    End Sub

End Class
