' Stand-in for DevExpress.XtraScheduler Appointment, Resource, labels and statuses.
Namespace Global.DevExpress.XtraScheduler

    Public Class Appointment
        Inherits PersistentObject
        Public ReadOnly Property CustomFields As CustomFieldCollection

        Friend Sub New(store As AppointmentStorage)
            Me.Store = store : CustomFields = New CustomFieldCollection(Me)
        End Sub
        Private Function D(key As String) As Date
            Return Cv(Of Date)(GetValue(key))
        End Function
        Private Function I(key As String) As Integer
            Return Cv(Of Integer)(GetValue(key))
        End Function
        Private Function S(key As String) As String
            Return Cv(Of String)(GetValue(key))
        End Function

        Public ReadOnly Property Id As Object
            Get
                Return GetValue("AppointmentId")
            End Get
        End Property
        Public Property Start As Date
            Get
                Return D("Start")
            End Get
            Set(v As Date)
                Dim len = Duration
                If Stored AndAlso Updating = 0 Then
                    Store.Change(Me, Sub()
                                         Put("Start", v) : Put("End", v + len)
                                     End Sub)
                Else
                    Put("Start", v) : Put("End", v + len)
                End If
            End Set
        End Property
        Public Property [End] As Date
            Get
                Dim e = D("End")
                Return If(e < Start, Start, e)
            End Get
            Set(v As Date)
                SetValue("End", v)
            End Set
        End Property
        Public Property Duration As TimeSpan
            Get
                Return [End] - Start
            End Get
            Set(v As TimeSpan)
                [End] = Start + v
            End Set
        End Property
        Public Property Subject As String
            Get
                Return S("Subject")
            End Get
            Set(v As String)
                SetValue("Subject", v)
            End Set
        End Property
        Public Property Description As String
            Get
                Return S("Description")
            End Get
            Set(v As String)
                SetValue("Description", v)
            End Set
        End Property
        Public Property Location As String
            Get
                Return S("Location")
            End Get
            Set(v As String)
                SetValue("Location", v)
            End Set
        End Property
        Public Property AllDay As Boolean
            Get
                Return Cv(Of Boolean)(GetValue("AllDay"))
            End Get
            Set(v As Boolean)
                SetValue("AllDay", v)
            End Set
        End Property
        Public Property LabelId As Integer
            Get
                Return I("Label")
            End Get
            Set(v As Integer)
                SetValue("Label", v)
            End Set
        End Property
        Public Property StatusId As Integer
            Get
                Return I("Status")
            End Get
            Set(v As Integer)
                SetValue("Status", v)
            End Set
        End Property
        Public Property ResourceId As Object
            Get
                Return GetValue("ResourceId")
            End Get
            Set(v As Object)
                SetValue("ResourceId", v)
            End Set
        End Property
        Public ReadOnly Property Type As AppointmentType
            Get
                Return CType(I("Type"), AppointmentType)
            End Get
        End Property
        Public Property RecurrenceInfo As String
            Get
                Return S("RecurrenceInfo")
            End Get
            Set(v As String)
                SetValue("RecurrenceInfo", v)
            End Set
        End Property
        Public Property ReminderInfo As String
            Get
                Return S("ReminderInfo")
            End Get
            Set(v As String)
                SetValue("ReminderInfo", v)
            End Set
        End Property
        Public ReadOnly Property IsRecurring As Boolean
            Get
                Return Type <> AppointmentType.Normal
            End Get
        End Property
        ' Recurrence series are not expanded by this stand-in: an appointment is its own pattern only when its type says so.
        Public ReadOnly Property RecurrencePattern As Appointment
            Get
                Return If(Type = AppointmentType.Pattern, Me, Nothing)
            End Get
        End Property

        Public Sub Delete()
            Dim st = TryCast(Store, AppointmentStorage)
            If st IsNot Nothing Then st.Remove(Me)
        End Sub
        Friend Shared ReadOnly Keys As String() = {"Start", "End", "Subject", "Description", "Location", "AllDay", "Label", "Status", "ResourceId", "Type", "RecurrenceInfo", "ReminderInfo", "AppointmentId"}
        Friend Function AllKeys() As IEnumerable(Of String)
            Dim st = TryCast(Store, AppointmentStorage)
            Dim cf = Vals.Keys.Where(Function(k) k.StartsWith("#"))
            If st IsNot Nothing Then cf = cf.Union(st.CustomFieldMappings.Select(Function(m) "#" & m.Name))
            Return Keys.Concat(cf.ToList())
        End Function
        Public Function Copy() As Appointment
            Dim a As New Appointment(CType(Store, AppointmentStorage))
            For Each k In AllKeys()
                a.Put(k, GetValue(k))
            Next
            Return a
        End Function
        ' Copies every value of another appointment, as one change of a stored appointment.
        Friend Sub Assign(from As Appointment)
            Dim apply = Sub()
                            For Each k In from.AllKeys().Where(Function(x) x <> "AppointmentId" OrElse from.Id IsNot Nothing)
                                Put(k, from.GetValue(k))
                            Next
                        End Sub
            If Stored AndAlso Updating = 0 Then Store.Change(Me, apply) Else apply()
        End Sub
        Public Overrides Function ToString() As String
            Return Start.ToString("g") & " " & Subject
        End Function
    End Class

    Public Class CustomFieldCollection
        Private ReadOnly owner As PersistentObject
        Friend Sub New(o As PersistentObject)
            owner = o
        End Sub
        Default Public Property Item(name As String) As Object
            Get
                Return owner.GetValue("#" & name)
            End Get
            Set(v As Object)
                owner.SetValue("#" & name, v)
            End Set
        End Property
    End Class

    Public Class Resource
        Inherits PersistentObject
        Public Property Visible As Boolean = True
        Public ReadOnly Property Id As Object
            Get
                Return GetValue("Id")
            End Get
        End Property
        Public Property Caption As String
            Get
                Return Cv(Of String)(GetValue("Caption"))
            End Get
            Set(v As String)
                SetValue("Caption", v)
            End Set
        End Property
        Public Property Color As Color
            Get
                Return Cv(Of Color)(GetValue("Color"))
            End Get
            Set(v As Color)
                SetValue("Color", v)
            End Set
        End Property
        Public Property Image As Image
            Get
                Dim v = GetValue("Image")
                If TypeOf v Is Byte() Then
                    Try
                        Return Image.FromStream(New MemoryStream(CType(v, Byte())))
                    Catch
                    End Try
                End If
                Return TryCast(v, Image)
            End Get
            Set(v As Image)
                SetValue("Image", v)
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return If(Caption, "")
        End Function
    End Class

    Public Class AppointmentLabel
        Public Property Color As Color
        Public Property DisplayName As String
        Public Property MenuCaption As String
        Public Sub New(color As Color, displayName As String)
            Me.Color = color : Me.DisplayName = displayName : MenuCaption = displayName
        End Sub
        Public Overrides Function ToString() As String
            Return DisplayName
        End Function
    End Class
    Public Class AppointmentStatus
        Public Property Type As AppointmentStatusType
        Public Property Color As Color
        Public Property DisplayName As String
        Public Sub New(type As AppointmentStatusType, color As Color, displayName As String)
            Me.Type = type : Me.Color = color : Me.DisplayName = displayName
        End Sub
        Public Overrides Function ToString() As String
            Return DisplayName
        End Function
    End Class
    Public Class AppointmentLabelCollection
        Inherits List(Of AppointmentLabel)
        Public Sub New()
            Dim n = {"None", "Important", "Business", "Personal", "Vacation", "Must Attend", "Travel Required", "Needs Preparation", "Birthday", "Anniversary", "Phone Call"}
            Dim c = {Color.White, Color.FromArgb(255, 194, 190), Color.FromArgb(168, 213, 255), Color.FromArgb(193, 244, 156), Color.FromArgb(243, 228, 199), Color.FromArgb(244, 206, 147),
                     Color.FromArgb(199, 244, 255), Color.FromArgb(207, 219, 152), Color.FromArgb(224, 207, 233), Color.FromArgb(141, 233, 223), Color.FromArgb(255, 247, 165)}
            For k = 0 To n.Length - 1
                Add(New AppointmentLabel(c(k), n(k)))
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(index As Integer) As AppointmentLabel
            Get
                ' In this stub an index outside the list gives the first label, "None", unlike the
                ' DevExpress collection, which throws for an index out of range.
                Return If(index >= 0 AndAlso index < Count, MyBase.Item(index), MyBase.Item(0))
            End Get
        End Property
    End Class
    Public Class AppointmentStatusCollection
        Inherits List(Of AppointmentStatus)
        Public Sub New()
            Add(New AppointmentStatus(AppointmentStatusType.Free, Color.White, "Free"))
            Add(New AppointmentStatus(AppointmentStatusType.Tentative, Color.LightBlue, "Tentative"))
            Add(New AppointmentStatus(AppointmentStatusType.Busy, Color.Blue, "Busy"))
            Add(New AppointmentStatus(AppointmentStatusType.OutOfOffice, Color.Purple, "Out Of Office"))
            Add(New AppointmentStatus(AppointmentStatusType.WorkingElsewhere, Color.Gray, "Working Elsewhere"))
        End Sub
        Default Public Overloads ReadOnly Property Item(index As Integer) As AppointmentStatus
            Get
                ' As with labels, this stub gives the first status, "Free", for an index outside
                ' the list, where DevExpress throws for an index out of range.
                Return If(index >= 0 AndAlso index < Count, MyBase.Item(index), MyBase.Item(0))
            End Get
        End Property
    End Class
End Namespace
