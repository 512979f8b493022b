''' <summary>
''' Dialog that collects a client name, a point amount, an acquisition date and a movement type;
''' pressing confirm closes it with OK only after validation passes, and the caller then reads the
''' entered values through the getters.
''' </summary>
Public Class frmFidelityPuntiAggiungi
    Private Sub frmFidelityPuntiAggiungi_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub cmdConferma_Click(sender As Object, e As EventArgs) Handles cmdConferma.Click
        ' A failed validation leaves the dialog open with no result set.
        If Not DxValidationProvider1.Validate Then Exit Sub
        Me.DialogResult = DialogResult.OK
    End Sub

    Friend Function GetClientName() As String
        Return txtCliente.Text
    End Function

    Friend Sub SetClientName(value As String)
        txtCliente.Text = value
    End Sub

    Friend Function GetPoints() As Integer
        Return txtPunti.EditValue
    End Function

    Friend Function GetAcquisitionDate() As Date
        Return dteDataAcquisizione.EditValue
    End Function

    Friend Function GetMovementTypeId() As Guid
        Dim ev As Object = lueTipoMovimento.EditValue
        If ev Is Nothing Then
            ' With no movement type selected, the caller receives the default Guid value.
            Return Nothing
        Else
            Return ev
        End If
    End Function
End Class
