' A dialog that edits a customer identifier, exposed through datiCliente. When
' AppointmentEditor._funzionePagoPA() returns True, leaving the field decides the result: blank
' text cancels, 11 or 16 characters accept, and any other length warns and keeps the dialog open.
' When it returns False, OK closes without any check.
Imports DevExpress.XtraLayout
Imports DevExpress.XtraEditors
Public Class frmScontrinoParlante
    Inherits CenteredForm
    ''' <summary>
    ''' Reads and writes the text box directly with no backing field, so it holds whatever was
    ''' typed.
    ''' </summary>
    Public Property datiCliente As String
        Set(value As String)
            txtDatiCliente.Text = value
        End Set
        Get
            Return txtDatiCliente.Text
        End Get
    End Property
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' With the length check on, txtDatiCliente_Validated closes the dialog as OK; it runs here
        ' when the click did not take the focus from the field (keyboard, PerformClick).
        If AppointmentEditor._funzionePagoPA() = False Then
            DialogResult = Windows.Forms.DialogResult.OK
        ElseIf txtDatiCliente.ContainsFocus Then
            txtDatiCliente_Validated(sender, e)
        End If
    End Sub
    Private Sub txtDatiCliente_Validated(sender As Object, e As EventArgs) Handles txtDatiCliente.Validated
        If AppointmentEditor._funzionePagoPA() = False Then
            Exit Sub
        End If
        If String.IsNullOrWhiteSpace(txtDatiCliente.Text) Then
            DialogResult = DialogResult.Cancel
        Else
            ' Counts characters, not digits, so any 11-character text passes.
            If txtDatiCliente.Text.Length = 16 Or txtDatiCliente.Text.Length = 11 Then
                DialogResult = DialogResult.OK
            Else
                ' DialogResult is left unset here, so the form stays open for correction.
                XtraMessageBox.Show(String.Format("Il campo deve contenere 16 cifre (cod. fiscale) o 11 cifre (P.IVA)" & vbCrLf & vbCrLf & "Attualmente contiene {0} cifre." & vbCrLf & "Per modificare i dati del PagoPA dei clienti passare dalla funzione <{1}> del programma", txtDatiCliente.Text.Length, StringDecoder.GetString(1379127300)), "Dati Contribuente", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        End If
    End Sub
End Class
