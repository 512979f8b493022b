' Stand-in for DevExpress.XtraScheduler views, options and print styles: settings kept, used by the list-based SchedulerControl.
Namespace Global.DevExpress.XtraScheduler

    Public Class SchedulerViewBase
        Protected ReadOnly Control As SchedulerControl
        Public ReadOnly Property Type As SchedulerViewType
        Public Property Enabled As Boolean = True
        Public Property ResourcesPerPage As Integer
        Public Property MenuCaption As String
        Friend Sub New(control As SchedulerControl, type As SchedulerViewType)
            Me.Control = control : Me.Type = type : MenuCaption = type.ToString()
        End Sub
        ''' <summary>
        ''' In this stub only the start date of the interval is kept (its time of day and its end
        ''' are ignored), unlike DevExpress, which shows the whole given interval.
        ''' </summary>
        Public Sub GotoTimeInterval(interval As TimeInterval)
            Control.Start = interval.Start.Date
        End Sub
        ''' <summary>
        ''' This stub returns one TimeInterval taken from the control, unlike DevExpress, which
        ''' returns a TimeIntervalCollection of the visible intervals.
        ''' </summary>
        Public Function GetVisibleIntervals() As TimeInterval
            Return Control.VisibleInterval()
        End Function
    End Class
    Public Class DayView
        Inherits SchedulerViewBase
        Public ReadOnly Property TimeRulers As New List(Of TimeRuler)
        Public ReadOnly Property VisibleTime As New TimeOfDayInterval(TimeSpan.Zero, TimeSpan.FromDays(1))
        Public Property ShowWorkTimeOnly As Boolean
        Public Property DayCount As Integer = 1
        Friend Sub New(c As SchedulerControl, Optional t As SchedulerViewType = SchedulerViewType.Day)
            MyBase.New(c, t)
        End Sub
    End Class
    Public Class WorkWeekView
        Inherits DayView
        Friend Sub New(c As SchedulerControl)
            MyBase.New(c, SchedulerViewType.WorkWeek)
        End Sub
    End Class
    Public Class WeekView
        Inherits SchedulerViewBase
        Public Property CompressWeekend As Boolean = True
        Friend Sub New(c As SchedulerControl, Optional t As SchedulerViewType = SchedulerViewType.Week)
            MyBase.New(c, t)
        End Sub
    End Class
    Public Class MonthView
        Inherits WeekView
        Friend Sub New(c As SchedulerControl)
            MyBase.New(c, SchedulerViewType.Month)
        End Sub
    End Class
    Public Class TimelineView
        Inherits SchedulerViewBase
        Friend Sub New(c As SchedulerControl, Optional t As SchedulerViewType = SchedulerViewType.Timeline)
            MyBase.New(c, t)
        End Sub
    End Class
    Public Class GanttView
        Inherits TimelineView
        Friend Sub New(c As SchedulerControl)
            MyBase.New(c, SchedulerViewType.Gantt)
        End Sub
    End Class
    Public Class SchedulerViewRepository
        Public ReadOnly Property DayView As DayView
        Public ReadOnly Property WorkWeekView As WorkWeekView
        Public ReadOnly Property WeekView As WeekView
        Public ReadOnly Property MonthView As MonthView
        Public ReadOnly Property TimelineView As TimelineView
        Public ReadOnly Property GanttView As GanttView
        Friend Sub New(c As SchedulerControl)
            DayView = New DayView(c) : WorkWeekView = New WorkWeekView(c) : WeekView = New WeekView(c)
            MonthView = New MonthView(c) : TimelineView = New TimelineView(c) : GanttView = New GanttView(c)
        End Sub
        Public Function GetView(t As SchedulerViewType) As SchedulerViewBase
            Select Case t
                Case SchedulerViewType.WorkWeek : Return WorkWeekView
                ' FullWeek is served by the same WeekView object in this stub, while DevExpress
                ' has a separate FullWeekView; any other type not matched here gets the DayView.
                Case SchedulerViewType.Week, SchedulerViewType.FullWeek : Return WeekView
                Case SchedulerViewType.Month : Return MonthView
                Case SchedulerViewType.Timeline : Return TimelineView
                Case SchedulerViewType.Gantt : Return GanttView
                Case Else : Return DayView
            End Select
        End Function
    End Class

    Public Class SchedulerOptionsCustomization
        Public Property AllowAppointmentCreate As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentEdit As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDelete As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentDrag As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowInplaceEditor As UsedAppointmentType = UsedAppointmentType.All
        Public Property AllowAppointmentConflicts As AppointmentConflictsMode = AppointmentConflictsMode.Allowed
        Public Property AllowAppointmentMultiSelect As Boolean = True
    End Class
    Public Class SchedulerResourceHeaderOptions
        Public Property ImageSizeMode As HeaderImageSizeMode
        Public Property Height As Integer
    End Class
    Public Class SchedulerOptionsView
        Public ReadOnly Property ResourceHeaders As New SchedulerResourceHeaderOptions
    End Class
    Public Class SchedulerOptionsPrint
        Public Property PrintStyle As Printing.SchedulerPrintStyleKind = Printing.SchedulerPrintStyleKind.Default
    End Class
End Namespace

Namespace Global.DevExpress.XtraScheduler.Printing
    Public Enum SchedulerPrintStyleKind : [Default] : Daily : Weekly : Monthly : TriFold : CalendarDetails : Memo : End Enum

    Public Class SchedulerPrintStyle
        Public ReadOnly Property Kind As SchedulerPrintStyleKind
        Public Property DisplayName As String
        Public Property PrintTime As New TimeOfDayInterval(TimeSpan.Zero, TimeSpan.FromDays(1))
        Public Sub New(kind As SchedulerPrintStyleKind)
            Me.Kind = kind : DisplayName = kind.ToString() & " Style"
        End Sub
    End Class
    Public Class DailyPrintStyle
        Inherits SchedulerPrintStyle
        Public Property CalendarHeaderVisible As Boolean = True
        Public Sub New()
            MyBase.New(SchedulerPrintStyleKind.Daily)
        End Sub
    End Class
    Public Class SchedulerPrintStyleCollection
        Inherits List(Of SchedulerPrintStyle)
        Public Sub New()
            MyBase.Add(New DailyPrintStyle())
            For Each k In {SchedulerPrintStyleKind.Weekly, SchedulerPrintStyleKind.Monthly, SchedulerPrintStyleKind.TriFold, SchedulerPrintStyleKind.CalendarDetails, SchedulerPrintStyleKind.Memo}
                MyBase.Add(New SchedulerPrintStyle(k))
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(kind As SchedulerPrintStyleKind) As SchedulerPrintStyle
            Get
                If kind = SchedulerPrintStyleKind.Default Then kind = SchedulerPrintStyleKind.Daily
                Return Me.FirstOrDefault(Function(s) s.Kind = kind)
            End Get
        End Property
        Public Overloads Sub Add(style As SchedulerPrintStyle)
            If Not Contains(style) Then MyBase.Add(style)
        End Sub
    End Class
End Namespace
