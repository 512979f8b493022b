' Lets a user compose one marketing message and send it to a list of recipient records through a
' MarketingClient. Callers add recipients with AddRecipientEntry, which fills both the
' MarketingClient send list and the grid's XPO collection. Those two lists are kept in step: the
' Delete key removes a row from both and refreshes the count. Send picks the channel from the
' message-type combo, submits the request and reports the returned key/value pairs. Message
' templates are created through MessageTemplateForm, which saves them through SaveEntity, and the
' focused template can be loaded into the editor.
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class MarketingMessageForm

    ''' <summary>
    ''' Created lazily by SaveEntity and kept across failed saves, so a retry reuses the same nested
    ''' unit of work; it is released only after a successful commit.
    ''' </summary>
    Private nestedUow As NestedUnitOfWork = Nothing
    Private navigationStack As MarketingClient
    Private enableSMS As Boolean
    Private sendEmail As Boolean = False

    ''' <summary>
    ''' sendEmail must be assigned before ShowAppointmentColumns runs, because that method reads it
    ''' to decide whether the promo-code column is shown.
    ''' </summary>
    Friend Sub New(Optional ByVal gruppoSalvato As Boolean = False, Optional ByVal inviaEmail As Boolean = False)
        InitializeComponent()
        navigationStack = New MarketingClient(MarketingClient.ActionKind.InviaMarketing)
        Me.enableSMS = gruppoSalvato
        Me.sendEmail = inviaEmail
        If gruppoSalvato Then
            ShowAppointmentColumns()
        End If
        abilitatipoMessaggi()
    End Sub

    ''' <summary>
    ''' Each recipient goes to navigationStack, which is sent and counted, and to XpCollection1,
    ''' which the grid shows. The getters map by position: first to nome, second to cognome, third
    ''' to cell, fourth and fifth to appointment date and time, and sixth to collaboratore.
    ''' </summary>
    Friend Sub AddRecipientEntry(ByVal oggettoMarketing As ClientRecord)
        navigationStack.AddEntry(oggettoMarketing)
        Dim newMarketingEntry As New clsMarketingEntry(Session1)
        newMarketingEntry.nome = oggettoMarketing.GetFirstValue()
        newMarketingEntry.cognome = oggettoMarketing.GetSecondValue()
        newMarketingEntry.dataAppuntamento = oggettoMarketing.GetFourthValue()
        newMarketingEntry.oraAppuntamento = oggettoMarketing.GetFifthValue()
        newMarketingEntry.collaboratore = oggettoMarketing.GetSixthValue()
        newMarketingEntry.cell = oggettoMarketing.GetThirdValue()
        XpCollection1.Add(newMarketingEntry)
    End Sub

    Private Sub cmdSend_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSend.Click

        ' The editor text is handed over before the action is chosen, so it is already set when
        ' SendRequest runs.
        navigationStack.SetFieldFilter(UcSMSTextEdit1.GetMessage())

        Select Case cboTipoMessaggio.SelectedIndex
            Case 0
                navigationStack.SetAction(MarketingClient.ActionKind.SMS_InviaMarketing)
            Case 1
                navigationStack.SetAction(MarketingClient.ActionKind.mail_InviaMarketing)
            Case 2
                navigationStack.SetAction(MarketingClient.ActionKind.InviaMarketing)
            ' No message type is selected. The focus move is posted with BeginInvoke so it runs
            ' after the message box closes and the click handler returns.
            Case Else
                XtraMessageBox.Show(StringDecoder.GetString(1379057490), StringDecoder.GetString(1379057281), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Me.BeginInvoke(New MethodInvoker(Sub()
                                                     LayoutControl1.FocusHelper.FocusElement(layTipoMessaggio, True)
                                                 End Sub))

                Exit Sub

        End Select

        Dim ds = navigationStack.SendRequest()

        ' Success is judged by one key of the reply compared case-insensitively through ToUpper.
        ' If that key is absent, no message is shown and the form stays open.
        If ds.ContainsKey(StringDecoder.GetString(1379112148)) Then
            If ds.Item(StringDecoder.GetString(1379112148)).ToUpper = StringDecoder.GetString(1379112862) Then
                XtraMessageBox.Show(StringDecoder.GetString(1379057376), StringDecoder.GetString(1379057351), MessageBoxButtons.OK, MessageBoxIcon.Information)

                If Modal Then
                    DialogResult = System.Windows.Forms.DialogResult.OK
                End If
            Else
                Dim sb As New System.Text.StringBuilder()
                ' Every returned pair, with its value URL-decoded, goes into the error report's
                ' user notes.
                For Each s In ds
                    sb.AppendFormat(StringDecoder.GetString(1379057367), s.Key, System.Web.HttpUtility.UrlDecode(s.Value), StringDecoder.GetString(1379127300))
                Next
                Dim params As New ErrorReporter(StringDecoder.GetString(1379057193), Nothing, StringDecoder.GetString(1379128200))

                params.SetUserNotes(sb.ToString())
                params.ShowErrorDialog(True)
            End If
        End If

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        If Modal Then
            DialogResult = System.Windows.Forms.DialogResult.Cancel
        Else
            Close()
        End If
    End Sub

    Private Sub cboCampoUnione_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboCampoUnione.SelectedIndexChanged

        Dim campo As String = String.Empty
        ' Indices 0 to 5 match, by position, the items that abilitatipoMessaggi loads from its
        ' semicolon-separated list. Any other index leaves campo empty.
        Select Case cboCampoUnione.SelectedIndex
            Case 0
                campo = StringDecoder.GetString(1379057263)
            Case 1
                campo = StringDecoder.GetString(1379057277)
            Case 2
                campo = StringDecoder.GetString(1379057228)
            Case 3
                campo = StringDecoder.GetString(1379049889)
            Case 4
                campo = StringDecoder.GetString(1379049915)
            Case 5
                campo = StringDecoder.GetString(1379049874)
        End Select

        ' The field is inserted at the current caret, but the caret is then moved to the end of
        ' the text, not to just after the inserted field.
        UcSMSTextEdit1.MessageMemo.Text = UcSMSTextEdit1.MessageMemo.Text.Insert(UcSMSTextEdit1.MessageMemo.SelectionStart, campo)
        ' Resetting to -1 raises this event again. That pass leaves campo empty and inserts
        ' nothing, and the combo is left blank for the next pick.
        cboCampoUnione.SelectedIndex = -1
        UcSMSTextEdit1.MessageMemo.Focus()
        UcSMSTextEdit1.MessageMemo.Select(UcSMSTextEdit1.MessageMemo.Text.Length, 0)
        UcSMSTextEdit1.MessageMemo.ScrollToCaret()

    End Sub

    Private Sub ucMarketing_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        mostraItemsConteggio()
    End Sub

    Private Sub mostraItemsConteggio()
        Dim recipientcount As Integer = navigationStack.GetEntryCount()

        ' A count of 1 uses a singular caption. Any other count, including 0, is formatted into
        ' the plural caption.
        If recipientcount = 1 Then
            stsRecipientsCount.Caption = StringDecoder.GetString(1379049963)
        Else
            stsRecipientsCount.Caption = String.Format(StringDecoder.GetString(1379049982), recipientcount)
        End If

    End Sub


    Public Sub ShowAppointmentColumns()
        coloraAppuntamento.Visible = True
        coldataAppuntamento.Visible = True
        colcollaboratore.Visible = True

        If sendEmail Then
            colpromoCode.Visible = True
        End If


    End Sub

    Private Sub abilitatipoMessaggi()

        ' Items are rebuilt from scratch. The extra semicolon-separated fields are appended only
        ' when enableSMS is set, which the constructor takes from gruppoSalvato.
        cboCampoUnione.Properties.Items.Clear()
        Dim sms As String = StringDecoder.GetString(1379049940)
        If enableSMS Then
            sms &= StringDecoder.GetString(1379049778)
        End If

        cboCampoUnione.Properties.Items.AddRange(sms.Split(";"c))

    End Sub

#Region "WARNING_GRIG"


    Private Sub GridControl1_PreviewKeyDown(sender As Object, e As PreviewKeyDownEventArgs) Handles GridControl1.PreviewKeyDown
        ' Delete acts only after the user answers Yes. If no row is focused, the cast yields
        ' Nothing and the handler exits.
        If e.KeyCode = System.Windows.Forms.Keys.Delete AndAlso DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379121418), StringDecoder.GetString(1379057351), System.Windows.Forms.MessageBoxButtons.YesNo, System.Windows.Forms.MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
            Dim mView As DevExpress.XtraGrid.GridControl = CType(sender, DevExpress.XtraGrid.GridControl)
            Dim this_view As DevExpress.XtraGrid.Views.Grid.GridView = CType(mView.MainView, DevExpress.XtraGrid.Views.Grid.GridView)
            Dim entry As clsMarketingEntry = DirectCast(this_view.GetFocusedRow(), clsMarketingEntry)
            If entry Is Nothing Then Exit Sub
            ' Si toglie anche dall'elenco che viene inviato e contato.
            navigationStack.RemoveEntry(entry)
            XpCollection1.Remove(entry)
            mostraItemsConteggio()
        End If
    End Sub
#End Region

    ''' <summary>
    ''' The result goes back through esito. On failure, a gid that was generated here is set back to
    ''' Guid.Empty, so the next attempt treats the object as new again and sets dataCreazione
    ''' afresh.
    ''' </summary>
    Friend Sub SaveEntity(ByRef XP As XPO_BASE, ByRef esito As Boolean)

        esito = False

        If (nestedUow Is Nothing) Then
            nestedUow = Session1.BeginNestedUnitOfWork()
        End If


        Dim nuovo = False

        Try

            ' An empty gid marks an object that has never been saved, and only such an object gets
            ' a new gid and a creation date.
            If XP.gid = Guid.Empty Then
                XP.gid = Guid.NewGuid
                XP.dataCreazione = DateTime.Now
                nuovo = True
            End If

            XP.dataUltimaModifica = DateTime.Now
            XP.Save()

            nestedUow.CommitChanges()

            esito = True

        Catch ex As Exception
            Dim parametri As New ErrorReporter(StringDecoder.GetString(1379129332), ex, StringDecoder.GetString(1379128200))
            parametri.ShowErrorDialog(True)
            If nuovo Then
                XP.gid = Guid.Empty
            End If
            esito = False
        Finally
            ' The nested unit of work is disposed only on success. After a failure it stays open
            ' for the next call.
            If esito = True Then
                nestedUow.Dispose()
                nestedUow = Nothing
            End If
        End Try
    End Sub


    ''' <summary>
    ''' The new template takes the editor text only when that text is not blank.
    ''' </summary>
    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click

        Dim newMstTemplate As New msgTemplate(Session1)

        If Not String.IsNullOrWhiteSpace(UcSMSTextEdit1.GetMessage()) Then
            newMstTemplate.testo = UcSMSTextEdit1.GetMessage()
        End If
        ' 1 = SMS, il tipo che l'elenco dei modelli mostra (xpcTemplates: tipo=1).
        newMstTemplate.tipo = 1

        ' The dialog receives SaveEntity as its save callback. After OK, the template is saved
        ' again and added to xpcTemplates, which is then reloaded.
        Using xdial As New MessageTemplateForm(newMstTemplate, AddressOf SaveEntity)

            If xdial.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Try
                    newMstTemplate.Save()
                    xpcTemplates.Add(newMstTemplate)
                    xpcTemplates.Reload()
                Catch ex As Exception
                    Dim parametri As New ErrorReporter(StringDecoder.GetString(1379101688), ex, StringDecoder.GetString(1379128200))
                    parametri.ShowErrorDialog(True)
                End Try

            End If
        End Using


    End Sub

    Private Sub cmdUseTemplate_Click(sender As Object, e As EventArgs) Handles cmdUseTemplate.Click
        ' Confirmation is asked only when the editor already holds text. Answering No keeps that
        ' text.
        If Not String.IsNullOrWhiteSpace(UcSMSTextEdit1.GetMessage()) AndAlso XtraMessageBox.Show(StringDecoder.GetString(1379049835), StringDecoder.GetString(1379049647), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then
            Exit Sub
        End If

        Dim svm As msgTemplate = AppUtilities.GetFocusedBandedRowValue(Of msgTemplate)(AdvBandedGridView1)

        ' If no template row is focused, the editor is left unchanged.
        If Not svm Is Nothing Then
            UcSMSTextEdit1.SetMessage(svm.testo)
        End If

    End Sub


    Private Sub ucMarketing_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Shows the docked recipient list panel each time the form loads.
        dkpRecipientList.Show()
    End Sub


End Class
