' Stand-in for DevExpress.XtraScheduler.UI editors: label, status and resource pickers, week-day checks, resource filter, repository items.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraScheduler.UI

    ' An image combo over the storage's labels, statuses or resources.
    Public MustInherit Class StorageBindedImageComboBoxEdit
        Inherits ImageComboBoxEdit
        Private st As SchedulerStorage
        Public Property Storage As SchedulerStorage
            Get
                Return st
            End Get
            Set(v As SchedulerStorage)
                st = v
                Dim keep = EditValue
                Properties.Items.Clear()
                If st IsNot Nothing Then Properties.Items.AddRange(GetItems().ToList())
                EditValue = keep
            End Set
        End Property
        Protected MustOverride Function GetItems() As IEnumerable(Of ImageComboBoxItem)
    End Class
    Public Class AppointmentLabelEdit
        Inherits StorageBindedImageComboBoxEdit
        Protected Overrides Function GetItems() As IEnumerable(Of ImageComboBoxItem)
            Return Storage.Appointments.Labels.Select(Function(l) New ImageComboBoxItem(l.DisplayName, l))
        End Function
        Public Property Label As AppointmentLabel
            Get
                Return TryCast(EditValue, AppointmentLabel)
            End Get
            Set(v As AppointmentLabel)
                EditValue = v
            End Set
        End Property
    End Class
    Public Class AppointmentStatusEdit
        Inherits StorageBindedImageComboBoxEdit
        Protected Overrides Function GetItems() As IEnumerable(Of ImageComboBoxItem)
            Return Storage.Appointments.Statuses.Select(Function(s) New ImageComboBoxItem(s.DisplayName, s))
        End Function
        Public Property Status As AppointmentStatus
            Get
                Return TryCast(EditValue, AppointmentStatus)
            End Get
            Set(v As AppointmentStatus)
                EditValue = v
            End Set
        End Property
    End Class
    Public Class AppointmentResourceEdit
        Inherits StorageBindedImageComboBoxEdit
        Protected Overrides Function GetItems() As IEnumerable(Of ImageComboBoxItem)
            Return Storage.Resources.Items.Select(Function(r) New ImageComboBoxItem(r.Caption, r.Id))
        End Function
        Public Property ResourceId As Object
            Get
                Return EditValue
            End Get
            Set(v As Object)
                EditValue = v
            End Set
        End Property
    End Class

    ' A duration picker: items are TimeSpans from none to two weeks.
    Public Class RepositoryItemDuration
        Inherits RepositoryItemComboBox
        Public Property ShowEmptyItem As Boolean
        Public Sub New()
            For Each m In {0, 5, 10, 15, 30, 60, 120, 180, 240, 300, 360, 420, 480, 540, 600, 660, 720, 1080, 1440, 2880, 4320, 5760, 10080, 20160}
                Items.Add(TimeSpan.FromMinutes(m))
            Next
        End Sub
        Public Overrides Function ItemText(item As Object) As String
            If Not TypeOf item Is TimeSpan Then Return MyBase.ItemText(item)
            Dim t = CType(item, TimeSpan)
            ' The unit words are fixed English text here. For example, 1440 minutes gives "1 day"
            ' and 10080 gives "1 week". DevExpress takes these words from its scheduler localizer.
            If t.TotalDays >= 7 AndAlso t.TotalDays Mod 7 = 0 Then Return CInt(t.TotalDays / 7) & If(t.TotalDays = 7, " week", " weeks")
            If t.TotalHours >= 24 Then Return CInt(t.TotalDays) & If(t.TotalDays = 1, " day", " days")
            If t.TotalMinutes >= 60 Then Return CInt(t.TotalHours) & If(t.TotalHours = 1, " hour", " hours")
            Return CInt(t.TotalMinutes) & " minutes"
        End Function
    End Class
    Public Class RepositoryItemResourcesComboBox
        Inherits RepositoryItemImageComboBox
    End Class

    ' Check list of the scheduler's resources: a check shows or hides the resource's appointments.
    Public Class ResourcesCheckedListBoxControl
        Inherits CheckedListBox
        Implements ISupportInitialize
        Private ctl As SchedulerControl
        Public Sub New()
            CheckOnClick = True
        End Sub
        Public Property SchedulerControl As SchedulerControl
            Get
                Return ctl
            End Get
            Set(v As SchedulerControl)
                ctl = v : Fill()
            End Set
        End Property
        Friend Sub Fill()
            Items.Clear()
            If ctl Is Nothing OrElse ctl.Storage Is Nothing Then Return
            For Each r In ctl.Storage.Resources.Items
                Items.Add(r, r.Visible)
            Next
        End Sub
        Protected Overrides Sub OnItemCheck(e As ItemCheckEventArgs)
            MyBase.OnItemCheck(e)
            CType(Items(e.Index), Resource).Visible = e.NewValue = CheckState.Checked
            If ctl Is Nothing Then Return
            If ctl.IsHandleCreated Then ctl.BeginInvoke(New Action(AddressOf ctl.RefreshView)) Else ctl.RefreshView()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
    ' A button edit whose button drops down the resources check list.
    Public Class ResourcesPopupCheckedListBoxControl
        Inherits ButtonEdit
        Public ReadOnly Property ResourcesCheckedListBoxControl As New ResourcesCheckedListBoxControl
        Public Sub New()
            AddHandler ButtonClick, Sub()
                                        ResourcesCheckedListBoxControl.Fill()
                                        Dim host As New ToolStripControlHost(ResourcesCheckedListBoxControl) With {.AutoSize = False, .Size = New Size(Math.Max(Width, 200), 150)}
                                        Dim dd As New ToolStripDropDown
                                        dd.Items.Add(host)
                                        AddHandler dd.Closed, Sub() dd.Items.Remove(host)
                                        dd.Show(Me, New Point(0, Height))
                                    End Sub
        End Sub
        Public Property SchedulerControl As SchedulerControl
            Get
                Return ResourcesCheckedListBoxControl.SchedulerControl
            End Get
            Set(v As SchedulerControl)
                ResourcesCheckedListBoxControl.SchedulerControl = v
            End Set
        End Property
    End Class

    ' Seven day check boxes for a WeekDays value.
    Public Class WeekDaysCheckEdit
        Inherits XtraUserControl
        Implements ISupportInitialize
        Private ReadOnly boxes As New List(Of CheckBox)
        Public Event WeekDaysChanged As EventHandler
        Public Sub New()
            Dim panel As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .WrapContents = False, .BackColor = Color.Transparent}
            Dim first = CInt(Globalization.CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek)
            For k = 0 To 6
                Dim d = CType((first + k) Mod 7, DayOfWeek)
                Dim cb As New CheckBox With {.Text = Globalization.CultureInfo.CurrentCulture.DateTimeFormat.GetDayName(d), .Tag = CType(1 << CInt(d), WeekDays), .AutoSize = True}
                AddHandler cb.CheckedChanged, Sub() RaiseEvent WeekDaysChanged(Me, EventArgs.Empty)
                boxes.Add(cb) : panel.Controls.Add(cb)
            Next
            Controls.Add(panel)
        End Sub
        Public Property WeekDays As WeekDays
            Get
                Dim w As WeekDays = 0
                For Each b In boxes.Where(Function(x) x.Checked)
                    w = w Or CType(b.Tag, WeekDays)
                Next
                Return w
            End Get
            Set(v As WeekDays)
                For Each b In boxes
                    b.Checked = (v And CType(b.Tag, WeekDays)) <> 0
                Next
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
