' Stand-in for DevExpress.XtraScheduler.UI bar and ribbon items: XtraBars items whose clicks SchedulerBarController runs on the control.
Namespace Global.DevExpress.XtraScheduler.UI

    Friend Module ItemCaptions
        Private ReadOnly map As Dictionary(Of String, String) = (
            "OpenScheduleItem=Open|SaveScheduleItem=Save|PrintPreviewItem=Print Preview|PrintItem=Quick Print|PrintPageSetupItem=Page Setup|" &
            "NewAppointmentItem=New Appointment|NewRecurringAppointmentItem=New Recurring Appointment|NavigateViewBackwardItem=Backward|" &
            "NavigateViewForwardItem=Forward|GotoTodayItem=Go to Today|ViewZoomInItem=Zoom In|ViewZoomOutItem=Zoom Out|SwitchToDayViewItem=Day|" &
            "SwitchToWorkWeekViewItem=Work Week|SwitchToWeekViewItem=Week|SwitchToMonthViewItem=Month|SwitchToTimelineViewItem=Timeline|" &
            "SwitchToGanttViewItem=Gantt|GroupByNoneItem=Group by None|GroupByDateItem=Group by Date|GroupByResourceItem=Group by Resource|" &
            "SwitchTimeScalesItem=Time Scales|ChangeScaleWidthItem=Scale Width|SwitchTimeScalesCaptionItem=Time Scale Captions|" &
            "SwitchCompressWeekendItem=Compress Weekend|SwitchShowWorkTimeOnlyItem=Working Hours|SwitchCellsAutoHeightItem=Cell Auto Height|" &
            "ChangeSnapToCellsUIItem=Snap to Cells|EditAppointmentQueryItem=Open|EditOccurrenceUICommandItem=Open Occurrence|EditSeriesUICommandItem=Open Series|" &
            "DeleteAppointmentsItem=Delete|DeleteOccurrenceItem=Delete Occurrence|DeleteSeriesItem=Delete Series|SplitAppointmentItem=Split|" &
            "ChangeAppointmentStatusItem=Show Time As|ChangeAppointmentLabelItem=Label As|ToggleRecurrenceItem=Recurrence|ChangeAppointmentReminderItem=Reminder|" &
            "FileRibbonPage=File|HomeRibbonPage=Home|ViewRibbonPage=View|AppointmentRibbonPage=Appointment|CommonRibbonPageGroup=Common|PrintRibbonPageGroup=Print|" &
            "AppointmentRibbonPageGroup=Appointment|NavigatorRibbonPageGroup=Navigate|ArrangeRibbonPageGroup=Arrange|ActiveViewRibbonPageGroup=Active View|" &
            "TimeScaleRibbonPageGroup=Time Scale|LayoutRibbonPageGroup=Layout|ActionsRibbonPageGroup=Actions|OptionsRibbonPageGroup=Options").
            Split("|"c).Select(Function(s) s.Split("="c)).ToDictionary(Function(a) a(0), Function(a) a(1))
        Friend Function CaptionOf(o As Object) As String
            Dim c As String = Nothing
            map.TryGetValue(o.GetType().Name, c)
            Return If(c, o.GetType().Name)
        End Function
    End Module

    Public Class SchedulerCommandBarButtonItem
        Inherits DevExpress.XtraBars.BarButtonItem
        Public Sub New()
            Caption = CaptionOf(Me)
        End Sub
    End Class
    Public Class SchedulerCommandBarCheckItem
        Inherits DevExpress.XtraBars.BarCheckItem
        Public Sub New()
            Caption = CaptionOf(Me)
        End Sub
    End Class
    Public Class SchedulerCommandBarSubItem
        Inherits DevExpress.XtraBars.BarSubItem
        Public Sub New()
            Caption = CaptionOf(Me)
        End Sub
    End Class
    Public Class SchedulerCommandBarEditItem
        Inherits DevExpress.XtraBars.BarEditItem
        Public Property UseCommandCaption As Boolean
        Public Sub New()
            Caption = CaptionOf(Me)
        End Sub
    End Class

    Public Class OpenScheduleItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class SaveScheduleItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class PrintPreviewItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class PrintItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class PrintPageSetupItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class NewAppointmentItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class NewRecurringAppointmentItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class NavigateViewBackwardItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class NavigateViewForwardItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class GotoTodayItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class ViewZoomInItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class ViewZoomOutItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class EditOccurrenceUICommandItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class EditSeriesUICommandItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class DeleteOccurrenceItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class DeleteSeriesItem : Inherits SchedulerCommandBarButtonItem : End Class
    Public Class SwitchToDayViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToWorkWeekViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToWeekViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToMonthViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToTimelineViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchToGanttViewItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class GroupByNoneItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class GroupByDateItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class GroupByResourceItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchCompressWeekendItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchShowWorkTimeOnlyItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchCellsAutoHeightItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SplitAppointmentItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class ToggleRecurrenceItem : Inherits SchedulerCommandBarCheckItem : End Class
    Public Class SwitchTimeScalesItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class SwitchTimeScalesCaptionItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class ChangeSnapToCellsUIItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class EditAppointmentQueryItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class DeleteAppointmentsItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class ChangeAppointmentStatusItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class ChangeAppointmentLabelItem : Inherits SchedulerCommandBarSubItem : End Class
    Public Class ChangeScaleWidthItem : Inherits SchedulerCommandBarEditItem : End Class
    Public Class ChangeAppointmentReminderItem : Inherits SchedulerCommandBarEditItem : End Class

    ' Ribbon pages and groups of the scheduler, with the real ones' default captions.
    Public Class SchedulerRibbonPage
        Inherits DevExpress.XtraBars.Ribbon.RibbonPage
        Public Sub New()
            Text = CaptionOf(Me)
        End Sub
    End Class
    Public Class SchedulerRibbonPageGroup
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageGroup
        Public Sub New()
            Text = CaptionOf(Me)
        End Sub
    End Class
    Public Class FileRibbonPage : Inherits SchedulerRibbonPage : End Class
    Public Class HomeRibbonPage : Inherits SchedulerRibbonPage : End Class
    Public Class ViewRibbonPage : Inherits SchedulerRibbonPage : End Class
    Public Class AppointmentRibbonPage : Inherits SchedulerRibbonPage : End Class
    Public Class CommonRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class PrintRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class AppointmentRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class NavigatorRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class ArrangeRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class ActiveViewRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class TimeScaleRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class LayoutRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class ActionsRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class OptionsRibbonPageGroup : Inherits SchedulerRibbonPageGroup : End Class
    Public Class CalendarToolsRibbonPageCategory
        Inherits DevExpress.XtraBars.Ribbon.RibbonPageCategory
        Public Property Control As SchedulerControl
        Public Sub New()
            Text = "Calendar Tools"
        End Sub
    End Class

    ' Runs the items' commands on its SchedulerControl and keeps the view and grouping check items in step.
    Public Class SchedulerBarController
        Inherits Component
        Implements ISupportInitialize
        Private WithEvents ctl As SchedulerControl
        Public ReadOnly Property BarItems As New List(Of DevExpress.XtraBars.BarItem)
        Public Property Control As SchedulerControl
            Get
                Return ctl
            End Get
            Set(v As SchedulerControl)
                ctl = v : Hook()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Hook()
        End Sub
        Private Sub Hook()
            For Each it In BarItems
                RemoveHandler it.ItemClick, AddressOf OnItemClick
                AddHandler it.ItemClick, AddressOf OnItemClick
            Next
            UpdateChecks()
        End Sub
        Private Sub OnItemClick(sender As Object, e As DevExpress.XtraBars.ItemClickEventArgs)
            If ctl Is Nothing Then Return
            ' Only the item types named in the cases below do anything when clicked. Page setup,
            ' zoom, time scales, split, recurrence, status, label and reminder items run nothing
            ' here, while in DevExpress each runs its own scheduler command.
            Select Case e.Item.GetType().Name
                Case "OpenScheduleItem" : iCalendar.iCalendarImporter.ImportWithDialog(ctl)
                Case "SaveScheduleItem" : iCalendar.iCalendarExporter.ExportWithDialog(ctl)
                Case "PrintPreviewItem" : ctl.ShowPrintPreview()
                Case "PrintItem" : ctl.Print()
                ' The recurring item creates the same plain new appointment as the other one.
                ' DevExpress's New Recurring Appointment command creates a recurring appointment
                ' instead.
                Case "NewAppointmentItem", "NewRecurringAppointmentItem" : ctl.CreateNewAppointment()
                Case "NavigateViewBackwardItem" : ctl.Navigate(-1)
                Case "NavigateViewForwardItem" : ctl.Navigate(1)
                Case "GotoTodayItem" : ctl.Start = Date.Today
                Case "SwitchToDayViewItem" : ctl.ActiveViewType = SchedulerViewType.Day
                Case "SwitchToWorkWeekViewItem" : ctl.ActiveViewType = SchedulerViewType.WorkWeek
                Case "SwitchToWeekViewItem" : ctl.ActiveViewType = SchedulerViewType.Week
                Case "SwitchToMonthViewItem" : ctl.ActiveViewType = SchedulerViewType.Month
                Case "SwitchToTimelineViewItem" : ctl.ActiveViewType = SchedulerViewType.Timeline
                Case "SwitchToGanttViewItem" : ctl.ActiveViewType = SchedulerViewType.Gantt
                Case "GroupByNoneItem" : ctl.GroupType = SchedulerGroupType.None
                Case "GroupByDateItem" : ctl.GroupType = SchedulerGroupType.Date
                Case "GroupByResourceItem" : ctl.GroupType = SchedulerGroupType.Resource
                Case "SwitchCompressWeekendItem" : ctl.MonthView.CompressWeekend = Not ctl.MonthView.CompressWeekend
                Case "SwitchShowWorkTimeOnlyItem" : ctl.DayView.ShowWorkTimeOnly = Not ctl.DayView.ShowWorkTimeOnly
                ' The occurrence and series items open the same selected appointment as the plain
                ' Open item. DevExpress lets these items choose between editing the single
                ' occurrence and the whole series.
                Case "EditAppointmentQueryItem", "EditOccurrenceUICommandItem", "EditSeriesUICommandItem" : ctl.EditSelectedAppointment()
                ' The occurrence and series items delete the selected appointments just as the
                ' plain Delete item does. DevExpress distinguishes deleting one occurrence from
                ' deleting the whole series.
                Case "DeleteAppointmentsItem", "DeleteOccurrenceItem", "DeleteSeriesItem" : ctl.DeleteSelectedAppointments()
            End Select
            UpdateChecks()
        End Sub
        Private Sub ctl_ActiveViewChanged(sender As Object, e As EventArgs) Handles ctl.ActiveViewChanged
            UpdateChecks()
        End Sub
        Private Sub UpdateChecks()
            If ctl Is Nothing Then Return
            For Each it In BarItems.OfType(Of DevExpress.XtraBars.BarCheckItem)()
                Dim n = it.GetType().Name
                If n.StartsWith("SwitchTo") Then it.Checked = n = "SwitchTo" & ctl.ActiveViewType.ToString() & "ViewItem"
                If n.StartsWith("GroupBy") Then it.Checked = n = "GroupBy" & ctl.GroupType.ToString() & "Item"
                If n = "SwitchCompressWeekendItem" Then it.Checked = ctl.MonthView.CompressWeekend
                If n = "SwitchShowWorkTimeOnlyItem" Then it.Checked = ctl.DayView.ShowWorkTimeOnly
            Next
        End Sub
    End Class
End Namespace
