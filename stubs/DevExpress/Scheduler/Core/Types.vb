' Stand-in for DevExpress.XtraScheduler basic types: enums, time intervals, work days, event arguments.
Namespace Global.DevExpress.XtraScheduler

    <Flags> Public Enum WeekDays
        Sunday = 1 : Monday = 2 : Tuesday = 4 : Wednesday = 8 : Thursday = 16 : Friday = 32 : Saturday = 64
        WeekendDays = 65 : WorkDays = 62 : EveryDay = 127
    End Enum
    Public Enum AppointmentType : Normal : Pattern : Occurrence : ChangedOccurrence : DeletedOccurrence : End Enum
    Public Enum AppointmentStatusType : Free : Tentative : Busy : OutOfOffice : WorkingElsewhere : Custom : End Enum
    Public Enum SchedulerGroupType : None : [Date] : Resource : End Enum
    Public Enum SchedulerViewType : Day : Week : Month : Timeline : WorkWeek : FullWeek : Gantt : End Enum
    Public Enum UsedAppointmentType : None : Recurring : NonRecurring : All : Custom : End Enum
    Public Enum AppointmentConflictsMode : Allowed : Forbidden : Custom : End Enum
    Public Enum HeaderImageSizeMode : Normal : CenterImage : StretchImage : ZoomImage : End Enum

    Public Class TimeInterval
        Public Property Start As Date
        Public Property [End] As Date
        Public Sub New(start As Date, [end] As Date)
            Me.Start = start : Me.End = If([end] < start, start, [end])
        End Sub
        Public Sub New(start As Date, duration As TimeSpan)
            Me.New(start, start + duration)
        End Sub
        Public ReadOnly Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
        End Property
        Public Function IntersectsWith(i As TimeInterval) As Boolean
            Return Start < i.End AndAlso i.Start < [End] OrElse Start = i.Start
        End Function
        Public Overrides Function ToString() As String
            Return Start.ToString("g") & " - " & [End].ToString("g")
        End Function
    End Class

    Public Class TimeOfDayInterval
        Public Property Start As TimeSpan
        Public Property [End] As TimeSpan
        Public Sub New()
        End Sub
        Public Sub New(start As TimeSpan, [end] As TimeSpan)
            Me.Start = start : Me.End = [end]
        End Sub
        Public ReadOnly Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
        End Property
        Public Overrides Function ToString() As String
            Return Start.ToString("hh\:mm") & "-" & [End].ToString("hh\:mm")
        End Function
    End Class
    Public Class TimeOfDayIntervalCollection
        Inherits List(Of TimeOfDayInterval)
    End Class

    Public Class WorkDaysCollection
        Private days As WeekDays = WeekDays.WorkDays, upd As Integer
        Friend Event Changed As EventHandler
        Public Sub BeginUpdate()
            upd += 1
        End Sub
        Public Sub EndUpdate()
            If upd > 0 Then upd -= 1
            If upd = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Sub Clear()
            days = 0 : If upd = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ''' <summary>
        ''' Accepts only WeekDays flags and ORs them into one set. DevExpress's WorkDaysCollection
        ''' also holds WorkDay objects such as exact work days and holidays.
        ''' </summary>
        Public Sub Add(d As WeekDays)
            days = days Or d : If upd = 0 Then RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Function GetWeekDays() As WeekDays
            Return days
        End Function
        ''' <summary>
        ''' Tests only the date's day of week against the flag set, since nothing else is kept.
        ''' DevExpress's IsWorkDay also takes the collection's holidays and exact work days into
        ''' account.
        ''' </summary>
        Public Function IsWorkDay(d As Date) As Boolean
            Return (days And CType(1 << CInt(d.DayOfWeek), WeekDays)) <> 0
        End Function
    End Class

    Public Class TimeRuler
        Public Property Caption As String = ""
        Public Property Visible As Boolean = True
    End Class

    Public Class PersistentObjectCollection
        Inherits List(Of PersistentObject)
    End Class
    Public Class AppointmentBaseCollection
        Inherits List(Of Appointment)
    End Class
    Public Class AppointmentCollection
        Inherits AppointmentBaseCollection
    End Class
    Public Class ResourceCollection
        Inherits List(Of Resource)
    End Class

    Public Class PersistentObjectsEventArgs
        Inherits EventArgs
        Public ReadOnly Property Objects As New PersistentObjectCollection
        Public Sub New(o As PersistentObject)
            Objects.Add(o)
        End Sub
    End Class
    Public Class PersistentObjectCancelEventArgs
        Inherits CancelEventArgs
        Public ReadOnly Property [Object] As PersistentObject
        Public Sub New(o As PersistentObject)
            [Object] = o
        End Sub
    End Class
    Public Delegate Sub PersistentObjectsEventHandler(sender As Object, e As PersistentObjectsEventArgs)
    Public Delegate Sub PersistentObjectCancelEventHandler(sender As Object, e As PersistentObjectCancelEventArgs)

    Public Class AppointmentEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As Appointment
        Public Sub New(apt As Appointment)
            Appointment = apt
        End Sub
    End Class
    Public Delegate Sub AppointmentEventHandler(sender As Object, e As AppointmentEventArgs)

    Public Class AppointmentFormEventArgs
        Inherits AppointmentEventArgs
        Public Property [ReadOnly] As Boolean
        Public Property OpenRecurrenceForm As Boolean
        Public Property DialogResult As DialogResult = DialogResult.None
        Public Property Handled As Boolean
        Public Sub New(apt As Appointment, Optional ro As Boolean = False)
            MyBase.New(apt) : [ReadOnly] = ro
        End Sub
    End Class
    Public Delegate Sub AppointmentFormEventHandler(sender As Object, e As AppointmentFormEventArgs)

    Public Class AppointmentConflictEventArgs
        Inherits AppointmentEventArgs
        Public ReadOnly Property AppointmentClone As Appointment
        Public ReadOnly Property Conflicts As AppointmentBaseCollection
        Public Sub New(apt As Appointment, clone As Appointment, conflicts As AppointmentBaseCollection)
            MyBase.New(apt) : AppointmentClone = clone : Me.Conflicts = conflicts
        End Sub
    End Class
    Public Delegate Sub AppointmentConflictEventHandler(sender As Object, e As AppointmentConflictEventArgs)

    Public Class QueryWorkTimeEventArgs
        Inherits EventArgs
        Public ReadOnly Property Interval As TimeInterval
        Public ReadOnly Property Resource As Resource
        Public ReadOnly Property WorkTimes As New TimeOfDayIntervalCollection
        Public Sub New(interval As TimeInterval, resource As Resource, workTime As TimeOfDayInterval)
            Me.Interval = interval : Me.Resource = resource : WorkTimes.Add(workTime)
        End Sub
        Public Property WorkTime As TimeOfDayInterval
            Get
                Return If(WorkTimes.Count > 0, WorkTimes(0), New TimeOfDayInterval())
            End Get
            Set(v As TimeOfDayInterval)
                WorkTimes.Clear() : WorkTimes.Add(v)
            End Set
        End Property
    End Class
    Public Delegate Sub QueryWorkTimeEventHandler(sender As Object, e As QueryWorkTimeEventArgs)
End Namespace
