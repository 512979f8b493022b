''' <summary>
''' A dialog for choosing a customer type and entering points and euro spent, which callers read
''' through the three Friend getters once it closes with OK. The OK handler runs the validation
''' rules, then checks that each amount converts to Integer before accepting.
''' </summary>
Public Class frmFidelityPuntiTipoCliente
    Inherits CenteredForm

    Friend Function GetSelectedCustomerType() As Object
        Return lueTipoCliente.EditValue
    End Function
    ''' <summary>
    ''' Both getters convert EditValue implicitly, so they rely on the click handler's conversion
    ''' checks.
    ''' </summary>
    Friend Function GetPointsValue() As Integer
        Return txtPunti.EditValue
    End Function
    Friend Function GetSpendValue() As Integer
        Return txtEuroSpesi.EditValue
    End Function

    Private Sub SimpleButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SimpleButton2.Click
        ' Designer rules: points and euro spent above zero (euro is the divisor of LoyaltyPoints.ComputePoints).
        If Not DxValidationProvider1.Validate Then Exit Sub
        Try
            ' The value is discarded; the assignment only tests the Integer conversion, and a
            ' failure reports the error, refocuses the field and keeps the dialog open.
            Dim px As Integer = txtPunti.EditValue
        Catch ex As Exception
            Dim tdj As New ErrorReporter("Attenzione", ex,
                                                                     "pp")
            tdj.SetUserNotes("Immettere un numero valido: " & txtPunti.EditValue.ToString)
            tdj.ShowErrorDialog(True)
            txtPunti.Focus()
            Exit Sub
        End Try
        Try
            Dim px As Integer = txtEuroSpesi.EditValue
        Catch ex As Exception
            Dim tdj As New ErrorReporter("Attenzione", ex,
                                                                     "ss")
            tdj.SetUserNotes("Immettere un numero valido: " & txtEuroSpesi.EditValue.ToString)
            tdj.ShowErrorDialog(True)
            txtEuroSpesi.Focus()
            Exit Sub
        End Try
        ' Setting DialogResult closes a modally shown form.
        DialogResult = Windows.Forms.DialogResult.OK

    End Sub
End Class
