' Detects whether an appointment being edited in a scheduler form has changed, adding a client
' check to the base comparison. The client is kept in the custom field keyed by
' cliente.IDSTRCLIENTE on two appointments: the edited copy, which the form writes through
' SetEditedClient, and the source appointment, which keeps the original value.
Imports DevExpress.XtraScheduler
Imports synoTro.dradeTor

Public NotInheritable Class ClientAppointmentController
    Inherits DevExpress.XtraScheduler.UI.AppointmentFormController

    Public Sub New(ByVal control As SchedulerControl, ByVal apt As Appointment)
        MyBase.New(control, apt)

    End Sub
    Public Overrides Function IsAppointmentChanged() As Boolean
        If MyBase.IsAppointmentChanged() Then
            Return True
        End If
        ' A change is reported when exactly one side holds a client, or when both hold clients
        ' whose gid differs; both Nothing means unchanged.
        If GetEditedClient() Is Nothing AndAlso getNewCliente() IsNot Nothing Then
            Return True
        End If
        If getNewCliente() Is Nothing AndAlso GetEditedClient() IsNot Nothing Then
            Return True
        End If
        If GetEditedClient() Is Nothing Then
            Return False
        End If
        ' Both clients are non-null here, because the earlier checks return whenever either one is
        ' Nothing.
        Return GetEditedClient().gid <> getNewCliente().gid
    End Function
    Public Function GetEditedClient() As cliente
        ' Returns Nothing when the edited copy has no client stored under the key.
        If MyBase.EditedAppointmentCopy.CustomFields(cliente.IDSTRCLIENTE) IsNot Nothing Then
            Return MyBase.EditedAppointmentCopy.CustomFields(cliente.IDSTRCLIENTE)
        Else
            Return Nothing
        End If

    End Function
    Public Sub SetEditedClient(ByVal value As cliente)
        MyBase.EditedAppointmentCopy.CustomFields(cliente.IDSTRCLIENTE) = value
    End Sub
    Private Function getNewCliente() As cliente
        Return MyBase.SourceAppointment.CustomFields(cliente.IDSTRCLIENTE)
    End Function
    Private Sub setSourceCliente(ByVal value As cliente)
        MyBase.SourceAppointment.CustomFields(cliente.IDSTRCLIENTE) = value
    End Sub
End Class
