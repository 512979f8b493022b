''' <summary>
''' Two-page wizard dialog that collects a producer from a lookup editor and the path of an Excel or
''' CSV file, and exposes both through read-only properties. The first page cannot be left until the
''' producer editor passes validation, and a message is shown when it fails. The second page checks
''' the file editor the same way, but without a message. On Finish every rule is validated again:
''' success sets DialogResult to OK, and failure shows the message and cancels the finish.
''' </summary>
Public Class wizardAgg
    Inherits CenteredForm

    Private Sub WizardPage1_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardPage1.Validating

    End Sub


    Private Sub ButtonEdit1_Click(sender As Object, e As EventArgs) Handles ButtonEdit1.Click

        dlgOpen.Filter = "File Excel o CSV|*.xlsx;*.xls;*.csv"
        ' Clearing the name stops the dialog from opening pre-filled with the previous choice.
        dlgOpen.FileName = String.Empty

        If (dlgOpen.ShowDialog(Me) = DialogResult.OK) Then
            ButtonEdit1.EditValue = dlgOpen.FileName
        Else
            ' Cancelling clears any earlier choice instead of keeping it.
            ButtonEdit1.EditValue = Nothing
        End If

    End Sub

    Public ReadOnly Property fileName As String
        Get
            Return ButtonEdit1.EditValue
        End Get
    End Property

    Public ReadOnly Property idProduttore As Guid
        Get
            ' If nothing is selected, Nothing converts to Guid.Empty.
            Return sleProduttore.EditValue
        End Get
    End Property

    Private Sub WizardPage2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardPage2.Validating

    End Sub

    Private Sub WizardPage1_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles WizardPage1.PageValidating

        If DxValidationProvider1.Validate(sleProduttore) = False Then e.Valid = False
        ' e.Valid is only set to False just above, so the message appears only when the producer
        ' check fails or the page was already invalid.
        If e.Valid = False Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Correggere gli errori segnalati")
        End If
    End Sub

    Private Sub WizardControl1_FinishClick(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        If Me.DxValidationProvider1.Validate() = True Then


            Me.DialogResult = DialogResult.OK
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Correggere gli errori segnalati")
            e.Cancel = True
        End If
    End Sub

    Private Sub WizardPage2_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles WizardPage2.PageValidating

        ' Unlike the first page, a failed check here shows no message.
        If Me.DxValidationProvider1.Validate(Me.ButtonEdit1) = False Then e.Valid = False

    End Sub

    Private Sub sleProduttore_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles sleProduttore.QueryPopUp
        ' Keeps the popup's height and makes it 4 pixels narrower than the editor, so a 300-pixel
        ' editor gets a 296-pixel popup.
        sleProduttore.Properties.PopupFormSize = New Size(sleProduttore.Width - 4, sleProduttore.Properties.PopupFormSize.Height)
    End Sub
End Class
