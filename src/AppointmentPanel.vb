' Holds one appointment and a free-text note, and turns its three buttons into events that carry
' that appointment's gid. SetAppointment must run before any button is clicked, because each click
' handler reads gid from the stored appointment.
Imports synoTro.dradeTor

Public Class AppointmentPanel

#Region "EVENTI"

    Public Delegate Sub NoShowHandler(ByVal idApp As Guid)
    Public Delegate Sub OpenHandler(ByVal idApp As Guid)
    Public Delegate Sub WaitingHandler(ByVal idApp As Guid)

    Public Event ApriAppuntamento As OpenHandler
    Public Event InAttesa As WaitingHandler
    Public Event NoShow As NoShowHandler

#End Region

    Private mia_mem_app As appuntamento

    Private Sub cmdApriAppuntamento_Click(sender As Object, e As EventArgs) Handles cmdApriAppuntamento.Click
        RaiseEvent ApriAppuntamento(mia_mem_app.gid)
    End Sub

    Public Function GetNoteText() As String
        Return MemoEdit1.Text
    End Function
    Public Sub SetNoteText(noteCliente As String)
        MemoEdit1.Text = noteCliente
    End Sub
    Public Function GetAppointment() As appuntamento
        Return mia_mem_app
    End Function

    ''' <summary>
    ''' This method only ever disables buttons and never enables them again. Passing Nothing stores
    ''' it and leaves the buttons as they were.
    ''' </summary>
    Public Sub SetAppointment(app As appuntamento)
        mia_mem_app = app

        If mia_mem_app IsNot Nothing Then
            If mia_mem_app.inAttesa IsNot Nothing Then
                cmdMettiInAttesa.Enabled = False
                ' Once the appointment is waiting, the disabled button shows the hold time in the
                ' current culture's short time format.
                cmdMettiInAttesa.Text = CDate(mia_mem_app.inAttesa).ToShortTimeString
            End If
            If mia_mem_app.outSalone IsNot Nothing Then
                cmdNoShow.Enabled = False
            End If
            ' A no-show locks both buttons, whatever the earlier checks found.
            If mia_mem_app.noShow = True Then
                cmdNoShow.Enabled = False
                cmdMettiInAttesa.Enabled = False
            End If

        End If
    End Sub

    Private Sub cmdMettiInAttesa_Click(sender As Object, e As EventArgs) Handles cmdMettiInAttesa.Click
        RaiseEvent InAttesa(mia_mem_app.gid)
    End Sub

    Private Sub cmdNoShow_Click(sender As Object, e As EventArgs) Handles cmdNoShow.Click
        RaiseEvent NoShow(mia_mem_app.gid)
    End Sub
End Class
