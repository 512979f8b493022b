' Drives the main tile menu: tile clicks switch the WindowsUIView to another tile container, show
' a modal dialog, or call OpenChildForm with a fixed form name. OpenChildForm keeps non-modal
' child forms in slots 0 to 10 of _navigationItems. It reuses an open form of the same name,
' builds new ones by reflection through CreateFormInstance, and frees the slot in
' OnChildFormClosed using the index stored on each form. Key handlers route function keys, digits
' and Ctrl+Up to the control hosted by the active document, and each first checks that a document
' is active. A background worker counts clients whose birthday is today and reports the total
' through the alrCompleanni alert control, which ShowAlertWindow and CloseAlertWindow also use for
' other, optionally pinned, alerts.
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI
Imports DevExpress.XtraEditors
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraBars.Alerter
Imports synoTro.dradeTor

Partial Public Class frmMenu
    Inherits XtraForm

#Region "menu"

    ''' <summary>
    ''' Switches the view to the cntStampe tile container instead of opening a form.
    ''' </summary>
    Private Sub ActivateFirstContainer(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleStampe.Click
        Me.WindowsUIView1.ActivateContainer(Me.cntStampe)
    End Sub

    Private Sub OpenFirstTileForm(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleModificaStampe.Click
        OpenChildForm(StringDecoder.GetString(1379048279))
    End Sub

    Private Sub OpenSecondTileForm(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleModificaEsistenza.Click
        OpenChildForm(StringDecoder.GetString(1379048112))
    End Sub

    ''' <summary>
    ''' Sends function keys to the AppointmentEditor hosted by the active document. When the
    ''' document holds any other control, TryCast yields Nothing and the key is ignored. F5 edits an
    ''' article, F6 redeems fidelity points, F8 opens a search and F9 saves.
    ''' </summary>
    Private Sub HandleFunctionKeys(ByVal sender As Object, ByVal e As KeyEventArgs)

        If Me.WindowsUIView1.ActiveDocument Is Nothing Then Exit Sub

        If e.KeyCode = Keys.F5 Then
            Dim r As AppointmentEditor = TryCast(Me.WindowsUIView1.ActiveDocument.Control, AppointmentEditor)
            If r IsNot Nothing Then
                r.EditArticle()
            End If
        ElseIf e.KeyCode = Keys.F6 Then
            Dim r As AppointmentEditor = TryCast(Me.WindowsUIView1.ActiveDocument.Control, AppointmentEditor)
            If r IsNot Nothing Then
                r.RedeemFidelityPoints()
            End If
        ElseIf e.KeyCode = Keys.F8 Then
            Dim r As AppointmentEditor = TryCast(Me.WindowsUIView1.ActiveDocument.Control, AppointmentEditor)
            If r IsNot Nothing Then
                If r.GetMainLayout().ActiveControl IsNot Nothing Then
                    ' F8 chooses the search by focus. It opens the article search when the focused
                    ' control's parent has the name from StringDecoder, and the client search
                    ' otherwise, including when nothing in the main layout has focus.
                    If r.GetMainLayout().ActiveControl.Parent.Name = StringDecoder.GetString(1379110261) Then
                        r.RicercaArticolo()
                    Else
                        r.RicercaCliente()
                    End If
                Else
                    r.RicercaCliente()
                End If
            End If
        ElseIf e.KeyCode = Keys.F9 Then
            Dim btnSalva As AppointmentEditor = TryCast(Me.WindowsUIView1.ActiveDocument.Control, AppointmentEditor)
            If btnSalva IsNot Nothing Then
                ' Clicking the save button keeps F9 on the same path as a mouse click on it.
                btnSalva.GetSaveButton().PerformClick()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Turns digit key presses into order lines on an ArticleOrderControl, so the user can type
    ''' without first focusing an input field.
    ''' </summary>
    Private Sub HandleNumericKeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        If Me.WindowsUIView1.ActiveDocument Is Nothing Then Exit Sub

        If Me.WindowsUIView1.ActiveDocument.ControlName = StringDecoder.GetString(1379046030) Then
            Dim documento As ArticleOrderControl = Me.WindowsUIView1.ActiveDocument.Control

            If IsNumeric(e.KeyChar) Then
                If Not documento.LayoutControl1.ActiveControl Is Nothing Then

                    Dim controlName As String = documento.LayoutControl1.ActiveControl.Name

                    ' A digit typed into either of two named controls, or into a control with a
                    ' blank name, exits before Handled is set, so that control still receives the
                    ' character normally.
                    If controlName = StringDecoder.GetString(1379048074) _
                        Or controlName = StringDecoder.GetString(1379099348) _
                        Or String.IsNullOrWhiteSpace(controlName) Then Exit Sub
                    If String.IsNullOrEmpty(controlName) Then
                        Try
                            If documento.LayoutControl1.ActiveControl.Parent.Name = StringDecoder.GetString(1379048074) Then Exit Sub
                        Catch ex As Exception

                        End Try
                    End If

                End If

                ' Reached when the focused control is not excluded or when nothing in the layout
                ' has focus. Setting Handled stops the digit from also being typed into the
                ' focused control.
                documento.AddOrderLine(e.KeyChar)
                e.Handled = True

            End If
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+Up on an ArticleOrderControl clicks its cmdOrdinaQtaConsigliata button and marks the
    ''' key handled, so the focused control does not also receive it.
    ''' </summary>
    Private Sub HandleControlUpKey(ByVal sender As Object, ByVal e As KeyEventArgs)

        If Me.WindowsUIView1.ActiveDocument Is Nothing Then Exit Sub

        If e.Control = True And e.KeyCode = Keys.Up Then
            If Me.WindowsUIView1.ActiveDocument.ControlName = StringDecoder.GetString(1379046030) Then
                Dim documento As ArticleOrderControl = Me.WindowsUIView1.ActiveDocument.Control

                documento.cmdOrdinaQtaConsigliata.PerformClick()
                e.Handled = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' For the document whose Tag string matches, F8 opens the article search modally. On OK, the
    ''' chosen frm.gid is written into the gleIdArticolo editor of the hosted ExtraOrderLoadForm;
    ''' cancelling leaves the editor unchanged. The Using block disposes the dialog only after gid
    ''' has been read.
    ''' </summary>
    Private Sub OpenArticleSearchOnF8(ByVal sender As Object, ByVal e As KeyEventArgs)

        If Not Me.WindowsUIView1.ActiveDocument Is Nothing Then
            If Me.WindowsUIView1.ActiveDocument.Tag.ToString = StringDecoder.GetString(1379046830) Then
                If e.KeyCode = Keys.F8 Then
                    Dim ctrl As ExtraOrderLoadForm = Me.WindowsUIView1.ActiveDocument.Control

                    Using frm As New frmRicercaArticoli
                        If frm.ShowDialog(Me) = DialogResult.OK Then
                            ctrl.gleIdArticolo.EditValue = frm.gid
                        End If
                    End Using
                End If
            End If
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns the lowest empty index among slots 0 to 10, or -1 when all eleven are filled;
    ''' OpenChildForm treats -1 as a refusal to open another form.
    ''' </summary>
    Private Function FindFreeSlot() As Integer
        For i As Integer = 0 To 10
            If _navigationItems(i) Is Nothing Then Return (i)
        Next
        Return (-1)
    End Function

    ''' <summary>
    ''' Finds the slot whose form Name equals formName, skipping empty slots; -1 means no form of
    ''' that name is open.
    ''' </summary>
    Private Function FindSlotByName(ByVal formName As String) As Integer
        For i As Integer = 0 To 10
            If _navigationItems(i) IsNot Nothing Then
                If _navigationItems(i).Name = formName Then
                    Return (i)
                End If
            End If
        Next
        Return (-1)
    End Function

    Private Sub OnChildFormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        'Chiamata solo per form figlie non modali
        Dim closedForm As CenteredForm = CType(sender, CenteredForm)
        ' The index comes from SetSelectedIndex, called when OpenChildForm placed the form.
        ' Disposing and then clearing the slot lets FindFreeSlot hand it out again.
        _navigationItems(closedForm.GetSelectedIndex()).Dispose()
        _navigationItems(closedForm.GetSelectedIndex()) = Nothing
    End Sub

    ''' <summary>
    ''' Opens at most one form per name. If a form of that name already sits in a slot, it is
    ''' restored from minimized and brought to the front instead of creating a second instance.
    ''' </summary>
    Friend Sub OpenChildForm(ByVal formName As String)

        'Controllo se la form è già aperta
        Dim index As Integer
        index = FindSlotByName(formName)
        If index >= 0 Then
            Dim openForm As CenteredForm = _navigationItems(index)

            If openForm.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
                openForm.WindowState = System.Windows.Forms.FormWindowState.Normal
            End If
            openForm.Activate()
            openForm = Nothing
            Exit Sub
        End If

        Dim x As Integer = FindFreeSlot()
        ' With all eleven slots taken, a message box is shown and nothing opens.
        If x < 0 Then
            MsgBox(StringDecoder.GetString(1379048161), MsgBoxStyle.OkOnly, Nothing)
            Exit Sub
        End If

        Try
            ' The type name is a prefix from StringDecoder joined to the trimmed form name. The
            ' FormClosed handler and the slot index are set before Show, because OnChildFormClosed
            ' needs both to find and clear the slot.
            _navigationItems(x) = CType(CreateFormInstance(StringDecoder.GetString(1379047983) + formName.Trim), CenteredForm)

            AddHandler _navigationItems(x).FormClosed, AddressOf OnChildFormClosed
            _navigationItems(x).SetSelectedIndex(x)

            _navigationItems(x).Show()

        Catch ex As Exception
            ' Any failure in creation, casting or showing is reported as the exception message
            ' followed by the form name.
            MsgBox(ex.Message & StringDecoder.GetString(1379127300) & formName.Trim, MsgBoxStyle.OkOnly, Nothing)
        End Try

        Try
            ' Activation is tried even after a failure above; any exception here, such as the one
            ' from an empty slot, is ignored.
            _navigationItems(x).Activate()
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Looks the type up by full name in the executing assembly only. If that fails, the
    ''' upper-cased name is compared with two fixed strings that map directly to
    ''' frmVariazioneEsistenza and frmModificaStampe. Only TargetInvocationException, raised when a
    ''' constructor throws, is handled here: it shows the message and returns Nothing, while other
    ''' exceptions reach the caller.
    ''' </summary>
    Private Function CreateFormInstance(ByVal typeName As String) As Object

        Dim asm = System.Reflection.Assembly.GetExecutingAssembly()
        Dim formType As System.Type = asm.GetType(typeName.Trim)
        Dim instance As Object
        If formType Is Nothing Then
            Dim upperName As String = typeName.ToUpper
            If upperName = StringDecoder.GetString(1379047938) Then
                formType = GetType(frmVariazioneEsistenza)
            ElseIf upperName = StringDecoder.GetString(1379048045) Then
                formType = GetType(frmModificaStampe)
            End If
        End If
        instance = Nothing
        Try
            instance = Activator.CreateInstance(formType)
        Catch ex As System.Reflection.TargetInvocationException
            XtraMessageBox.Show(ex.Message)
        End Try

        Return instance
    End Function

    Private Sub OpenThirdTileForm(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleRiepilogoGiornaliero.Click
        OpenChildForm(StringDecoder.GetString(1379048017))
    End Sub

    Private Sub OpenFourthTileForm(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleRiepilogoIVAMensile.Click
        OpenChildForm(StringDecoder.GetString(1379048876))
    End Sub

    Private Sub ShowSettingsDialog(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleImpostazioni.Click
        Using r As New frmSettings
            r.ShowDialog(Me)
        End Using
    End Sub

    Private Sub ActivateSecondContainer(ByVal sender As Object, ByVal e As TileClickEventArgs)
        Me.WindowsUIView1.ActivateContainer(Me.cntMarketing)
    End Sub

    Private Sub OpenFifthTileForm(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleStatistichGenerali.Click


        OpenChildForm(StringDecoder.GetString(1379048836))
    End Sub
    Private Sub OpenSixthTileForm(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleStatisticheAppuntamenti.Click

        OpenChildForm(StringDecoder.GetString(1379048931))
    End Sub
    Private Sub ActivateThirdContainer(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleFidelity.Click
        Me.WindowsUIView1.ActivateContainer(Me.cntFidelity)
    End Sub

    Private Sub ShowFidelityConfiguration(ByVal sender As Object, ByVal e As TileClickEventArgs) Handles tleFidelityConfig.Click
        Using F As New frmFidelityConfigurazione
            F.ShowDialog(Me)
        End Using
    End Sub

    Private Sub CountClientsInDateRange(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles bgwCompleanni.DoWork
        ' Both bounds are today moved into year 1900, so the range is a single day. A client
        ' matches when the birth date, also moved into 1900, has today's month and day, whatever
        ' the birth year. DateAdd clamps invalid days, so a 29 February birth becomes 28 February
        ' in non-leap 1900. On 29 February, today becomes 28 February as well, so clients born on
        ' the 28th and the 29th both count.
        Dim FromDate As Date = DateAdd(DateInterval.Year, 1900 - Year(Today), Today)
        Dim ToDate As Date = DateAdd(DateInterval.Year, 1900 - Year(Today), Today)
        ' Runs on the worker thread with its own Session, which is disposed after the count is
        ' read. The count reaches ShowBirthdayAlert through e.Result.
        Using xpoSession As New Session
            Using clients As New XPCollection(Of cliente)(xpoSession)
                Dim query = From cl In clients.AsQueryable()
                    Where DateAdd(DateInterval.Year, 1900 - Year(cl.dataNascita), cl.dataNascita) >= FromDate And DateAdd(DateInterval.Year, 1900 - Year(cl.dataNascita), cl.dataNascita) <= ToDate
                e.Result = query.Count
            End Using
        End Using

    End Sub
    ''' <summary>
    ''' Runs once the worker completes. If the worker failed, reading e.Result throws and the empty
    ''' Catch means no alert appears; a count of zero also shows nothing. One client gets a fixed
    ''' message, while more get a format string filled with the count.
    ''' </summary>
    Private Sub ShowBirthdayAlert(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles bgwCompleanni.RunWorkerCompleted
        Try
            Dim count As Integer = CType(e.Result, Integer)
            If count > 0 Then
                Me.alrCompleanni.AllowHtmlText = True
                Dim message As String = String.Empty
                If count = 1 Then
                    message = StringDecoder.GetString(1379048898)
                Else
                    message = String.Format(StringDecoder.GetString(1379048744), count)
                End If
                Dim info As New AlertInfo(StringDecoder.GetString(1379048723), message, LocalizedResources.ResourceImage107)
                Me.alrCompleanni.Show(Me, info)
            End If
        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Shows an alert through the same alrCompleanni control. Because picture is ByRef, a caller
    ''' passing Nothing gets the default image written back into its own variable.
    ''' </summary>
    Friend Sub ShowAlertWindow(ByRef caption As String, ByRef message As String, pin As Boolean, ByRef picture As System.Drawing.Image)
        Me.alrCompleanni.AllowHtmlText = True

        If picture Is Nothing Then picture = LocalizedResources.ResourceImage038
        Dim info As New AlertInfo(caption, message, picture)

        ' A pinned alert attaches a one-shot FormLoad handler before Show, so the handler runs for
        ' this alert's window.
        If pin = True Then
            AddHandler Me.alrCompleanni.FormLoad, AddressOf OnAlertFormLoad
        End If

        Me.alrCompleanni.Show(Me, info)
    End Sub

    ''' <summary>
    ''' Pins the alert window by pressing its pin button and stores it in _alertForm for
    ''' CloseAlertWindow. Removing the handler keeps later unpinned alerts from being pinned.
    ''' </summary>
    Private Sub OnAlertFormLoad(ByVal sender As Object, ByVal e As AlertFormLoadEventArgs)
        _alertForm = e.AlertForm
        e.Buttons.PinButton.SetDown(True)
        RemoveHandler Me.alrCompleanni.FormLoad, AddressOf OnAlertFormLoad
    End Sub

    ''' <summary>
    ''' Closes the most recently pinned alert. Alerts shown without pin are never stored in
    ''' _alertForm, so this leaves them open.
    ''' </summary>
    Friend Sub CloseAlertWindow()
        If _alertForm IsNot Nothing Then
            _alertForm.Close()
        End If
    End Sub


End Class
