' Stand-in for DevExpress.Xpo.Metadata: class and member metadata read from the persistent classes by reflection.
Imports System.Reflection

Namespace DevExpress.Xpo.Metadata

    Public Class XPMemberInfo
        Public ReadOnly Property Owner As XPClassInfo
        Public ReadOnly Property Name As String
        Public ReadOnly Property MappingField As String
        Public ReadOnly Property MemberType As Type
        Public ReadOnly Property IsPersistent As Boolean
        Public ReadOnly Property IsAssociationList As Boolean
        Public ReadOnly Property IsAggregated As Boolean
        Public ReadOnly Property IsReadOnly As Boolean
        Public Property IsKey As Boolean
        Friend AutoGenerate As Boolean
        Friend AssociationName As String
        Friend ElementType As Type
        Friend Indexed As IndexedAttribute
        Private ReadOnly _prop As PropertyInfo
        Private ReadOnly _field As FieldInfo

        Friend Sub New(ByVal owner As XPClassInfo, ByVal m As MemberInfo)
            Me.Owner = owner : Name = m.Name
            _prop = TryCast(m, PropertyInfo) : _field = TryCast(m, FieldInfo)
            MemberType = If(_prop IsNot Nothing, _prop.PropertyType, _field.FieldType)
            IsReadOnly = _prop IsNot Nothing AndAlso _prop.GetSetMethod(True) Is Nothing
            Dim pa = m.GetCustomAttribute(Of PersistentAttribute)()
            MappingField = If(pa IsNot Nothing AndAlso pa.MapTo IsNot Nothing, pa.MapTo, Name)
            Dim ka = m.GetCustomAttribute(Of KeyAttribute)()
            If ka IsNot Nothing Then IsKey = True : AutoGenerate = ka.AutoGenerate
            Dim aa = m.GetCustomAttribute(Of AssociationAttribute)()
            If aa IsNot Nothing Then AssociationName = If(aa.Name, "") : ElementType = aa.ElementType
            IsAggregated = m.GetCustomAttribute(Of AggregatedAttribute)() IsNot Nothing
            Indexed = m.GetCustomAttribute(Of IndexedAttribute)()
            If GetType(XPBaseCollection).IsAssignableFrom(MemberType) Then
                IsAssociationList = aa IsNot Nothing
                If ElementType Is Nothing AndAlso MemberType.IsGenericType Then ElementType = MemberType.GetGenericArguments()(0)
            ElseIf m.GetCustomAttribute(Of NonPersistentAttribute)() Is Nothing AndAlso (Not IsReadOnly OrElse pa IsNot Nothing) Then
                IsPersistent = IsSimple(MemberType) OrElse GetType(PersistentBase).IsAssignableFrom(MemberType)
            End If
        End Sub

        Friend Shared Function IsSimple(ByVal t As Type) As Boolean
            t = If(Nullable.GetUnderlyingType(t), t)
            Return t.IsPrimitive OrElse t.IsEnum OrElse t Is GetType(String) OrElse t Is GetType(Decimal) OrElse t Is GetType(DateTime) OrElse t Is GetType(Guid) OrElse
                t Is GetType(TimeSpan) OrElse t Is GetType(Byte()) OrElse t Is GetType(Color) OrElse GetType(Image).IsAssignableFrom(t)
        End Function

        Public ReadOnly Property ReferenceType As XPClassInfo
            Get
                If Not GetType(PersistentBase).IsAssignableFrom(MemberType) Then Return Nothing
                Return XPClassInfo.Of(MemberType)
            End Get
        End Property

        Private _back As XPMemberInfo, _backDone As Boolean

        ''' For an association collection: the reference member of its element class that points back at the owner.
        Friend Function BackReference() As XPMemberInfo
            If Not _backDone AndAlso ElementType IsNot Nothing Then
                Dim refs = XPClassInfo.Of(ElementType).PersistentProperties.Where(Function(x) x.ReferenceType IsNot Nothing AndAlso x.MemberType.IsAssignableFrom(Owner.ClassType)).ToList()
                _back = If(refs.FirstOrDefault(Function(x) x.AssociationName IsNot Nothing AndAlso x.AssociationName = AssociationName), If(refs.Count = 1, refs(0), Nothing))
                _backDone = True
            End If
            Return _back
        End Function

        Public Function GetValue(ByVal obj As Object) As Object
            Return If(_prop IsNot Nothing, _prop.GetValue(obj, Nothing), _field.GetValue(obj))
        End Function

        Public Sub SetValue(ByVal obj As Object, ByVal value As Object)
            value = XPClassInfo.ChangeType(value, MemberType)
            If _prop IsNot Nothing Then _prop.SetValue(obj, value, Nothing) Else _field.SetValue(obj, value)
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    Public Class XPClassInfo
        ''' <summary>
        ''' One XPClassInfo per type is shared by every dictionary through this cache. In XPO, each
        ''' XPDictionary builds and owns its own class infos.
        ''' </summary>
        Private Shared ReadOnly Cache As New Dictionary(Of Type, XPClassInfo)
        Public ReadOnly Property ClassType As Type
        Public ReadOnly Property TableName As String
        Public ReadOnly Property Members As New List(Of XPMemberInfo)
        Public ReadOnly Property KeyProperty As XPMemberInfo
        Public ReadOnly Property IsPersistent As Boolean
        Public ReadOnly Property OptimisticLocking As Boolean
        Friend ReadOnly DeferredDeletion As Boolean
        Private ReadOnly _byName As New Dictionary(Of String, XPMemberInfo)(StringComparer.OrdinalIgnoreCase)

        Friend Shared Function [Of](ByVal t As Type) As XPClassInfo
            SyncLock Cache
                Dim ci As XPClassInfo = Nothing
                If Not Cache.TryGetValue(t, ci) Then
                    ci = New XPClassInfo(t)
                    Cache(t) = ci
                End If
                Return ci
            End SyncLock
        End Function

        Private Sub New(ByVal t As Type)
            ClassType = t
            Dim pa = t.GetCustomAttribute(Of PersistentAttribute)(False)
            TableName = If(pa IsNot Nothing AndAlso pa.MapTo IsNot Nothing, pa.MapTo, t.Name)
            IsPersistent = t.GetCustomAttribute(Of NonPersistentAttribute)(False) Is Nothing AndAlso Not t.IsAbstract
            Dim lockDefault = GetType(XPBaseObject).IsAssignableFrom(t)
            Dim ol = t.GetCustomAttribute(Of OptimisticLockingAttribute)(True)
            OptimisticLocking = If(ol IsNot Nothing, ol.Enabled, lockDefault)
            Dim dd = t.GetCustomAttribute(Of DeferredDeletionAttribute)(True)
            DeferredDeletion = If(dd IsNot Nothing, dd.Enabled, GetType(XPCustomObject).IsAssignableFrom(t))
            Dim xpoAsm = GetType(PersistentBase).Assembly
            For Each p In t.GetProperties(BindingFlags.Public Or BindingFlags.Instance)
                If p.GetIndexParameters().Length > 0 OrElse _byName.ContainsKey(p.Name) Then Continue For
                If p.DeclaringType.Assembly Is xpoAsm AndAlso p.Name <> "Oid" Then Continue For
                Add(New XPMemberInfo(Me, p))
            Next
            Dim bt = t
            While bt IsNot Nothing AndAlso bt.Assembly IsNot xpoAsm
                For Each f In bt.GetFields(BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
                    If f.GetCustomAttribute(Of PersistentAttribute)() IsNot Nothing AndAlso Not _byName.ContainsKey(f.Name) Then Add(New XPMemberInfo(Me, f))
                Next
                bt = bt.BaseType
            End While
            KeyProperty = Members.FirstOrDefault(Function(m) m.IsKey)
            If KeyProperty Is Nothing Then
                KeyProperty = FindMember("Oid")
                If KeyProperty IsNot Nothing Then KeyProperty.IsKey = True : KeyProperty.AutoGenerate = True
            End If
        End Sub

        Private Sub Add(ByVal m As XPMemberInfo)
            Members.Add(m)
            _byName(m.Name) = m
        End Sub

        Public ReadOnly Property FullName As String
            Get
                Return ClassType.FullName
            End Get
        End Property

        Public ReadOnly Property PersistentProperties As IEnumerable(Of XPMemberInfo)
            Get
                Return Members.Where(Function(m) m.IsPersistent)
            End Get
        End Property

        Public ReadOnly Property CollectionProperties As IEnumerable(Of XPMemberInfo)
            Get
                Return Members.Where(Function(m) m.IsAssociationList)
            End Get
        End Property

        Public Function FindMember(ByVal name As String) As XPMemberInfo
            Dim m As XPMemberInfo = Nothing
            _byName.TryGetValue(name, m)
            Return m
        End Function

        Public Function GetMember(ByVal name As String) As XPMemberInfo
            Dim m = FindMember(name)
            If m Is Nothing Then Throw New Exceptions.PropertyMissingException(ClassType.FullName, name)
            Return m
        End Function

        Friend ReadOnly Property Key As XPMemberInfo
            Get
                If KeyProperty Is Nothing Then Throw New Exceptions.KeyPropertyAbsentException(ClassType.FullName)
                Return KeyProperty
            End Get
        End Property

        Public Function CreateNewObject(ByVal session As Session) As Object
            Return Activator.CreateInstance(ClassType, BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, New Object() {session}, Nothing)
        End Function

        Friend Shared Function ChangeType(ByVal value As Object, ByVal t As Type) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return Nothing
            If t.IsInstanceOfType(value) Then Return value
            Dim u = If(Nullable.GetUnderlyingType(t), t)
            If u.IsInstanceOfType(value) Then Return value
            If u.IsEnum Then Return [Enum].ToObject(u, Convert.ToInt64(value))
            If u Is GetType(Guid) Then
                If TypeOf value Is Byte() Then Return New Guid(DirectCast(value, Byte()))
                Return New Guid(value.ToString())
            End If
            If u Is GetType(Color) Then Return Color.FromArgb(Convert.ToInt32(value))
            If u Is GetType(TimeSpan) Then Return TimeSpan.FromSeconds(Convert.ToDouble(value))
            If u Is GetType(DateTime) AndAlso TypeOf value Is String Then Return DateTime.Parse(CStr(value), Globalization.CultureInfo.InvariantCulture)
            If u Is GetType(Boolean) AndAlso TypeOf value Is String Then Return CStr(value) <> "0" AndAlso Not String.Equals(CStr(value), "false", StringComparison.OrdinalIgnoreCase)
            If GetType(Image).IsAssignableFrom(u) AndAlso TypeOf value Is Byte() Then Return Image.FromStream(New MemoryStream(DirectCast(value, Byte())))
            If u Is GetType(Byte()) AndAlso TypeOf value Is String Then Return Text.Encoding.UTF8.GetBytes(CStr(value))
            Return Convert.ChangeType(value, u, Globalization.CultureInfo.InvariantCulture)
        End Function

        Public Overrides Function ToString() As String
            Return FullName
        End Function
    End Class

    Public MustInherit Class XPDictionary
        Private ReadOnly _classes As New List(Of XPClassInfo)

        Public Function GetClassInfo(ByVal classType As Type) As XPClassInfo
            Dim ci = XPClassInfo.Of(classType)
            If Not _classes.Contains(ci) Then _classes.Add(ci)
            Return ci
        End Function

        Public Function GetClassInfo(ByVal obj As Object) As XPClassInfo
            Return GetClassInfo(obj.GetType())
        End Function

        Public Sub CollectClassInfos(ByVal ParamArray types() As Type)
            For Each t In types
                GetClassInfo(t)
            Next
        End Sub

        Public ReadOnly Property Classes As ICollection
            Get
                Return _classes
            End Get
        End Property
    End Class

    Public Class ReflectionDictionary
        Inherits XPDictionary
    End Class

End Namespace
