' Sets up a scheduler appointment editor that works against an XPO session. The constructor stores
' the scheduler, appointment and session and creates a ClientAppointmentController. It then loads
' the client list and the appointment data, sets the title and optionally locks the form for
' reading only. Last, it uses a license check to decide whether the visit limit is enforced.
Imports DevExpress.Xpo
Imports DevExpress.XtraScheduler

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public NotInheritable Class AppointmentForm
    Inherits CenteredForm


#Region "variables"

    Dim _schedulerControl As SchedulerControl
    Dim _appointment As Appointment
    Dim _isNewAppointment As Boolean = False
    Dim _lockDepth As Integer

    Dim _unitOfWork As UnitOfWork = Nothing
    Dim _selectedClient As synoTro.dradeTor.cliente = Nothing
    Dim _appointmentRows As XPCollection(Of synoTro.testClass)
    Dim _dataSession As Session
    Dim _multiplier As Decimal = 1
    Dim _counter As Integer = 0
    Dim _appointmentController As ClientAppointmentController

    Dim _genuineResult As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts as True and is cleared only when the license check passes and the date has not
    ''' expired.
    ''' </summary>
    Dim _enforceVisitLimit As Boolean = True
    Dim _isReadOnly As Boolean = False

#End Region

#Region "costruttore"

    Public Sub New(ByVal parentScheduler As SchedulerControl, ByVal NewApp As Appointment, ByVal IsNew As Boolean, ByVal s As Session, ByVal SoloLettura As Boolean)
        _isNewAppointment = IsNew
        _appointmentController = New ClientAppointmentController(parentScheduler, NewApp)

        _appointment = NewApp
        _schedulerControl = parentScheduler
        ' The client collection is bound to the session and loaded between BeginLock and EndLock,
        ' before LoadAppointmentData runs.
        BeginLock()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' inizializziamo la lista delle appointments
        _dataSession = s
        XpoCliente.Session = s
        XpoCliente.Load()
        EndLock()

        ' Add any initialization after the InitializeComponent() call.
        LoadAppointmentData()

        ' An empty Guid Id picks the new-appointment title, whatever the IsNew argument says.
        If CType(NewApp.Id, Guid) = Guid.Empty Then
            Me.Text = "Nuovo Appuntamento (VELOCE)"

        Else
            Me.Text = "Modifica Appuntamento (VELOCE)"
        End If

        ' Read-only mode disables the editing controls and also sets _isReadOnly.
        If SoloLettura Then
            Me.HrCta.Enabled = False
            Me.LueCliente.Enabled = False
            _isReadOnly = True
            Me.EtQuery.Enabled = False
            Me.CmdModificarCita.Enabled = False
            Me.CmdModificar.Enabled = False
        End If

        Try

            ' Any exception from the check counts as NotGenuine.
            _genuineResult = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            _genuineResult = synoTro.IsGenuineResult.NotGenuine

        End Try

        ' For example, an accepted result with an unexpired date turns the limit off, while a
        ' rejected result leaves it on.
        If GenuineChecker.IsAcceptedResult(_genuineResult) Then

            If Not GenuineChecker.IsDateExpired() Then
                _enforceVisitLimit = False
            Else
                _enforceVisitLimit = True
            End If

        End If
    End Sub

#End Region

#Region "dispose"

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (_components Is Nothing) Then
                _components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

#End Region

End Class
