' This is the menu form's navigation code. When the WindowsUIView needs a document's control,
' QueryControl builds a new panel chosen by the document's Tag. On every NavigatedTo, the form
' removes all its key handlers, runs the control's IRunnable.Execute, and reattaches handlers only
' for three specific tags; refreshData reruns Execute on the active document. The form also keeps
' one notification form in _hiddenPanel, wraps the SplashScreenManager wait form, and starts the
' import and price list wizards from tiles.
Imports System.ComponentModel
Imports DevExpress.Xpo
Imports DevExpress.XtraSplashScreen
Imports DevExpress.XtraBars.Alerter
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraBars.Docking2010.Views.WindowsUI

Partial Public Class frmMenu
    Inherits DevExpress.XtraEditors.XtraForm


    ''' <summary>
    ''' Creates, within one Session, a subscription with a fresh Guid and an article tied to it,
    ''' priced 40, that does not move stock. Only if an article with the fixed key already exists
    ''' does it also add a link row giving that article quantity 5. Each object is saved separately,
    ''' and the session is disposed at End Using.
    ''' </summary>
    Private Sub SeedSubscriptionData()
        Using session As New DevExpress.Xpo.Session()
            Dim prn As New dradeTor.abbonamento(session)
            prn.gid = Guid.NewGuid
            prn.Save()

            Dim prn_frz As New dradeTor.articolo(session)
            prn_frz.abbonamento = prn
            prn_frz.descrizione = "abbonamento mario"
            prn_frz.listinoIvato = 40
            prn_frz.movimentaMagazzino = False
            prn_frz.Save()

            ' GetObjectByKey returns Nothing when no row has this key, so the link step is skipped
            ' instead of failing.
            Dim art As dradeTor.articolo = session.GetObjectByKey(Of dradeTor.articolo)(New Guid("a4d9e089-e411-11e3-8322-c4346b8f27fa"))
            If (art IsNot Nothing) Then
                Dim prn_art As New dradeTor.abbonamentoArticoli(session)
                prn_art.abbonamento = prn
                prn_art.articolo = art
                prn_art.qta = 5
                prn_art.Save()

            End If

        End Using

    End Sub

    ''' <summary>
    ''' Runs when the form is first displayed; any exception from CloseForm, such as when no splash
    ''' screen is open, is ignored.
    ''' </summary>
    Private Sub CloseSplashOnLoad(sender As System.Object, e As System.EventArgs) Handles Me.Shown
        Try
            DevExpress.XtraSplashScreen.SplashScreenManager.CloseForm()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Detaching on release as well as on navigation means handlers bound to the outgoing page stop
    ''' firing once its control is released.
    ''' </summary>
    Private Sub OnControlReleasing(sender As System.Object, e As DevExpress.XtraBars.Docking2010.Views.ControlReleasingEventArgs) Handles WindowsUIView1.ControlReleasing
        DetachKeyHandlers()

    End Sub

    ''' <summary>
    ''' RemoveHandler on a delegate that is not attached does nothing, so this can run on every
    ''' navigation whichever set was added before.
    ''' </summary>
    Private Sub DetachKeyHandlers()
        RemoveHandler KeyPress, AddressOf HandleNumericKeyPress
        RemoveHandler KeyDown, AddressOf HandleControlUpKey

        RemoveHandler KeyDown, AddressOf OpenArticleSearchOnF8
        RemoveHandler KeyDown, AddressOf HandleFunctionKeys


    End Sub

    Private Sub OnNavigationChanged(sender As System.Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.NavigationEventArgs) Handles WindowsUIView1.NavigatedTo
        ' Clearing first keeps at most one copy of each handler attached; without it, revisiting a
        ' page would add the handler again and each key would be handled twice.
        DetachKeyHandlers()
        ' A tile container has no document.
        If e.Document Is Nothing Then Exit Sub
        ' Execute runs on every navigation to the document, not only when the control is first
        ' created, so the page reloads each time it is shown.
        Dim ctrl As IRunnable = TryCast(e.Document.Control, IRunnable)
        If ctrl IsNot Nothing Then ctrl.Execute()
        ' These are the same Tag keys that QueryControl maps to ArticleOrderControl,
        ' ExtraOrderLoadForm and AppointmentEditor, so the form's key events reach the handlers
        ' for that page only. ToString is called on Tag, so every document reaching this point
        ' must have one.
        If e.Document.Tag.ToString = StringDecoder.GetString(1379046030) Then
            AddHandler KeyPress, AddressOf HandleNumericKeyPress
            AddHandler KeyDown, AddressOf HandleControlUpKey
        ElseIf e.Document.Tag.ToString = StringDecoder.GetString(1379046830) Then
            AddHandler KeyDown, AddressOf OpenArticleSearchOnF8
        ElseIf e.Document.Tag.ToString = StringDecoder.GetString(1379046175) Then
            AddHandler KeyDown, AddressOf HandleFunctionKeys
        End If

    End Sub

    ''' <summary>
    ''' Lets other code reload the page on screen; it does nothing when no document is active, its
    ''' control is not yet created, or the control is not IRunnable.
    ''' </summary>
    Public Sub refreshData()
        If WindowsUIView1.ActiveDocument IsNot Nothing Then
            If WindowsUIView1.ActiveDocument.Control IsNot Nothing Then
                Dim ctrl As IRunnable = TryCast(WindowsUIView1.ActiveDocument.Control, IRunnable)
                If ctrl IsNot Nothing Then ctrl.Execute()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The view calls this when a document needs its control, and each matching tag yields a new
    ''' instance. A tag with no match leaves e.Control unset, shows a message box, and stops in the
    ''' debugger when test mode is on.
    ''' </summary>
    Private Sub OnQueryDocumentControl(sender As System.Object, e As DevExpress.XtraBars.Docking2010.Views.QueryControlEventArgs) Handles WindowsUIView1.QueryControl
        Dim x As String = e.Document.Tag.ToString()
        If (x = StringDecoder.GetString(1379069011)) Then
            e.Control = New SalesPanel
        ElseIf (x = StringDecoder.GetString(1379069951)) Then
            e.Control = New ArticleListForm
        ElseIf (x = StringDecoder.GetString(1379069611)) Then
            e.Control = New ProducerListForm
        ElseIf (x = StringDecoder.GetString(1379069695)) Then
            e.Control = New CashDepartmentsForm
        ElseIf (x = StringDecoder.GetString(1379069534)) Then
            e.Control = New ReportPanel
        ElseIf (x = StringDecoder.GetString(1379045885)) Then
            e.Control = New MerceologicaListForm
        ElseIf (x = StringDecoder.GetString(1379045680)) Then
            e.Control = New ClientsForm
        ElseIf (x = StringDecoder.GetString(1379045649)) Then
            e.Control = New StaffListForm

        ElseIf (x = StringDecoder.GetString(1379045703)) Then
            e.Control = New CompanyEditControl
        ElseIf (x = StringDecoder.GetString(1379045381)) Then
            e.Control = New LicenseControl
        ElseIf (x = StringDecoder.GetString(1379045614)) Then
            e.Control = New CategoryListForm
        ElseIf (x = StringDecoder.GetString(1379045494)) Then
            e.Control = New ProductPanel

        ElseIf (x = StringDecoder.GetString(1379046175)) Then
            e.Control = New AppointmentEditor
        ElseIf (x = StringDecoder.GetString(1379069721)) Then
            e.Control = New BarcodeForm
        ElseIf (x = StringDecoder.GetString(1379046030)) Then
            e.Control = New ArticleOrderControl
        ElseIf (x = StringDecoder.GetString(1379045942)) Then
            e.Control = New OrderDeliveryControl
        ElseIf (x = StringDecoder.GetString(1379046135)) Then
            e.Control = New OrderDetailView
        ElseIf (x = StringDecoder.GetString(1379046830)) Then
            e.Control = New ExtraOrderLoadForm
        ElseIf (x = StringDecoder.GetString(1379046511)) Then
            e.Control = New ArticleSelectionControl
        ElseIf (x = StringDecoder.GetString(1379047277)) Then
            e.Control = New StockValuationControl
        ElseIf (x = StringDecoder.GetString(1379069456)) Then
            e.Control = New VatCodesForm
        ElseIf (x = StringDecoder.GetString(1379117073)) Then
            e.Control = New SalesDocumentsControl
        ElseIf (x = StringDecoder.GetString(1379047080)) Then
            e.Control = New InventoryView
        ElseIf (x = StringDecoder.GetString(1379047760)) Then
            e.Control = New LoadPanel
        ElseIf (x = StringDecoder.GetString(1379047933)) Then
            e.Control = New SubscriptionListForm
        ElseIf (x = StringDecoder.GetString(1379047732)) Then
            e.Control = New PromotionsForm
        ElseIf (x = StringDecoder.GetString(1379047486)) Then
            e.Control = New FidelityPrizeForm
        ElseIf (x = StringDecoder.GetString(1379048368)) Then
            e.Control = New dradeTor.FidelityPointsControl
        ElseIf (x = StringDecoder.GetString(1379046879)) Then
            e.Control = New DiscountsForm
        Else
            MsgBox("form non predente in MGR")
            If AppConfiguration.IsTestMode() Then Debugger.Break()
        End If
    End Sub

    ''' <summary>
    ''' Closing the menu ends the whole application, so any notification or import form still open
    ''' closes with it.
    ''' </summary>
    Private Sub OnMainFormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()

    End Sub


    ''' <summary>
    ''' Keeps a single SchedulerMainForm. If one exists, it is made visible and activated; otherwise
    ''' a new one is created and shown, with FormClosed hooked so the field is reset when it closes.
    ''' </summary>
    Friend Sub ShowNotificationForm()
        If (_hiddenPanel IsNot Nothing) Then
            If (_hiddenPanel.Visible = False) Then
                _hiddenPanel.Visible = True
            End If
            _hiddenPanel.Activate()
        Else
            _hiddenPanel = New SchedulerMainForm()
            AddHandler _hiddenPanel.FormClosed, AddressOf OnNotificationFormClosed
            _hiddenPanel.Show()
        End If
    End Sub
    ''' <summary>
    ''' Finally clears the field even if Dispose throws, so the next ShowNotificationForm call
    ''' builds a new form instead of reusing a disposed one.
    ''' </summary>
    Private Sub OnNotificationFormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs)
        Try
            _hiddenPanel.Dispose()
        Finally
            _hiddenPanel = Nothing
        End Try
    End Sub
    Friend Function GetWindowsUIView() As WindowsUIView
        Return WindowsUIView1
    End Function

    Friend Function GetPage4() As Page
        Return pgeEmissioneDocumento
    End Function

    ''' <summary>
    ''' Returns Nothing whenever the notification form is not open.
    ''' </summary>
    Friend Function GetNotificationForm() As SchedulerMainForm
        Return _hiddenPanel
    End Function


    Friend Sub ShowWaitForm()
        ' The menu owns this wait form; ShowWaitFormFor lets another form be its owner instead.
        SplashScreenManager.ShowForm(Me, GetType(WaitForm1), True, True, False)
    End Sub

    Friend Sub ShowWaitFormFor(ByVal form As Form)
        SplashScreenManager.ShowForm(form, GetType(WaitForm1), True, True, False)
    End Sub

    ''' <summary>
    ''' This method and the two caption setters below ignore exceptions, so callers may use them
    ''' when no wait form is showing.
    ''' </summary>
    Friend Sub CloseWaitForm()
        Try

            SplashScreenManager.CloseForm(False)

        Catch ex As Exception

        End Try
    End Sub

    Friend Sub SetWaitCaption(ByVal caption As String)
        Try

            SplashScreenManager.Default.SetWaitFormCaption(caption)

        Catch ex As Exception

        End Try
    End Sub

    Friend Sub SetWaitDescription(ByVal description As String)
        Try

            SplashScreenManager.Default.SetWaitFormDescription(description)

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Every button on pgeMain exits the application, since the handler does not check which button
    ''' was clicked.
    ''' </summary>
    Private Sub OnExitButtonClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.ButtonEventArgs) Handles pgeMain.ButtonClick
        Application.Exit()
    End Sub

    Private Sub OnHomeTileClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles tleImportaDati.Click
        ' Opens the import container.
        WindowsUIView1.ActivateContainer(cntImportazioneDati)
    End Sub

    ''' <summary>
    ''' Nothing happens unless the wizard returns OK. Then the wait form is shown with a caption,
    ''' and the chosen file name is passed to a MemMapImportForm, which is stored in _appState and
    ''' shown modelessly with the menu as owner. This method does not close the wait form itself.
    ''' </summary>
    Private Sub OnImportTileClick(sender As System.Object, e As DevExpress.XtraBars.Docking2010.Views.WindowsUI.TileClickEventArgs) Handles tleImportaArticoli.Click

        Using frmWizard As New frmImportWizard

            Dim result As DialogResult = frmWizard.ShowDialog(Me)

            If result = Windows.Forms.DialogResult.OK Then

                ShowWaitForm()

                SetWaitCaption("effettuo l'importazione")

                _appState = New MemMapImportForm(frmWizard.txtNomeFile.EditValue.ToString())
                _appState.Show(Me)

            End If
        End Using
    End Sub

    ''' <summary>
    ''' Cancelling the wizard exits before the update form is built. Otherwise the chosen file and
    ''' producer are passed as properties, and frmAggiornaDaXLS runs modally; both forms are
    ''' disposed at End Using.
    ''' </summary>
    Private Sub OnPriceListTileClick(sender As System.Object, e As TileClickEventArgs) Handles tleAggiornaListini.Click
        Using w As New wizardAgg
            If w.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            Using f As New frmAggiornaDaXLS With {.fileName = w.fileName, .idProduttore = w.idProduttore}
                f.ShowDialog(Me)
            End Using
        End Using
    End Sub

End Class
