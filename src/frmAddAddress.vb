Imports DevExpress.XtraEditors

Public Class frmAddAddress

    Private Sub clsAddAddress_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub clsAddAddress_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Queued with BeginInvoke so focus lands in the email field after the Shown handler
        ' returns and the form is visible.
        Me.BeginInvoke(New MethodInvoker(Sub()
                                             LayoutControl.FocusHelper.FocusElement(EmailLayoutItem, True)
                                         End Sub))
    End Sub

    Private Sub cmdApplica_Click(sender As Object, e As EventArgs) Handles ApplyButton.Click
        ' Lowercased only for the match; the text box keeps the typed case.
        If AppUtilities.CreateEmailRegex().IsMatch(EmailTextEdit.Text.ToLower()) Then
            ' On a form opened with ShowDialog, this closes it and returns OK.
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            XtraMessageBox.Show(MSG_MAIL_NOT_VALID, MSG_MAIL_CHANGED, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            ' Returns focus to the email field for correction; the form stays open.
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 LayoutControl.FocusHelper.FocusElement(EmailLayoutItem, True)
                                             End Sub))
        End If
    End Sub
End Class
