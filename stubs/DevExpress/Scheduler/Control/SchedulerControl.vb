' Stand-in for DevExpress.XtraScheduler.SchedulerControl and DateNavigator: a list of the visible period's appointments per resource or day, with New, Edit, Delete and Move buttons raising the real control's events.
Imports DevExpress.XtraScheduler.Printing

Namespace Global.DevExpress.XtraScheduler

    Public Class SchedulerControl
        Inherits UserControl
        Implements ISupportInitialize

        Private WithEvents lv As New ListView With {.Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .HideSelection = False}
        Private WithEvents datePick As New DateTimePicker With {.Format = DateTimePickerFormat.Short, .Width = 110}
        Private ReadOnly info As New Label With {.AutoSize = True, .Padding = New Padding(4)}
        Private WithEvents st As SchedulerStorage
        Private WithEvents wd As New WorkDaysCollection
        Private startDate As Date = Date.Today, viewType As SchedulerViewType = SchedulerViewType.Day, grp As SchedulerGroupType, initCount As Integer

        Public ReadOnly Property Views As SchedulerViewRepository
        Public ReadOnly Property OptionsCustomization As New SchedulerOptionsCustomization
        Public ReadOnly Property OptionsView As New SchedulerOptionsView
        Public ReadOnly Property OptionsPrint As New SchedulerOptionsPrint
        Public ReadOnly Property PrintStyles As New SchedulerPrintStyleCollection
        Public Property ActivePrintStyle As SchedulerPrintStyle
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property MenuManager As Object
        Public Property WorkTime As New TimeOfDayInterval(TimeSpan.FromHours(8), TimeSpan.FromHours(17))
        Public ReadOnly Property WorkDays As WorkDaysCollection
            Get
                Return wd
            End Get
        End Property

        Public Event EditAppointmentFormShowing As AppointmentFormEventHandler
        Public Event InitNewAppointment As AppointmentEventHandler
        Public Event AllowAppointmentConflicts As AppointmentConflictEventHandler
        Public Event QueryWorkTime As QueryWorkTimeEventHandler
        Public Event ActiveViewChanged As EventHandler
        Public Event VisibleIntervalChanged As EventHandler
        Public Event SelectionChanged As EventHandler

        Public Sub New()
            Views = New SchedulerViewRepository(Me)
            For Each c In {"Start", "End", "Subject", "Resource", "Description", "Status"}
                lv.Columns.Add(c, If(c = "Subject" OrElse c = "Description", 180, 100))
            Next
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Top, .AutoSize = True, .WrapContents = False}
            bar.Controls.Add(Btn("<", Sub() Navigate(-1)))
            bar.Controls.Add(datePick)
            bar.Controls.Add(Btn(">", Sub() Navigate(1)))
            bar.Controls.Add(Btn("Today", Sub() Start = Date.Today))
            bar.Controls.Add(Btn("New", Sub() CreateNewAppointment()))
            bar.Controls.Add(Btn("Edit", Sub() EditSelectedAppointment()))
            bar.Controls.Add(Btn("Delete", Sub() DeleteSelectedAppointments()))
            bar.Controls.Add(Btn("Move...", Sub() MoveSelectedAppointment()))
            info.Dock = DockStyle.Top
            Controls.Add(lv) : Controls.Add(info) : Controls.Add(bar)
        End Sub
        Private Shared Function Btn(text As String, act As Action) As Button
            Dim b As New Button With {.Text = text, .AutoSize = True}
            AddHandler b.Click, Sub() act()
            Return b
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount -= 1 : RefreshView()
        End Sub
        Public Sub BeginUpdate()
            BeginInit()
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub

        Public Property Storage As SchedulerStorage
            Get
                Return st
            End Get
            Set(v As SchedulerStorage)
                st = v : RefreshView()
            End Set
        End Property
        Public Property Start As Date
            Get
                Return startDate
            End Get
            Set(v As Date)
                If v.Date = startDate Then Return
                startDate = v.Date : RefreshView()
                RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public Property GroupType As SchedulerGroupType
            Get
                Return grp
            End Get
            Set(v As SchedulerGroupType)
                grp = v : RefreshView()
            End Set
        End Property
        Public Property ActiveViewType As SchedulerViewType
            Get
                Return viewType
            End Get
            Set(v As SchedulerViewType)
                If v = viewType Then Return
                viewType = v : RefreshView()
                RaiseEvent ActiveViewChanged(Me, EventArgs.Empty)
                RaiseEvent VisibleIntervalChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Public ReadOnly Property ActiveView As SchedulerViewBase
            Get
                Return Views.GetView(viewType)
            End Get
        End Property
        Public ReadOnly Property DayView As DayView
            Get
                Return Views.DayView
            End Get
        End Property
        Public ReadOnly Property WorkWeekView As WorkWeekView
            Get
                Return Views.WorkWeekView
            End Get
        End Property
        Public ReadOnly Property WeekView As WeekView
            Get
                Return Views.WeekView
            End Get
        End Property
        Public ReadOnly Property MonthView As MonthView
            Get
                Return Views.MonthView
            End Get
        End Property
        Public ReadOnly Property TimelineView As TimelineView
            Get
                Return Views.TimelineView
            End Get
        End Property

        Public ReadOnly Property SelectedAppointments As AppointmentBaseCollection
            Get
                Dim c As New AppointmentBaseCollection
                For Each it As ListViewItem In lv.SelectedItems
                    c.Add(CType(it.Tag, Appointment))
                Next
                Return c
            End Get
        End Property
        Public ReadOnly Property SelectedResource As Resource
            Get
                If st Is Nothing Then Return Nothing
                If lv.SelectedItems.Count > 0 AndAlso TypeOf lv.SelectedItems(0).Group?.Tag Is Resource Then Return CType(lv.SelectedItems(0).Group.Tag, Resource)
                Return st.Resources.Items.FirstOrDefault(Function(r) r.Visible)
            End Get
        End Property
        Public Sub SelectAppointment(apt As Appointment)
            For Each it As ListViewItem In lv.Items
                it.Selected = it.Tag Is apt
            Next
        End Sub

        Friend Function VisibleInterval() As TimeInterval
            Dim d = startDate
            Select Case viewType
                Case SchedulerViewType.Week, SchedulerViewType.WorkWeek, SchedulerViewType.FullWeek
                    Dim first = If(viewType = SchedulerViewType.WorkWeek, DayOfWeek.Monday, Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek)
                    d = d.AddDays(-((7 + d.DayOfWeek - first) Mod 7))
                    Return New TimeInterval(d, d.AddDays(7))
                Case SchedulerViewType.Month
                    d = New Date(d.Year, d.Month, 1)
                    Return New TimeInterval(d, d.AddMonths(1))
                Case Else
                    Return New TimeInterval(d, d.AddDays(Math.Max(1, If(TypeOf ActiveView Is DayView, CType(ActiveView, DayView).DayCount, 1))))
            End Select
        End Function
        Public Sub Navigate(direction As Integer)
            Select Case viewType
                Case SchedulerViewType.Month : Start = startDate.AddMonths(direction)
                Case SchedulerViewType.Week, SchedulerViewType.WorkWeek, SchedulerViewType.FullWeek : Start = startDate.AddDays(7 * direction)
                Case Else : Start = startDate.AddDays(direction)
            End Select
        End Sub

        ' The work time of a day, as the QueryWorkTime handlers give it.
        Public Function GetWorkTimes(day As Date, resource As Resource) As TimeOfDayIntervalCollection
            Dim e As New QueryWorkTimeEventArgs(New TimeInterval(day.Date, day.Date.AddDays(1)), resource, New TimeOfDayInterval(WorkTime.Start, WorkTime.End))
            RaiseEvent QueryWorkTime(Me, e)
            Return e.WorkTimes
        End Function

        Friend Shared Function SameId(a As Object, b As Object) As Boolean
            Return Object.Equals(a, b) OrElse (a IsNot Nothing AndAlso b IsNot Nothing AndAlso a.ToString() = b.ToString())
        End Function
        Friend Function VisibleAppointments() As List(Of Appointment)
            Dim iv = VisibleInterval()
            If st Is Nothing Then Return New List(Of Appointment)
            Return st.Appointments.Items.Where(Function(a) a.Start < iv.End AndAlso (a.End > iv.Start OrElse a.Start >= iv.Start) AndAlso
                (viewType <> SchedulerViewType.WorkWeek OrElse wd.IsWorkDay(a.Start))).OrderBy(Function(a) a.Start).ToList()
        End Function
        Friend Function ResourceOf(a As Appointment) As Resource
            If st Is Nothing OrElse a.ResourceId Is Nothing Then Return Nothing
            Return st.Resources.Items.FirstOrDefault(Function(r) SameId(r.Id, a.ResourceId))
        End Function

        Public Sub RefreshData()
            If st IsNot Nothing Then st.RefreshData() Else RefreshView()
        End Sub
        Private Sub OnStorageChanged(sender As Object, e As EventArgs) Handles st.DataChanged
            RefreshView()
        End Sub
        Private Sub OnWorkDaysChanged(sender As Object, e As EventArgs) Handles wd.Changed
            RefreshView()
        End Sub
        Friend Sub RefreshView()
            If initCount > 0 Then Return
            If datePick.Value.Date <> startDate Then datePick.Value = startDate
            Dim iv = VisibleInterval(), sel = SelectedAppointments
            Dim wt = String.Join(", ", GetWorkTimes(startDate, Nothing).Select(Function(t) t.ToString()))
            info.Text = ActiveView.MenuCaption & ": " & If(iv.Duration.TotalDays > 1, iv.Start.ToShortDateString() & " - " & iv.End.AddDays(-1).ToShortDateString(), iv.Start.ToLongDateString()) & "   (" & wt & ")"
            lv.MultiSelect = OptionsCustomization.AllowAppointmentMultiSelect
            lv.BeginUpdate()
            lv.Items.Clear() : lv.Groups.Clear()
            Dim groups As New Dictionary(Of Object, ListViewGroup)(New RefComparer)
            If st IsNot Nothing AndAlso grp = SchedulerGroupType.Resource Then
                For Each r In st.Resources.Items.Where(Function(x) x.Visible)
                    groups(r) = AddGroup(New ListViewGroup(r.Caption) With {.Tag = r})
                Next
            End If
            Dim items As New List(Of ListViewItem)
            For Each a In VisibleAppointments()
                Dim r = ResourceOf(a), g As ListViewGroup = Nothing
                If grp = SchedulerGroupType.Resource Then
                    If r IsNot Nothing AndAlso Not r.Visible Then Continue For
                    Dim key As Object = If(r, CObj(groups))
                    If Not groups.TryGetValue(key, g) Then
                        g = AddGroup(New ListViewGroup("(No resource)")) : groups(key) = g
                    End If
                ElseIf grp = SchedulerGroupType.Date Then
                    Dim key = a.Start.ToLongDateString()
                    g = lv.Groups.Cast(Of ListViewGroup).FirstOrDefault(Function(x) x.Header = key)
                    If g Is Nothing Then g = AddGroup(New ListViewGroup(key))
                End If
                Dim fmt = If(iv.Duration.TotalDays > 1, "g", "t")
                Dim it As New ListViewItem({a.Start.ToString(fmt), a.End.ToString(fmt), a.Subject, If(r Is Nothing, "", r.Caption), a.Description, st.Appointments.Statuses(a.StatusId).DisplayName}) With {.Tag = a, .Group = g}
                If a.LabelId > 0 Then it.BackColor = st.Appointments.Labels(a.LabelId).Color
                it.Selected = sel.Contains(a)
                items.Add(it)
            Next
            lv.Items.AddRange(items.OrderBy(Function(x) If(x.Group Is Nothing, 0, lv.Groups.IndexOf(x.Group))).ToArray())
            lv.ShowGroups = grp <> SchedulerGroupType.None
            lv.EndUpdate()
        End Sub

        Private Function AddGroup(g As ListViewGroup) As ListViewGroup
            lv.Groups.Add(g)
            Return g
        End Function
        Private Sub lv_DoubleClick(sender As Object, e As EventArgs) Handles lv.DoubleClick
            EditSelectedAppointment()
        End Sub
        Private Sub lv_KeyDown(sender As Object, e As KeyEventArgs) Handles lv.KeyDown
            If e.KeyCode = Keys.Delete Then DeleteSelectedAppointments() : e.Handled = True
            If e.KeyCode = Keys.Enter Then EditSelectedAppointment() : e.Handled = True
        End Sub
        Private Sub lv_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv.SelectedIndexChanged
            RaiseEvent SelectionChanged(Me, EventArgs.Empty)
        End Sub
        Private Sub datePick_ValueChanged(sender As Object, e As EventArgs) Handles datePick.ValueChanged
            Start = datePick.Value
        End Sub

        ' New: InitNewAppointment, then the edit form (EditAppointmentFormShowing).
        Public Sub CreateNewAppointment()
            If st Is Nothing OrElse OptionsCustomization.AllowAppointmentCreate = UsedAppointmentType.None OrElse OptionsCustomization.AllowAppointmentCreate = UsedAppointmentType.Recurring Then Return
            Dim res = SelectedResource, apt = st.CreateAppointment(AppointmentType.Normal)
            ' The new appointment starts at the selected appointment's end, or else at the first
            ' work time of the start date, and lasts 30 minutes, whereas DevExpress takes the time
            ' interval and resource of the selected cells.
            Dim t = If(lv.SelectedItems.Count > 0, CType(lv.SelectedItems(0).Tag, Appointment).End, Nothing)
            If t = Nothing Then
                Dim wt = GetWorkTimes(startDate, res)
                t = startDate + If(wt.Count > 0, wt(0).Start, WorkTime.Start)
            End If
            apt.Start = t : apt.End = t.AddMinutes(30)
            If res IsNot Nothing Then apt.ResourceId = res.Id
            RaiseEvent InitNewAppointment(Me, New AppointmentEventArgs(apt))
            ShowEditAppointmentForm(apt)
        End Sub
        Public Sub EditSelectedAppointment()
            Dim s = SelectedAppointments
            If s.Count > 0 Then ShowEditAppointmentForm(s(0), False, OptionsCustomization.AllowAppointmentEdit = UsedAppointmentType.None)
        End Sub
        ''' <summary>
        ''' No edit form is shown in this stub and only the EditAppointmentFormShowing handlers act,
        ''' whereas DevExpress opens its built-in appointment form unless a handler sets Handled.
        ''' </summary>
        Public Sub ShowEditAppointmentForm(apt As Appointment, Optional openRecurrenceForm As Boolean = False, Optional [readOnly] As Boolean = False)
            Dim e As New AppointmentFormEventArgs(apt, [readOnly]) With {.OpenRecurrenceForm = openRecurrenceForm}
            RaiseEvent EditAppointmentFormShowing(Me, e)
            RefreshView()
            If apt.Stored Then SelectAppointment(apt)
        End Sub
        Public Sub DeleteSelectedAppointments()
            If OptionsCustomization.AllowAppointmentDelete = UsedAppointmentType.None Then Return
            For Each a In SelectedAppointments
                a.Delete()
            Next
            RefreshView()
        End Sub

        ' Checks a changed copy against the other appointments of its resource (AllowAppointmentConflicts).
        Public Function IsConflictResolved(apt As Appointment, clone As Appointment) As Boolean
            Dim mode = OptionsCustomization.AllowAppointmentConflicts
            If mode = AppointmentConflictsMode.Allowed OrElse st Is Nothing Then Return True
            Dim c As New AppointmentBaseCollection
            c.AddRange(st.Appointments.Items.Where(Function(a) a IsNot apt AndAlso SameId(a.ResourceId, clone.ResourceId) AndAlso a.Start < clone.End AndAlso clone.Start < a.End))
            If mode = AppointmentConflictsMode.Custom AndAlso c.Count > 0 Then RaiseEvent AllowAppointmentConflicts(Me, New AppointmentConflictEventArgs(apt, clone, c))
            Return c.Count = 0
        End Function

        ' Move (the list's drag): new start and resource, same duration; raises AppointmentChanging/AppointmentsChanged.
        Public Function MoveAppointment(apt As Appointment, newStart As Date, resourceId As Object) As Boolean
            If OptionsCustomization.AllowAppointmentDrag = UsedAppointmentType.None Then Return False
            Dim clone = apt.Copy()
            clone.Start = newStart : clone.ResourceId = resourceId
            If Not IsConflictResolved(apt, clone) Then Return False
            apt.Assign(clone)
            RefreshView()
            Return True
        End Function
        Public Sub MoveSelectedAppointment()
            Dim s = SelectedAppointments
            If s.Count = 0 OrElse st Is Nothing Then Return
            Dim apt = s(0)
            Using f As New Form With {.Text = "Move", .FormBorderStyle = FormBorderStyle.FixedDialog, .StartPosition = FormStartPosition.CenterParent, .Size = New Size(320, 150), .MinimizeBox = False, .MaximizeBox = False}
                Dim dt As New DateTimePicker With {.Format = DateTimePickerFormat.Custom, .CustomFormat = "dd/MM/yyyy HH:mm", .Value = apt.Start, .Location = New Point(10, 10), .Width = 280}
                Dim cb As New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList, .Location = New Point(10, 40), .Width = 280}
                cb.Items.AddRange(st.Resources.Items.ToArray())
                cb.SelectedItem = ResourceOf(apt)
                Dim ok As New Button With {.Text = "OK", .DialogResult = DialogResult.OK, .Location = New Point(130, 75)}
                Dim cancel As New Button With {.Text = "Cancel", .DialogResult = DialogResult.Cancel, .Location = New Point(210, 75)}
                f.Controls.AddRange({dt, cb, ok, cancel}) : f.AcceptButton = ok : f.CancelButton = cancel
                If f.ShowDialog(FindForm()) <> DialogResult.OK Then Return
                Dim r = TryCast(cb.SelectedItem, Resource)
                If Not MoveAppointment(apt, dt.Value, If(r Is Nothing, apt.ResourceId, r.Id)) Then
                    MessageBox.Show(FindForm(), "The appointment conflicts with another one.", Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            End Using
        End Sub

        ' Print: the visible appointments as text lines, per resource, within the style's print time.
        Private Function PrintDoc(style As SchedulerPrintStyle) As Drawing.Printing.PrintDocument
            ' Output here is plain text lines drawn in 10-point Arial, whereas DevExpress renders
            ' the print style's calendar layout through its printing system.
            If style Is Nothing Then style = If(ActivePrintStyle, PrintStyles(OptionsPrint.PrintStyle))
            Dim lines As New List(Of String)
            If Not (TypeOf style Is DailyPrintStyle AndAlso Not CType(style, DailyPrintStyle).CalendarHeaderVisible) Then lines.Add(info.Text)
            For Each g In VisibleAppointments().Where(Function(a) a.End.TimeOfDay > style.PrintTime.Start AndAlso a.Start.TimeOfDay < style.PrintTime.End).GroupBy(Function(a) ResourceOf(a))
                lines.Add("") : lines.Add(If(g.Key Is Nothing, "", g.Key.Caption))
                For Each a In g
                    lines.Add(a.Start.ToString("g") & " - " & a.End.ToString("t") & "  " & a.Subject & "  " & a.Description)
                Next
            Next
            Dim doc As New Drawing.Printing.PrintDocument With {.DocumentName = Text}, pos = 0
            AddHandler doc.PrintPage, Sub(s, e)
                                          Dim y = e.MarginBounds.Top
                                          Using fnt As New Font("Arial", 10)
                                              While pos < lines.Count AndAlso y + fnt.Height < e.MarginBounds.Bottom
                                                  e.Graphics.DrawString(lines(pos), fnt, Brushes.Black, e.MarginBounds.Left, y)
                                                  y += fnt.Height : pos += 1
                                              End While
                                          End Using
                                          e.HasMorePages = pos < lines.Count
                                      End Sub
            AddHandler doc.BeginPrint, Sub() pos = 0
            Return doc
        End Function
        Public Sub ShowPrintPreview(Optional style As SchedulerPrintStyle = Nothing)
            Using dlg As New PrintPreviewDialog With {.Document = PrintDoc(style)}
                dlg.ShowDialog(FindForm())
            End Using
        End Sub
        Public Sub Print(Optional style As SchedulerPrintStyle = Nothing)
            PrintDoc(style).Print()
        End Sub
    End Class

    ' Stand-in for the scheduler's date navigator: a month calendar that sets the control's start date.
    Public Class DateNavigator
        Inherits MonthCalendar
        Implements ISupportInitialize
        Private WithEvents ctl As SchedulerControl
        Public Property HotDate As Date?
        Public Sub New()
            MaxSelectionCount = 1
        End Sub
        Public Property SchedulerControl As SchedulerControl
            Get
                Return ctl
            End Get
            Set(v As SchedulerControl)
                ctl = v
                If v IsNot Nothing Then SetDate(v.Start)
            End Set
        End Property
        Private Sub ctl_VisibleIntervalChanged(sender As Object, e As EventArgs) Handles ctl.VisibleIntervalChanged
            If SelectionStart.Date <> ctl.Start Then SetDate(ctl.Start)
        End Sub
        Protected Overrides Sub OnDateSelected(e As DateRangeEventArgs)
            MyBase.OnDateSelected(e)
            If ctl IsNot Nothing Then ctl.Start = e.Start
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
