' Stand-in for DevExpress.XtraScheduler storage: SchedulerStorage, appointment and resource storages mapped onto bound objects.
Namespace Global.DevExpress.XtraScheduler

    Friend Class RefComparer
        Implements IEqualityComparer(Of Object)
        Public Overloads Function Equals(x As Object, y As Object) As Boolean Implements IEqualityComparer(Of Object).Equals
            Return x Is y
        End Function
        Public Overloads Function GetHashCode(o As Object) As Integer Implements IEqualityComparer(Of Object).GetHashCode
            Return Runtime.CompilerServices.RuntimeHelpers.GetHashCode(o)
        End Function
    End Class

    ' A value lives in the bound object's mapped property when there is one, else in the object itself.
    Public MustInherit Class PersistentObject
        Friend Source As Object, Store As IMappedStorage, Stored As Boolean, Updating As Integer
        Friend ReadOnly Vals As New Dictionary(Of String, Object)

        Public Function GetSourceObject(storage As SchedulerStorage) As Object
            Return Source
        End Function
        Public Function GetRow(storage As SchedulerStorage) As Object
            Return Source
        End Function

        Private Function Prop(key As String) As PropertyDescriptor
            If Source Is Nothing OrElse Store Is Nothing Then Return Nothing
            Dim m = Store.MemberFor(key)
            If String.IsNullOrEmpty(m) Then Return Nothing
            Return TypeDescriptor.GetProperties(Source).Find(m, True)
        End Function
        Friend Function GetValue(key As String) As Object
            Dim p = Prop(key)
            If p IsNot Nothing Then Return p.GetValue(Source)
            Dim v As Object = Nothing
            Vals.TryGetValue(key, v)
            Return v
        End Function
        Friend Sub SetValue(key As String, v As Object)
            If Object.Equals(GetValue(key), v) Then Return
            If Stored AndAlso Updating = 0 AndAlso Store IsNot Nothing Then
                Store.Change(Me, Sub() Put(key, v))
            Else
                Put(key, v)
            End If
        End Sub
        Friend Sub Put(key As String, v As Object)
            Vals(key) = v
            Dim p = Prop(key), ok As Boolean
            If p Is Nothing OrElse p.IsReadOnly Then Return
            Dim cv = ConvertTo(v, p.PropertyType, ok)
            If ok Then p.SetValue(Source, cv)
        End Sub

        Friend Shared Function ConvertTo(v As Object, t As Type, ByRef ok As Boolean) As Object
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            ok = True
            If v Is Nothing OrElse v Is DBNull.Value Then Return If(u Is t AndAlso t.IsValueType, Activator.CreateInstance(t), Nothing)
            If u.IsInstanceOfType(v) Then Return v
            Try
                If u.IsEnum Then Return [Enum].ToObject(u, v)
                If u Is GetType(Guid) Then Return New Guid(v.ToString())
                If u Is GetType(Color) Then Return Color.FromArgb(CInt(v))
                If TypeOf v Is Color Then v = CType(v, Color).ToArgb()
                If TypeOf v Is [Enum] AndAlso u IsNot GetType(String) Then v = CInt(v)
                If u Is GetType(String) Then Return v.ToString()
                Return Convert.ChangeType(v, u)
            Catch
                ok = False
                Return Nothing
            End Try
        End Function
        Friend Shared Function Cv(Of T)(v As Object) As T
            Dim ok As Boolean, r = ConvertTo(v, GetType(T), ok)
            If ok AndAlso r IsNot Nothing Then Return DirectCast(r, T)
            Return Nothing
        End Function
    End Class

    Friend Interface IMappedStorage
        Function MemberFor(key As String) As String
        Sub Change(o As PersistentObject, action As Action)
    End Interface

    Public MustInherit Class PersistentObjectStorage(Of T As PersistentObject)
        Implements IMappedStorage
        Protected ReadOnly Owner As SchedulerStorage
        Protected ReadOnly List As List(Of T)
        Private map As New Dictionary(Of Object, T)(New RefComparer)
        Private ds As Object, dirty As Boolean = True, syncing As Boolean

        Protected Sub New(owner As SchedulerStorage, list As List(Of T))
            Me.Owner = owner : Me.List = list
        End Sub
        Friend MustOverride Function MemberFor(key As String) As String Implements IMappedStorage.MemberFor
        Protected MustOverride Function Create() As T
        Friend Overridable Sub Change(o As PersistentObject, action As Action) Implements IMappedStorage.Change
            action()
        End Sub

        Public Property DataSource As Object
            Get
                Return ds
            End Get
            Set(v As Object)
                Dim bl = TryCast(ds, IBindingList)
                If bl IsNot Nothing Then RemoveHandler bl.ListChanged, AddressOf OnListChanged
                ds = v : bl = TryCast(v, IBindingList)
                If bl IsNot Nothing Then AddHandler bl.ListChanged, AddressOf OnListChanged
                MarkDirty()
            End Set
        End Property
        Public Property DataMember As String = ""
        Private Sub OnListChanged(sender As Object, e As ListChangedEventArgs)
            If e.ListChangedType = ListChangedType.ItemChanged Then Return
            MarkDirty()
        End Sub
        Friend Sub MarkDirty()
            dirty = True
            If Not syncing Then Owner.NotifyChanged()
        End Sub
        Friend Function SourceList() As IList
            Dim l = ds
            If TypeOf l Is IListSource Then l = CType(l, IListSource).GetList()
            Return TryCast(l, IList)
        End Function

        Friend Sub Sync()
            Dim src = SourceList()
            If syncing OrElse src Is Nothing OrElse (Not dirty AndAlso src.Count = List.Count) Then Return
            dirty = False : syncing = True
            Dim m As New Dictionary(Of Object, T)(New RefComparer), rows = src.Cast(Of Object).ToList()
            syncing = False
            List.Clear()
            For Each row In rows
                If row Is Nothing OrElse m.ContainsKey(row) Then Continue For
                Dim o As T = Nothing
                If Not map.TryGetValue(row, o) Then
                    o = Create() : o.Source = row
                End If
                o.Stored = True : m(row) = o : List.Add(o)
            Next
            For Each o In map.Values
                If Not m.ContainsKey(o.Source) Then o.Stored = False
            Next
            map = m
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Sync()
                Return List.Count
            End Get
        End Property

        ' Stores an object: a new row of the data source takes its values.
        Friend Sub Attach(o As T)
            Sync()
            Dim src = SourceList()
            If src IsNot Nothing Then
                Dim row As Object, bl = TryCast(src, IBindingList)
                If bl IsNot Nothing AndAlso bl.AllowNew Then
                    row = bl.AddNew()
                    Dim can = TryCast(src, ICancelAddNew)
                    If can IsNot Nothing Then can.EndNew(src.IndexOf(row))
                Else
                    Dim ga = src.GetType().GetGenericArguments(), op = src.GetType().GetProperty("ObjectType"), sp = src.GetType().GetProperty("Session")
                    Dim t = If(ga.Length > 0, ga(ga.Length - 1), CType(op?.GetValue(src), Type))
                    row = If(sp IsNot Nothing, Activator.CreateInstance(t, sp.GetValue(src)), Activator.CreateInstance(t))
                    src.Add(row)
                End If
                o.Source = row : map(row) = o
                For Each kv In o.Vals.ToList()
                    o.Put(kv.Key, kv.Value)
                Next
            End If
            o.Store = Me : o.Stored = True
            If Not List.Contains(o) Then List.Add(o)
        End Sub
        Friend Sub Detach(o As T)
            Dim src = SourceList()
            If src IsNot Nothing AndAlso o.Source IsNot Nothing Then
                map.Remove(o.Source)
                If src.Contains(o.Source) Then src.Remove(o.Source)
            End If
            List.Remove(o) : o.Stored = False
        End Sub
    End Class

    Public Class AppointmentMappingInfo
        ''' <summary>
        ''' Mapped member names are plain public fields in this stub, while DevExpress's
        ''' AppointmentMappingInfo exposes them as properties, so code that reflects over the
        ''' mapping's properties finds none here.
        ''' </summary>
        Public AllDay, AppointmentId, Description, [End], Label, Location, RecurrenceInfo, ReminderInfo, ResourceId, Start, Status, Subject, Type As String
    End Class
    Public Class ResourceMappingInfo
        ''' <summary>
        ''' As with the appointment mappings, these are public fields in this stub but properties in
        ''' DevExpress's ResourceMappingInfo.
        ''' </summary>
        Public Caption, Color, Id, Image, ParentId As String
    End Class
    Public Class AppointmentCustomFieldMapping
        Public Property Name As String
        Public Property Member As String
        Public Sub New(name As String, member As String)
            Me.Name = name : Me.Member = member
        End Sub
    End Class
    Public Class AppointmentCustomFieldMappingCollection
        Inherits List(Of AppointmentCustomFieldMapping)
        Public Overloads Sub AddRange(items As AppointmentCustomFieldMapping())
            MyBase.AddRange(items)
        End Sub
    End Class

    Public Class AppointmentStorage
        Inherits PersistentObjectStorage(Of Appointment)
        Public ReadOnly Property Mappings As New AppointmentMappingInfo
        Public ReadOnly Property CustomFieldMappings As New AppointmentCustomFieldMappingCollection
        Public ReadOnly Property Labels As New AppointmentLabelCollection
        Public ReadOnly Property Statuses As New AppointmentStatusCollection
        Friend Sub New(owner As SchedulerStorage)
            MyBase.New(owner, New AppointmentCollection)
        End Sub
        Public ReadOnly Property Items As AppointmentCollection
            Get
                Sync()
                Return CType(List, AppointmentCollection)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Appointment
            Get
                Return Items(index)
            End Get
        End Property
        Friend Overrides Function MemberFor(key As String) As String
            If key.StartsWith("#") Then
                Dim m = CustomFieldMappings.FirstOrDefault(Function(x) x.Name = key.Substring(1))
                Return If(m Is Nothing, Nothing, m.Member)
            End If
            Return CStr(GetType(AppointmentMappingInfo).GetField(key).GetValue(Mappings))
        End Function
        Protected Overrides Function Create() As Appointment
            Return New Appointment(Me)
        End Function
        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Dim a = New Appointment(Me)
            a.Put("Type", type)
            Return a
        End Function
        Public Function Add(apt As Appointment) As Integer
            If apt.Stored OrElse Not Owner.Ask(0, apt) Then Return Items.IndexOf(apt)
            Attach(apt)
            Owner.Tell(0, apt)
            Return List.IndexOf(apt)
        End Function
        Public Sub Remove(apt As Appointment)
            If Not apt.Stored OrElse Not Owner.Ask(2, apt) Then Return
            Detach(apt)
            Owner.Tell(2, apt)
        End Sub
        Friend Overrides Sub Change(o As PersistentObject, action As Action)
            If Not Owner.Ask(1, o) Then Return
            o.Updating += 1
            Try
                action()
            Finally
                o.Updating -= 1
            End Try
            Owner.Tell(1, o)
        End Sub
    End Class

    Public Class ResourceStorage
        Inherits PersistentObjectStorage(Of Resource)
        Public ReadOnly Property Mappings As New ResourceMappingInfo
        Friend Sub New(owner As SchedulerStorage)
            MyBase.New(owner, New ResourceCollection)
        End Sub
        Public ReadOnly Property Items As ResourceCollection
            Get
                Sync()
                Return CType(List, ResourceCollection)
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As Resource
            Get
                Return Items(index)
            End Get
        End Property
        Public Function GetResourceById(id As Object) As Resource
            Return Items.FirstOrDefault(Function(r) Object.Equals(r.Id, id))
        End Function
        Friend Overrides Function MemberFor(key As String) As String
            Return CStr(GetType(ResourceMappingInfo).GetField(key).GetValue(Mappings))
        End Function
        Protected Overrides Function Create() As Resource
            Return New Resource With {.Store = Me}
        End Function
        ''' <summary>
        ''' Adds the resource without raising any inserting or inserted event. DevExpress's
        ''' SchedulerStorage raises ResourceInserting first, and a handler can cancel the add there.
        ''' It then raises ResourcesInserted afterwards.
        ''' </summary>
        Public Sub Add(r As Resource)
            r.Store = Me : Attach(r)
            Owner.NotifyChanged()
        End Sub
    End Class

    Public Class SchedulerStorage
        Inherits Component
        Implements ISupportInitialize
        Public ReadOnly Property Appointments As AppointmentStorage
        Public ReadOnly Property Resources As ResourceStorage
        Public Event AppointmentInserting As PersistentObjectCancelEventHandler
        Public Event AppointmentChanging As PersistentObjectCancelEventHandler
        Public Event AppointmentDeleting As PersistentObjectCancelEventHandler
        Public Event AppointmentsInserted As PersistentObjectsEventHandler
        Public Event AppointmentsChanged As PersistentObjectsEventHandler
        Public Event AppointmentsDeleted As PersistentObjectsEventHandler
        Friend Event DataChanged As EventHandler
        Private initCount As Integer

        Public Sub New()
            Appointments = New AppointmentStorage(Me) : Resources = New ResourceStorage(Me)
        End Sub
        Public Sub New(container As IContainer)
            Me.New()
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount -= 1 : NotifyChanged()
        End Sub
        Public Sub BeginUpdate()
            initCount += 1
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub
        Friend Sub NotifyChanged()
            If initCount <= 0 Then RaiseEvent DataChanged(Me, EventArgs.Empty)
        End Sub
        Public Sub RefreshData()
            Appointments.MarkDirty() : Resources.MarkDirty()
        End Sub
        Public Function CreateAppointment(type As AppointmentType) As Appointment
            Return Appointments.CreateAppointment(type)
        End Function
        Public Sub SetAppointmentId(apt As Appointment, id As Object)
            apt.Put("AppointmentId", id)
        End Sub
        Public Function GetAppointmentById(id As Object) As Appointment
            Return Appointments.Items.FirstOrDefault(Function(a) Object.Equals(a.Id, id))
        End Function

        ' 0 insert, 1 change, 2 delete
        Friend Function Ask(kind As Integer, o As PersistentObject) As Boolean
            Dim e As New PersistentObjectCancelEventArgs(o)
            Select Case kind
                Case 0 : RaiseEvent AppointmentInserting(Me, e)
                Case 1 : RaiseEvent AppointmentChanging(Me, e)
                Case Else : RaiseEvent AppointmentDeleting(Me, e)
            End Select
            Return Not e.Cancel
        End Function
        Friend Sub Tell(kind As Integer, o As PersistentObject)
            Dim e As New PersistentObjectsEventArgs(o)
            Select Case kind
                Case 0 : RaiseEvent AppointmentsInserted(Me, e)
                Case 1 : RaiseEvent AppointmentsChanged(Me, e)
                Case Else : RaiseEvent AppointmentsDeleted(Me, e)
            End Select
            NotifyChanged()
        End Sub
    End Class
End Namespace
