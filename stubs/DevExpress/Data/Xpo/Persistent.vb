' Stand-in for the DevExpress.Xpo persistent base classes (PersistentBase, XPBaseObject, XPCustomObject, XPObject).
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Public Class ObjectChangeEventArgs
        Inherits EventArgs
        ''' <summary>
        ''' This stub's event arguments carry only the property name and the old and new values.
        ''' XPO's ObjectChangeEventArgs also carries the reason for the change.
        ''' </summary>
        Public ReadOnly Property PropertyName As String
        Public ReadOnly Property OldValue As Object
        Public ReadOnly Property NewValue As Object
        Public Sub New(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
            Me.PropertyName = propertyName : Me.OldValue = oldValue : Me.NewValue = newValue
        End Sub
    End Class

    Public Delegate Sub ObjectChangeEventHandler(ByVal sender As Object, ByVal e As ObjectChangeEventArgs)

    Public MustInherit Class PersistentBase
        Implements INotifyPropertyChanged
        Private ReadOnly _session As Session
        Private _classInfo As XPClassInfo
        Private _values As Dictionary(Of String, Object)
        Private _collections As Dictionary(Of String, XPBaseCollection)
        Friend IsNew As Boolean = True
        Friend IsDeletedFlag As Boolean
        Friend Loading As Integer
        Friend LockValue As Integer?
        Public Event Changed As ObjectChangeEventHandler
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        Protected Sub New()
            Me.New(CType(Nothing, Session))
        End Sub

        Protected Sub New(ByVal session As Session)
            _session = If(session, XpoDefault.Session)
            If _session.CreatingForLoad Then
                _session.CreatingForLoad = False
                IsNew = False
            Else
                _session.RegisterNew(Me)
                AfterConstruction()
            End If
        End Sub

        Protected Sub New(ByVal session As Session, ByVal classInfo As XPClassInfo)
            Me.New(session)
            _classInfo = classInfo
        End Sub

        <Browsable(False)>
        Public ReadOnly Property Session As Session
            Get
                Return _session
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property ClassInfo As XPClassInfo
            Get
                If _classInfo Is Nothing Then _classInfo = XPClassInfo.Of(Me.GetType())
                Return _classInfo
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property IsLoading As Boolean
            Get
                Return Loading > 0
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property IsDeleted As Boolean
            Get
                Return IsDeletedFlag
            End Get
        End Property

        <Browsable(False)>
        Public ReadOnly Property This As Object
            Get
                Return Me
            End Get
        End Property

        Friend ReadOnly Property KeyValue As Object
            Get
                Dim k = ClassInfo.KeyProperty
                Return If(k Is Nothing, Nothing, k.GetValue(Me))
            End Get
        End Property

        Friend Sub SetKey(ByVal key As Object)
            Loading += 1
            Try
                ClassInfo.Key.SetValue(Me, key)
            Finally
                Loading -= 1
            End Try
        End Sub

        Public Overridable Sub AfterConstruction()
        End Sub
        Protected Friend Overridable Sub OnSaving()
        End Sub
        Protected Friend Overridable Sub OnSaved()
        End Sub
        Protected Friend Overridable Sub OnDeleting()
        End Sub
        Protected Friend Overridable Sub OnDeleted()
        End Sub
        Protected Friend Overridable Sub OnLoaded()
        End Sub

        Protected Friend Overridable Sub OnChanged(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
            If IsLoading Then Return
            _session.ObjectChanged(Me)
            RaiseEvent Changed(Me, New ObjectChangeEventArgs(propertyName, oldValue, newValue))
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs(propertyName))
        End Sub

        Protected Function SetPropertyValue(Of T)(ByVal propertyName As String, ByRef propertyValueHolder As T, ByVal newValue As T) As Boolean
            Dim old = propertyValueHolder
            If Equals(old, newValue) Then Return False
            propertyValueHolder = newValue
            If IsLoading Then Return True
            SyncAssociation(propertyName, old, newValue)
            OnChanged(propertyName, old, newValue)
            Return True
        End Function

        Protected Function SetPropertyValue(ByVal propertyName As String, ByVal newValue As Object) As Boolean
            If _values Is Nothing Then _values = New Dictionary(Of String, Object)
            Dim old = GetPropertyValue(propertyName)
            If Equals(old, newValue) Then Return False
            _values(propertyName) = newValue
            If IsLoading Then Return True
            SyncAssociation(propertyName, old, newValue)
            OnChanged(propertyName, old, newValue)
            Return True
        End Function

        Protected Function GetPropertyValue(ByVal propertyName As String) As Object
            Dim v As Object = Nothing
            If _values IsNot Nothing Then _values.TryGetValue(propertyName, v)
            Return v
        End Function

        Protected Function GetPropertyValue(Of T)(ByVal propertyName As String) As T
            Dim v = GetPropertyValue(propertyName)
            Return If(v Is Nothing, Nothing, CType(v, T))
        End Function

        Public Function GetMemberValue(ByVal propertyName As String) As Object
            Return ClassInfo.GetMember(propertyName).GetValue(Me)
        End Function

        Private Sub SyncAssociation(ByVal propertyName As String, ByVal oldValue As Object, ByVal newValue As Object)
            If Not (TypeOf oldValue Is PersistentBase OrElse TypeOf newValue Is PersistentBase) Then Return
            Dim m = ClassInfo.FindMember(propertyName)
            If m Is Nothing OrElse m.ReferenceType Is Nothing Then Return
            If oldValue IsNot Nothing Then DirectCast(oldValue, PersistentBase).AssociationChanged(m, Me, False)
            If newValue IsNot Nothing Then DirectCast(newValue, PersistentBase).AssociationChanged(m, Me, True)
        End Sub

        ''' Keeps this owner's loaded association collection in step when a child's reference changes.
        Friend Sub AssociationChanged(ByVal reference As XPMemberInfo, ByVal child As PersistentBase, ByVal added As Boolean)
            If _collections Is Nothing Then Return
            For Each kv In _collections
                Dim m = ClassInfo.FindMember(kv.Key)
                If m IsNot Nothing AndAlso m.BackReference() Is reference Then kv.Value.AssociationSync(child, added)
            Next
        End Sub

        Protected Function GetCollection(Of T)(ByVal propertyName As String) As XPCollection(Of T)
            Return DirectCast(GetCollectionCore(propertyName, Function() New XPCollection(Of T)(Me, propertyName)), XPCollection(Of T))
        End Function

        Protected Function GetCollection(ByVal propertyName As String) As XPCollection
            Return DirectCast(GetCollectionCore(propertyName, Function() New XPCollection(Me, propertyName)), XPCollection)
        End Function

        Private Function GetCollectionCore(ByVal propertyName As String, ByVal create As Func(Of XPBaseCollection)) As XPBaseCollection
            If _collections Is Nothing Then _collections = New Dictionary(Of String, XPBaseCollection)(StringComparer.OrdinalIgnoreCase)
            Dim c As XPBaseCollection = Nothing
            If Not _collections.TryGetValue(propertyName, c) Then
                c = create()
                _collections(propertyName) = c
            End If
            Return c
        End Function

        Public Overridable Sub Save()
            _session.Save(Me)
        End Sub

        Public Overridable Sub Delete()
            _session.Delete(Me)
        End Sub

        Public Overridable Sub Reload()
            _session.Reload(Me)
        End Sub
    End Class

    <NonPersistent>
    Public MustInherit Class XPBaseObject
        Inherits PersistentBase
        Implements IEditableObject
        Private Sub BeginEdit() Implements IEditableObject.BeginEdit
        End Sub
        Private Sub CancelEdit() Implements IEditableObject.CancelEdit
        End Sub
        ' As XPO: a row edited through a binding is saved when the edit ends.
        Private Sub EndEdit() Implements IEditableObject.EndEdit
            If Session IsNot Nothing AndAlso Not IsDeleted Then Save()
        End Sub
        Protected Sub New()
        End Sub
        Protected Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Protected Sub New(ByVal session As Session, ByVal classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub
    End Class

    <NonPersistent>
    Public MustInherit Class XPCustomObject
        Inherits XPBaseObject
        Protected Sub New()
        End Sub
        Protected Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Protected Sub New(ByVal session As Session, ByVal classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub
    End Class

    <NonPersistent>
    Public MustInherit Class XPObject
        Inherits XPCustomObject
        Private _oid As Integer = -1
        Protected Sub New()
        End Sub
        Protected Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub
        Protected Sub New(ByVal session As Session, ByVal classInfo As XPClassInfo)
            MyBase.New(session, classInfo)
        End Sub
        <Key(True)>
        Public Property Oid As Integer
            Get
                Return _oid
            End Get
            Set(ByVal value As Integer)
                SetPropertyValue("Oid", _oid, value)
            End Set
        End Property
    End Class

End Namespace
