' Stand-in for DevExpress.XtraScheduler.UI.AppointmentFormController: edits a copy of an appointment and applies it to the storage.
Namespace Global.DevExpress.XtraScheduler.UI

    Public Class AppointmentFormController
        Protected ReadOnly Control As SchedulerControl
        Public ReadOnly Property SourceAppointment As Appointment
        Public ReadOnly Property EditedAppointmentCopy As Appointment
        ''' <summary>
        ''' EditedPattern is copied here, but ApplyChanges never writes it back, so recurrence edits
        ''' made through it go nowhere in this stub. The DevExpress controller applies the edited
        ''' pattern to the source series.
        ''' </summary>
        Public ReadOnly Property EditedPattern As Appointment

        Public Sub New(control As SchedulerControl, apt As Appointment)
            Me.Control = control : SourceAppointment = apt : EditedAppointmentCopy = apt.Copy()
            If apt.RecurrencePattern IsNot Nothing Then EditedPattern = apt.RecurrencePattern.Copy()
        End Sub
        Public ReadOnly Property IsNewAppointment As Boolean
            Get
                Return Not SourceAppointment.Stored
            End Get
        End Property
        Public Property Subject As String
            Get
                Return EditedAppointmentCopy.Subject
            End Get
            Set(v As String)
                EditedAppointmentCopy.Subject = v
            End Set
        End Property
        Public Property Description As String
            Get
                Return EditedAppointmentCopy.Description
            End Get
            Set(v As String)
                EditedAppointmentCopy.Description = v
            End Set
        End Property
        Public Property Location As String
            Get
                Return EditedAppointmentCopy.Location
            End Get
            Set(v As String)
                EditedAppointmentCopy.Location = v
            End Set
        End Property
        Public Property AllDay As Boolean
            Get
                Return EditedAppointmentCopy.AllDay
            End Get
            Set(v As Boolean)
                EditedAppointmentCopy.AllDay = v
            End Set
        End Property
        Public Property ResourceId As Object
            Get
                Return EditedAppointmentCopy.ResourceId
            End Get
            Set(v As Object)
                EditedAppointmentCopy.ResourceId = v
            End Set
        End Property
        Public Property StatusId As Integer
            Get
                Return EditedAppointmentCopy.StatusId
            End Get
            Set(v As Integer)
                EditedAppointmentCopy.StatusId = v
            End Set
        End Property
        Public Property LabelId As Integer
            Get
                Return EditedAppointmentCopy.LabelId
            End Get
            Set(v As Integer)
                EditedAppointmentCopy.LabelId = v
            End Set
        End Property
        Public Property Start As Date
            Get
                Return EditedAppointmentCopy.Start
            End Get
            Set(v As Date)
                EditedAppointmentCopy.Start = v
            End Set
        End Property
        Public Property [End] As Date
            Get
                Return EditedAppointmentCopy.End
            End Get
            Set(v As Date)
                EditedAppointmentCopy.End = v
            End Set
        End Property
        Public Property DisplayStart As Date
            Get
                Return Start
            End Get
            Set(v As Date)
                Start = v
            End Set
        End Property
        Public Property DisplayEnd As Date
            Get
                Return [End]
            End Get
            Set(v As Date)
                [End] = v
            End Set
        End Property

        Private Function Storage() As AppointmentStorage
            Return Control.Storage.Appointments
        End Function
        Public Sub SetStatus(status As AppointmentStatus)
            If status IsNot Nothing Then StatusId = Math.Max(0, Storage().Statuses.IndexOf(status))
        End Sub
        Public Sub SetLabel(label As AppointmentLabel)
            If label IsNot Nothing Then LabelId = Math.Max(0, Storage().Labels.IndexOf(label))
        End Sub
        Public Function UpdateAppointmentStatus(currentStatus As AppointmentStatus) As AppointmentStatus
            Return If(currentStatus, Storage().Statuses(StatusId))
        End Function

        Public Overridable Function IsAppointmentChanged() As Boolean
            Return EditedAppointmentCopy.AllKeys().Any(Function(k) Not Object.Equals(EditedAppointmentCopy.GetValue(k), SourceAppointment.GetValue(k)))
        End Function
        Public Function IsConflictResolved() As Boolean
            Return Control.IsConflictResolved(SourceAppointment, EditedAppointmentCopy)
        End Function
        ' A new appointment goes into the storage (AppointmentInserting/Inserted); an existing one takes the copy's values (Changing/Changed).
        Public Sub ApplyChanges()
            If IsNewAppointment Then
                SourceAppointment.Assign(EditedAppointmentCopy)
                Storage().Add(SourceAppointment)
            ElseIf IsAppointmentChanged() Then
                SourceAppointment.Assign(EditedAppointmentCopy)
            End If
        End Sub
        Public Sub DeleteAppointment()
            If Not IsNewAppointment Then SourceAppointment.Delete()
        End Sub
    End Class
End Namespace
