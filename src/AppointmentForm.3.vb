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
    ''' Put the primary GUID back into the customer selector, refresh the details, and select the
    ''' search text so the next keystroke replaces it.
    ''' </summary>
    Private Sub ResetInput()
        __nf8535368e3002ce34b81539f.EditValue = SystemSettings.GetPrimaryGuid()
        ShowCustomerDetails()
        __n8b499b30bf2cb464a917b583.SelectAll()
    End Sub
    ''' <summary>
    ''' Blank text resets instead of filtering. The search text goes in as a criteria parameter, not
    ''' as part of the criteria string. The filter stays on _appointmentRows afterwards, because
    ''' rows is the same collection.
    ''' </summary>
    Private Sub OnSearchValidating(sender As Object, e As EventArgs)
        If String.IsNullOrWhiteSpace(__n8b499b30bf2cb464a917b583.Text) Then
            ResetInput()
            Return
        End If

        Dim rows = _appointmentRows
        Dim filterText As String = StringDecoder.GetString(1379119163)
        rows.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse(filterText, __n8b499b30bf2cb464a917b583.Text)
        ' Only an exact single match selects a customer. Zero or several matches both lead to the
        ' create-customer path.
        If _appointmentRows.Count = 1 Then
            __nf8535368e3002ce34b81539f.EditValue = _appointmentRows(0).id
            __n88bff1c5cd011a39836db4dd.Focus()
            ShowCustomerDetails()
        Else
            If _enforceVisitLimit Then
                Dim visitCount As Integer = Integer.Parse(__n7a617acacd2a9249b153ad25.Evaluate(Of cliente)(DevExpress.Data.Filtering.CriteriaOperator.Parse(StringDecoder.GetString(1379123005)), Nothing))
                ' A count of 3 still passes. A count of 4 or more blocks creation and resets the
                ' input.
                If visitCount > 3 Then
                    XtraMessageBox.Show(StringDecoder.GetString(1379122955), StringDecoder.GetString(1379119419), MessageBoxButtons.OK, MessageBoxIcon.Information)
                    ResetInput()
                    Exit Sub
                End If
            End If

            If XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379123033), __n8b499b30bf2cb464a917b583.Text, StringDecoder.GetString(1379127300)), StringDecoder.GetString(1379122918), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim newClient As New cliente(__n130c5c5ae894cccaa3276101.Session)

                ' Using disposes the dialog on OK and on cancel alike.
                Using dialog = New ClientAccountForm(newClient, AddressOf SaveRecord)
                    If dialog.ShowDialog(Me.ParentForm) = DialogResult.OK Then
                        Try
                            ' Lookup rows are added only after Save succeeds. If Save throws,
                            ' nothing is added and the error dialog is shown instead.
                            newClient.Save()
                            _appointmentRows.Add(New testClass(__n7a617acacd2a9249b153ad25, newClient.gid, newClient.idCliente))
                            ' A second row keyed by the loyalty card lets either the code or the
                            ' card find the new customer.
                            If Not String.IsNullOrWhiteSpace(newClient.tessera) Then
                                _appointmentRows.Add(New testClass(__n7a617acacd2a9249b153ad25, newClient.gid, newClient.tessera))
                            End If

                            __n8b499b30bf2cb464a917b583.Text = newClient.idCliente
                            __n130c5c5ae894cccaa3276101.Add(newClient)

                            __n130c5c5ae894cccaa3276101.Reload()
                            __nf8535368e3002ce34b81539f.EditValue = newClient.gid
                            ShowCustomerDetails()
                        Catch ex As Exception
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
    ''' <summary>
    ''' Handled stops Enter from being processed further after it triggers validation.
    ''' </summary>
    Private Sub OnSearchKeyDown(sender As Object, e As KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            __n8b499b30bf2cb464a917b583.DoValidate()
            e.Handled = True
        ElseIf e.KeyCode = Keys.F8 Then
            Call SearchCustomer()
        End If
    End Sub

    Friend Function IsReadOnly() As Boolean
        Return _isReadOnly
    End Function
    ''' <summary>
    ''' Passing False only stores the flag and never re-enables the two controls.
    ''' </summary>
    Friend Sub SetReadOnly(value As Boolean)
        _isReadOnly = value
        If (_isReadOnly) Then
            __n2629443da38eb6b8a3f13986.Enabled = False

            __n010fdae68d65b7a2fc734c4a.Enabled = False
        End If
    End Sub


    ''' <summary>
    ''' New appointments are ignored. Read-only mode shows a message and deletes nothing.
    ''' </summary>
    Private Sub OnDeleteClick2(sender As Object, e As EventArgs)
        If Not _appointmentController.IsNewAppointment Then
            If _isReadOnly Then
                XtraMessageBox.Show(StringDecoder.GetString(1379098667), StringDecoder.GetString(1379098649), MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            If XtraMessageBox.Show(StringDecoder.GetString(1379098745), StringDecoder.GetString(1379099572), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

                If _appointmentController.EditedPattern IsNot Nothing Then
                    ' Assumes at least one selected appointment, and leaves the form open.
                    _schedulerControl.SelectedAppointments(0).RecurrencePattern.Delete()
                Else
                    _appointmentController.DeleteAppointment()
                    ' Abort lets the caller tell a deletion apart from OK or Cancel.
                    Me.DialogResult = Windows.Forms.DialogResult.Abort
                    Me.Close()
                End If
            End If
        End If

    End Sub
#End Region
End Class
