' Handles customer lookup and appointment deletion on the appointment form. Pressing Enter in
' Nombre runs validation, which filters _appointmentRows by the typed text: one match is selected
' in LueCliente, otherwise the user may create a new customer through ClientAccountForm, subject
' to a count check when _enforceVisitLimit is set. ResetInput returns the lookup to
' SystemSettings.GetPrimaryGuid whenever no customer is chosen. SetReadOnly locks the inputs, and
' the CmdQuery handler deletes an existing appointment or its recurrence pattern and closes the
' form with Abort.
Imports DevExpress.XtraScheduler
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler.iCalendar
Imports DevExpress.XtraScheduler.Xml
Imports DevExpress.Data.Filtering
Imports caltevex.com
Imports DevExpress.XtraScheduler.Drawing
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Partial Public NotInheritable Class AppointmentForm
    Inherits CenteredForm

#Region "Config"



#End Region


#Region "OLD3 - search ()"
    ''' <summary>
    ''' Selecting all of Nombre's text lets the next keystroke replace the rejected search.
    ''' </summary>
    Private Sub ResetInput()
        LueCliente.EditValue = SystemSettings.GetPrimaryGuid()
        ShowCustomerDetails()
        Nombre.SelectAll()
    End Sub
    Private Sub OnSearchValidating(sender As Object, e As EventArgs) Handles Nombre.Validating
        ' Blank input resets instead of searching.
        If String.IsNullOrWhiteSpace(Nombre.Text) Then
            ResetInput()
            Return
        End If

        Dim rows = _appointmentRows
        Dim filterText As String = StringDecoder.GetString(1379119163)
        ' The typed text is passed as a criteria parameter, not spliced into the string; rows
        ' refers to _appointmentRows, so the Count and index 0 below read the filtered collection,
        ' and the filter stays set afterwards.
        rows.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(filterText, Nombre.Text)
        ' Exactly one match is selected directly; zero or several matches fall through to the
        ' creation path.
        If _appointmentRows.Count = 1 Then
            LueCliente.EditValue = _appointmentRows(0).id
            AppointmentResource.Focus()
            ShowCustomerDetails()
        Else
            If _enforceVisitLimit Then
                ' The evaluated result is parsed as an integer; a value of 4 or more shows a
                ' message and resets, while 3 still allows creation.
                Dim visitCount As Integer = Integer.Parse(_dataSession.Evaluate(Of cliente)(DevExpress.Data.Filtering.CriteriaOperator.Parse(StringDecoder.GetString(1379123005)), Nothing))
                If visitCount > 3 Then
                    XtraMessageBox.Show(StringDecoder.GetString(1379122955), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ResetInput()
                    Exit Sub
                End If
            End If

            ' Yes opens a ClientAccountForm for a new cliente in XpoCliente's session; No, or
            ' cancelling that dialog, resets the input.
            If XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379123033), Nombre.Text, StringDecoder.GetString(1379127300)), StringDecoder.GetString(1379122918), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim newClient As New cliente(XpoCliente.Session)

                Using dialog = New ClientAccountForm(newClient, AddressOf SaveRecord)
                    If dialog.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                        Try
                            newClient.Save()
                            ' Adds a row for the customer's id, plus one for tessera when it is
                            ' filled, so later searches by either text can match.
                            _appointmentRows.Add(New testClass(_dataSession, newClient.gid, newClient.idCliente))
                            If Not String.IsNullOrWhiteSpace(newClient.tessera) Then
                                _appointmentRows.Add(New testClass(_dataSession, newClient.gid, newClient.tessera))
                            End If

                            Nombre.Text = newClient.idCliente
                            ' The record is added and XpoCliente reloaded before LueCliente is set
                            ' to the new gid, so the lookup can find that value.
                            XpoCliente.Add(newClient)

                            XpoCliente.Reload()
                            LueCliente.EditValue = newClient.gid
                            ShowCustomerDetails()
                        Catch ex As Exception
                            ' Failures during save or registration are reported here and not
                            ' rethrown.
                            Dim errorDialog As New ErrorReporter(StringDecoder.GetString(1379122880), ex, StringDecoder.GetString(1379128200))
                            errorDialog.ShowErrorDialog(False)

                        End Try
                    Else
                        ResetInput()
                    End If
                End Using
            Else
                ResetInput()
            End If

        End If
    End Sub
    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs) Handles Nombre.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' DoValidate triggers OnSearchValidating; Handled keeps the Enter key from further
            ' processing.
            Nombre.DoValidate()
            e.Handled = True
        ElseIf e.KeyCode = Keys.F8 Then
            Call SearchCustomer()
        End If
    End Sub

    Friend Function IsReadOnly() As Boolean
        Return _isReadOnly
    End Function
    Friend Sub SetReadOnly(value As Boolean)
        _isReadOnly = value
        ' Passing False clears the flag but leaves the controls disabled.
        If (_isReadOnly) Then
            Nombre.Enabled = False

            Fecha.Enabled = False
        End If
    End Sub


    Private Sub OnDeleteClick2(sender As Object, e As EventArgs) Handles CmdQuery.Click
        ' Does nothing for a new appointment; in read-only mode it shows a message and returns
        ' before asking for confirmation.
        If Not _appointmentController.IsNewAppointment Then
            If _isReadOnly Then
                XtraMessageBox.Show(StringDecoder.GetString(1379098667), StringDecoder.GetString(1379098649), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            If XtraMessageBox.Show(StringDecoder.GetString(1379098745), StringDecoder.GetString(1379099572), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                ' With a recurrence pattern being edited, the whole pattern is deleted; otherwise
                ' the controller deletes the single appointment, and both paths close the form
                ' with Abort.
                If _appointmentController.EditedPattern IsNot Nothing Then
                    ' Assumes at least one selected appointment, then closes the form.
                    _schedulerControl.SelectedAppointments(0).RecurrencePattern.Delete()
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                    Me.Close()
                Else
                    _appointmentController.DeleteAppointment()
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                    Me.Close()
                End If
            End If
        End If

    End Sub
#End Region
End Class
