' Stand-in for the DevExpress.Xpo collections (XPCollection, XPView, XPDataView, XPServerCollectionSource, XPQuery) with WinForms data binding.
Imports System.Collections.ObjectModel
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Public Delegate Sub AsyncLoadObjectsCallback(ByVal result As ICollection(), ByVal ex As Exception)

    Public Enum SortDirection
        None
        Ascending
        Descending
    End Enum

    Public Class SortProperty
        Public Property [Property] As CriteriaOperator
        Public Property Direction As SortingDirection
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String, ByVal direction As SortingDirection)
            Me.PropertyName = propertyName : Me.Direction = direction
        End Sub
        Public Sub New(ByVal [property] As CriteriaOperator, ByVal direction As SortingDirection)
            Me.Property = [property] : Me.Direction = direction
        End Sub
        Public Property PropertyName As String
            Get
                Return If(TypeOf [Property] Is OperandProperty, DirectCast([Property], OperandProperty).PropertyName, CriteriaOperator.ToString([Property]))
            End Get
            Set(ByVal value As String)
                [Property] = XpoUtil.ParseMember(value)
            End Set
        End Property
    End Class

    Public Class SortingCollection
        Inherits Collection(Of SortProperty)
        Friend OnChange As Action
        Public Sub New()
        End Sub
        Public Sub New(ByVal ParamArray sortProperties() As SortProperty)
            AddRange(sortProperties)
        End Sub
        Public Sub AddRange(ByVal sortProperties() As SortProperty)
            For Each s In sortProperties
                Add(s)
            Next
        End Sub
        Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As SortProperty)
            MyBase.InsertItem(index, item)
            OnChange?.Invoke()
        End Sub
        Protected Overrides Sub RemoveItem(ByVal index As Integer)
            MyBase.RemoveItem(index)
            OnChange?.Invoke()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            OnChange?.Invoke()
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpo.Helpers

    ''' Binding support shared by the XPO lists: IBindingList and ITypedList over a list of rows.
    Public MustInherit Class BindingListBase
        Inherits Component
        Implements IBindingList, ITypedList, ICancelAddNew, ISupportInitialize
        Public Event ListChanged As ListChangedEventHandler Implements IBindingList.ListChanged
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Friend MustOverride Function Rows() As IList
        Friend MustOverride Function Props() As PropertyDescriptorCollection

        Protected Sub RaiseListChanged(ByVal type As ListChangedType, ByVal index As Integer)
            RaiseEvent ListChanged(Me, New ListChangedEventArgs(type, index))
        End Sub

        Public ReadOnly Property Count As Integer Implements ICollection.Count
            Get
                Return Rows().Count
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return New ArrayList(Rows()).GetEnumerator()
        End Function

        Public Function IndexOf(ByVal value As Object) As Integer Implements IList.IndexOf
            Return Rows().IndexOf(value)
        End Function

        Public Function Contains(ByVal value As Object) As Boolean Implements IList.Contains
            Return Rows().Contains(value)
        End Function

        Private Property IList_Item(ByVal index As Integer) As Object Implements IList.Item
            Get
                Return Rows()(index)
            End Get
            Set(ByVal value As Object)
                Throw New NotSupportedException()
            End Set
        End Property

        Friend Overridable Function AddCore(ByVal value As Object) As Integer
            Throw New NotSupportedException()
        End Function
        Friend Overridable Sub RemoveCore(ByVal value As Object)
            Throw New NotSupportedException()
        End Sub
        Friend Overridable Function NewCore() As Object
            Throw New NotSupportedException()
        End Function
        Friend Overridable ReadOnly Property Editable As Boolean
            Get
                Return False
            End Get
        End Property

        Private Function IList_Add(ByVal value As Object) As Integer Implements IList.Add
            Return AddCore(value)
        End Function
        Private Sub IList_Remove(ByVal value As Object) Implements IList.Remove
            RemoveCore(value)
        End Sub
        Private Sub IList_RemoveAt(ByVal index As Integer) Implements IList.RemoveAt
            RemoveCore(Rows()(index))
        End Sub
        Private Sub IList_Insert(ByVal index As Integer, ByVal value As Object) Implements IList.Insert
            AddCore(value)
        End Sub
        Private Sub IList_Clear() Implements IList.Clear
            For Each o In New ArrayList(Rows())
                RemoveCore(o)
            Next
        End Sub
        Private ReadOnly Property IsReadOnly As Boolean Implements IList.IsReadOnly
            Get
                Return Not Editable
            End Get
        End Property
        Private ReadOnly Property IsFixedSize As Boolean Implements IList.IsFixedSize
            Get
                Return Not Editable
            End Get
        End Property
        Private Sub CopyTo(ByVal array As Array, ByVal index As Integer) Implements ICollection.CopyTo
            Rows().CopyTo(array, index)
        End Sub
        Private ReadOnly Property IsSynchronized As Boolean Implements ICollection.IsSynchronized
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property SyncRoot As Object Implements ICollection.SyncRoot
            Get
                Return Me
            End Get
        End Property

        Private Function AddNew() As Object Implements IBindingList.AddNew
            Return NewCore()
        End Function
        Private Sub CancelNew(ByVal index As Integer) Implements ICancelAddNew.CancelNew
            If index < 0 OrElse index >= Count Then Return
            Dim o = TryCast(Rows()(index), PersistentBase)
            RemoveCore(Rows()(index))
            If o IsNot Nothing AndAlso o.IsNew Then o.Delete()
        End Sub
        Private Sub EndNew(ByVal index As Integer) Implements ICancelAddNew.EndNew
        End Sub
        Private ReadOnly Property AllowEdit As Boolean Implements IBindingList.AllowEdit
            Get
                Return Editable
            End Get
        End Property
        Private ReadOnly Property AllowNew As Boolean Implements IBindingList.AllowNew
            Get
                Return Editable
            End Get
        End Property
        Private ReadOnly Property AllowRemove As Boolean Implements IBindingList.AllowRemove
            Get
                Return Editable
            End Get
        End Property
        Private Sub AddIndex(ByVal p As PropertyDescriptor) Implements IBindingList.AddIndex
        End Sub
        Private Sub RemoveIndex(ByVal p As PropertyDescriptor) Implements IBindingList.RemoveIndex
        End Sub
        Private Sub ApplySort(ByVal p As PropertyDescriptor, ByVal direction As ListSortDirection) Implements IBindingList.ApplySort
            Throw New NotSupportedException()
        End Sub
        Private Sub RemoveSort() Implements IBindingList.RemoveSort
        End Sub
        Private Function Find(ByVal p As PropertyDescriptor, ByVal key As Object) As Integer Implements IBindingList.Find
            Dim l = Rows()
            For i = 0 To l.Count - 1
                If Equals(p.GetValue(l(i)), key) Then Return i
            Next
            Return -1
        End Function
        Private ReadOnly Property IsSorted As Boolean Implements IBindingList.IsSorted
            Get
                Return False
            End Get
        End Property
        Private ReadOnly Property IBL_SortDirection As ListSortDirection Implements IBindingList.SortDirection
            Get
                Return ListSortDirection.Ascending
            End Get
        End Property
        Private ReadOnly Property IBL_SortProperty As PropertyDescriptor Implements IBindingList.SortProperty
            Get
                Return Nothing
            End Get
        End Property
        Private ReadOnly Property SupportsChangeNotification As Boolean Implements IBindingList.SupportsChangeNotification
            Get
                Return True
            End Get
        End Property
        Private ReadOnly Property SupportsSearching As Boolean Implements IBindingList.SupportsSearching
            Get
                Return True
            End Get
        End Property
        Private ReadOnly Property SupportsSorting As Boolean Implements IBindingList.SupportsSorting
            Get
                Return False
            End Get
        End Property

        Public Function GetItemProperties(ByVal listAccessors() As PropertyDescriptor) As PropertyDescriptorCollection Implements ITypedList.GetItemProperties
            Return Props()
        End Function

        Public Function GetListName(ByVal listAccessors() As PropertyDescriptor) As String Implements ITypedList.GetListName
            Return Me.GetType().Name
        End Function
    End Class

    ''' A property of a row: a path through object properties ("produttore.descrizione"), or a cell of a view row.
    Friend Class PathDescriptor
        Inherits PropertyDescriptor
        Private ReadOnly _path As String
        Private ReadOnly _type As Type
        Private ReadOnly _component As Type
        Private ReadOnly _index As Integer
        Friend Sub New(ByVal name As String, ByVal type As Type, ByVal component As Type, Optional ByVal index As Integer = -1)
            MyBase.New(name, Nothing)
            _path = name : _type = If(type, GetType(Object)) : _component = component : _index = index
        End Sub
        Public Overrides Function GetValue(ByVal component As Object) As Object
            If _index >= 0 Then Return DirectCast(component, ViewRecord)(_index)
            Try
                Return CriteriaEval.GetPath(component, _path)
            Catch ex As Exceptions.InvalidPropertyPathException
                Return Nothing
            End Try
        End Function
        Public Overrides Sub SetValue(ByVal component As Object, ByVal value As Object)
            If _index >= 0 Then Return
            Dim dot = _path.LastIndexOf("."c)
            Dim owner = If(dot < 0, component, CriteriaEval.GetPath(component, _path.Substring(0, dot)))
            If owner Is Nothing Then Return
            Dim pd = TypeDescriptor.GetProperties(owner).Find(_path.Substring(dot + 1), True)
            If pd IsNot Nothing Then pd.SetValue(owner, XPClassInfo.ChangeType(value, pd.PropertyType))
            OnValueChanged(component, EventArgs.Empty)
        End Sub
        Public Overrides ReadOnly Property ComponentType As Type
            Get
                Return _component
            End Get
        End Property
        Public Overrides ReadOnly Property IsReadOnly As Boolean
            Get
                Return _index >= 0
            End Get
        End Property
        Public Overrides ReadOnly Property PropertyType As Type
            Get
                Return _type
            End Get
        End Property
        Public Overrides Function CanResetValue(ByVal component As Object) As Boolean
            Return False
        End Function
        Public Overrides Sub ResetValue(ByVal component As Object)
        End Sub
        Public Overrides Function ShouldSerializeValue(ByVal component As Object) As Boolean
            Return False
        End Function
    End Class

End Namespace

Namespace DevExpress.Xpo

    Public MustInherit Class XPBaseCollection
        Inherits Helpers.BindingListBase
        Private _session As Session
        Private _criteria As CriteriaOperator
        Private _filter As CriteriaOperator
        Private _sorting As New SortingCollection()
        Private _items As List(Of Object)
        Private _view As List(Of Object)
        Private _subscribed As Session
        Friend Owner As PersistentBase
        Friend OwnerMember As XPMemberInfo
        Public Property TopReturnedObjects As Integer
        Public Property LoadingEnabled As Boolean = True
        Public Property DisplayableProperties As String
        Public Property DeleteObjectOnRemove As Boolean
        Public Property SelectDeleted As Boolean

        Protected Sub New()
            _sorting.OnChange = AddressOf Reset
        End Sub

        Public MustOverride Property ObjectType As Type

        Public ReadOnly Property ObjectClassInfo As XPClassInfo
            Get
                Return If(ObjectType Is Nothing, Nothing, XPClassInfo.Of(ObjectType))
            End Get
        End Property

        Public Property Session As Session
            Get
                If _session Is Nothing AndAlso Owner Is Nothing Then _session = XpoDefault.Session
                Return If(Owner IsNot Nothing, Owner.Session, _session)
            End Get
            Set(ByVal value As Session)
                _session = value : Reset()
            End Set
        End Property

        Public Property Criteria As CriteriaOperator
            Get
                Return _criteria
            End Get
            Set(ByVal value As CriteriaOperator)
                _criteria = value : Reset()
            End Set
        End Property

        Public Property CriteriaString As String
            Get
                Return CriteriaOperator.ToString(_criteria)
            End Get
            Set(ByVal value As String)
                Criteria = CriteriaOperator.Parse(value)
            End Set
        End Property

        Public Property Filter As CriteriaOperator
            Get
                Return _filter
            End Get
            Set(ByVal value As CriteriaOperator)
                _filter = value : _view = Nothing
                RaiseListChanged(ListChangedType.Reset, -1)
            End Set
        End Property

        Public Property Sorting As SortingCollection
            Get
                Return _sorting
            End Get
            Set(ByVal value As SortingCollection)
                _sorting = If(value, New SortingCollection())
                _sorting.OnChange = AddressOf Reset
                Reset()
            End Set
        End Property

        Private Sub Reset()
            _items = Nothing : _view = Nothing
            RaiseListChanged(ListChangedType.Reset, -1)
        End Sub

        Public Sub Load()
            Items()
        End Sub

        Public Sub Reload()
            Reset()
        End Sub

        ' Loads, then calls back through the caller's synchronization context (the UI thread), after this call returns.
        Public Sub LoadAsync(ByVal callback As AsyncLoadObjectsCallback)
            Dim ex As Exception = Nothing
            Try
                ' The objects load on the calling thread and are fully loaded before LoadAsync
                ' returns. Only the callback is deferred. XPO's LoadAsync fetches the objects on a
                ' background thread instead.
                Load()
            Catch e As Exception
                ex = e
            End Try
            Dim res = If(ex Is Nothing, New ICollection() {Rows().Cast(Of Object)().ToArray()}, Nothing)
            Dim ctx = Threading.SynchronizationContext.Current
            If callback Is Nothing Then Return
            If ctx Is Nothing Then callback(res, ex) Else ctx.Post(Sub(o) callback(res, ex), Nothing)
        End Sub

        Private Function Items() As List(Of Object)
            If _items IsNot Nothing Then Return _items
            _items = New List(Of Object)
            Dim s = Session, ci = ObjectClassInfo
            If Not LoadingEnabled OrElse s Is Nothing OrElse ci Is Nothing Then Return _items
            If _subscribed IsNot s Then
                If _subscribed IsNot Nothing Then RemoveHandler _subscribed.ObjectRemoved, AddressOf OnObjectRemoved
                AddHandler s.ObjectRemoved, AddressOf OnObjectRemoved
                _subscribed = s
            End If
            Dim l As IEnumerable(Of PersistentBase)
            If Owner IsNot Nothing Then
                Dim back = BackReference()
                l = If(back Is Nothing, New List(Of PersistentBase), XpoUtil.Sort(s.LoadChildren(ci, back, Owner).Where(Function(o) CriteriaEval.Fit(_criteria, o)), _sorting, Function(o) o))
            Else
                l = s.Query(ci, _criteria, _sorting, TopReturnedObjects)
            End If
            For Each o In l
                Track(o)
            Next
            Return _items
        End Function

        Private Function BackReference() As XPMemberInfo
            Return OwnerMember.BackReference()
        End Function

        Private Sub Track(ByVal o As Object)
            _items.Add(o)
            _view = Nothing
            Dim n = TryCast(o, INotifyPropertyChanged)
            If n IsNot Nothing Then AddHandler n.PropertyChanged, AddressOf OnItemChanged
        End Sub

        Private Sub OnItemChanged(ByVal sender As Object, ByVal e As PropertyChangedEventArgs)
            Dim i = Rows().IndexOf(sender)
            If i >= 0 Then RaiseListChanged(ListChangedType.ItemChanged, i)
        End Sub

        Private Sub OnObjectRemoved(ByVal o As PersistentBase)
            If _items IsNot Nothing AndAlso _items.Contains(o) Then Untrack(o)
        End Sub

        Private Sub Untrack(ByVal o As Object)
            Dim i = Rows().IndexOf(o)
            _items.Remove(o) : _view = Nothing
            Dim n = TryCast(o, INotifyPropertyChanged)
            If n IsNot Nothing Then RemoveHandler n.PropertyChanged, AddressOf OnItemChanged
            If i >= 0 Then RaiseListChanged(ListChangedType.ItemDeleted, i)
        End Sub

        Friend Sub AssociationSync(ByVal child As PersistentBase, ByVal added As Boolean)
            If _items Is Nothing Then Return
            If added AndAlso Not _items.Contains(child) Then
                Track(child)
                RaiseListChanged(ListChangedType.ItemAdded, Rows().IndexOf(child))
            ElseIf Not added AndAlso _items.Contains(child) Then
                Untrack(child)
            End If
        End Sub

        Friend Overrides Function Rows() As IList
            If _view Is Nothing Then _view = If(_filter Is Nothing, Items(), Items().Where(Function(o) CriteriaEval.Fit(_filter, o)).ToList())
            Return _view
        End Function

        Friend Overrides ReadOnly Property Editable As Boolean
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property [Object](ByVal index As Integer) As Object
            Get
                Return Rows()(index)
            End Get
        End Property

        Friend Overrides Function AddCore(ByVal value As Object) As Integer
            If Owner IsNot Nothing Then
                Items()
                Dim back = BackReference()
                If back IsNot Nothing Then back.SetValue(value, Owner)
            End If
            If Not Items().Contains(value) Then
                Track(value)
                RaiseListChanged(ListChangedType.ItemAdded, Rows().IndexOf(value))
            End If
            Return Rows().IndexOf(value)
        End Function

        Friend Overrides Sub RemoveCore(ByVal value As Object)
            If Not Items().Contains(value) Then Return
            If Owner IsNot Nothing Then
                Dim back = BackReference()
                If back IsNot Nothing AndAlso back.GetValue(value) Is Owner Then back.SetValue(value, Nothing)
            End If
            If Items().Contains(value) Then Untrack(value)
            If DeleteObjectOnRemove AndAlso TypeOf value Is PersistentBase Then DirectCast(value, PersistentBase).Delete()
        End Sub

        Friend Overrides Function NewCore() As Object
            Dim o = ObjectClassInfo.CreateNewObject(Session)
            AddCore(o)
            Return o
        End Function

        Friend Overrides Function Props() As PropertyDescriptorCollection
            Dim t = ObjectType
            If t Is Nothing Then Return New PropertyDescriptorCollection(Nothing)
            Dim l = TypeDescriptor.GetProperties(t).Cast(Of PropertyDescriptor)().Where(Function(p) p.IsBrowsable AndAlso Not GetType(XPBaseCollection).IsAssignableFrom(p.PropertyType)).ToList()
            If Not String.IsNullOrEmpty(DisplayableProperties) Then
                For Each name In DisplayableProperties.Split(";"c).Select(Function(n) n.Trim())
                    If name.Contains(".") AndAlso Not l.Any(Function(p) p.Name = name) Then l.Add(New Helpers.PathDescriptor(name, XpoUtil.PathType(t, name), t))
                Next
            End If
            Return New PropertyDescriptorCollection(l.ToArray())
        End Function

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If _subscribed IsNot Nothing Then RemoveHandler _subscribed.ObjectRemoved, AddressOf OnObjectRemoved : _subscribed = Nothing
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class XPCollection
        Inherits XPBaseCollection
        Private _type As Type

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub New(ByVal objType As Type)
            _type = objType
        End Sub
        Public Sub New(ByVal session As Session, ByVal objType As Type)
            Me.New(session, objType, CType(Nothing, CriteriaOperator))
        End Sub
        Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal criteria As CriteriaOperator, ByVal ParamArray sortProperties() As SortProperty)
            _type = objType : Me.Session = session : Me.Criteria = criteria
            If sortProperties IsNot Nothing Then Sorting.AddRange(sortProperties)
        End Sub
        Public Sub New(ByVal session As Session, ByVal objType As Type, ByVal loadingEnabled As Boolean)
            Me.New(session, objType)
            Me.LoadingEnabled = loadingEnabled
        End Sub
        Friend Sub New(ByVal owner As PersistentBase, ByVal propertyName As String)
            Me.Owner = owner : OwnerMember = owner.ClassInfo.GetMember(propertyName)
            _type = OwnerMember.ElementType
        End Sub

        Public Overrides Property ObjectType As Type
            Get
                Return _type
            End Get
            Set(ByVal value As Type)
                _type = value : Reload()
            End Set
        End Property

        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return Rows()(index)
            End Get
        End Property

        Public Function Add(ByVal newObject As Object) As Integer
            Return AddCore(newObject)
        End Function

        Public Sub Remove(ByVal theObject As Object)
            RemoveCore(theObject)
        End Sub
    End Class

    Public Class XPCollection(Of T)
        Inherits XPBaseCollection
        Implements IList(Of T)

        Public Sub New()
        End Sub
        Public Sub New(ByVal session As Session)
            Me.Session = session
        End Sub
        Public Sub New(ByVal session As Session, ByVal criteria As CriteriaOperator, ByVal ParamArray sortProperties() As SortProperty)
            Me.Session = session : Me.Criteria = criteria
            If sortProperties IsNot Nothing Then Sorting.AddRange(sortProperties)
        End Sub
        Public Sub New(ByVal session As Session, ByVal loadingEnabled As Boolean)
            Me.Session = session : Me.LoadingEnabled = loadingEnabled
        End Sub
        Public Sub New(ByVal session As Session, ByVal objects As IEnumerable)
            Me.Session = session : LoadingEnabled = False
            For Each o In objects
                AddCore(o)
            Next
        End Sub
        Friend Sub New(ByVal owner As PersistentBase, ByVal propertyName As String)
            Me.Owner = owner : OwnerMember = owner.ClassInfo.GetMember(propertyName)
        End Sub

        Public Overrides Property ObjectType As Type
            Get
                Return GetType(T)
            End Get
            Set(ByVal value As Type)
            End Set
        End Property

        Default Public Property Item(ByVal index As Integer) As T Implements IList(Of T).Item
            Get
                Return CType(Rows()(index), T)
            End Get
            Set(ByVal value As T)
                Throw New NotSupportedException()
            End Set
        End Property

        Public Sub Add(ByVal newObject As T) Implements ICollection(Of T).Add
            AddCore(newObject)
        End Sub

        Public Sub AddRange(ByVal newObjects As IEnumerable(Of T))
            For Each o In newObjects
                AddCore(o)
            Next
        End Sub

        Public Function Remove(ByVal theObject As T) As Boolean Implements ICollection(Of T).Remove
            Dim had = Rows().Contains(theObject)
            RemoveCore(theObject)
            Return had
        End Function

        Public Overloads Function IndexOf(ByVal item As T) As Integer Implements IList(Of T).IndexOf
            Return Rows().IndexOf(item)
        End Function

        Public Overloads Function Contains(ByVal item As T) As Boolean Implements ICollection(Of T).Contains
            Return Rows().Contains(item)
        End Function

        Public Overloads Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return Rows().Cast(Of T)().ToList().GetEnumerator()
        End Function

        Private Sub Insert(ByVal index As Integer, ByVal item As T) Implements IList(Of T).Insert
            AddCore(item)
        End Sub
        Private Sub RemoveAt(ByVal index As Integer) Implements IList(Of T).RemoveAt
            RemoveCore(Rows()(index))
        End Sub
        Private Sub Clear() Implements ICollection(Of T).Clear
            For Each o In Rows().Cast(Of Object)().ToList()
                RemoveCore(o)
            Next
        End Sub
        Private Sub CopyTo(ByVal array() As T, ByVal arrayIndex As Integer) Implements ICollection(Of T).CopyTo
            Rows().CopyTo(array, arrayIndex)
        End Sub
        Private ReadOnly Property Count1 As Integer Implements ICollection(Of T).Count
            Get
                Return Count
            End Get
        End Property
        Private ReadOnly Property IsReadOnly1 As Boolean Implements ICollection(Of T).IsReadOnly
            Get
                Return False
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Each enumeration loads every object of T with no criteria. This class implements only
    ''' IEnumerable(Of T), not IQueryable as XPO's XPQuery does, so LINQ operators applied to it run
    ''' in memory over the loaded objects rather than being translated into a query.
    ''' </summary>
    Public Class XPQuery(Of T)
        Implements IEnumerable(Of T)
        Private ReadOnly _session As Session
        Public Sub New(ByVal session As Session)
            _session = session
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of T) Implements IEnumerable(Of T).GetEnumerator
            Return _session.Query(XPClassInfo.Of(GetType(T)), Nothing, Nothing, 0).Cast(Of T)().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class ViewProperty
        Public Property Name As String
        Public Property [Property] As CriteriaOperator
        Public Property Sorting As SortDirection
        Public Property Group As Boolean
        Public Property Fetch As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String, ByVal sorting As SortDirection, ByVal [property] As String, ByVal group As Boolean, ByVal fetch As Boolean)
            Me.New(name, sorting, XpoUtil.ParseMember([property]), group, fetch)
        End Sub
        Public Sub New(ByVal name As String, ByVal sorting As SortDirection, ByVal [property] As CriteriaOperator, ByVal group As Boolean, ByVal fetch As Boolean)
            Me.Name = name : Me.Sorting = sorting : Me.Property = [property] : Me.Group = group : Me.Fetch = fetch
        End Sub
    End Class

    Public Class ViewPropertiesCollection
        Inherits Collection(Of ViewProperty)
        Public Sub AddRange(ByVal properties() As ViewProperty)
            For Each p In properties
                Add(p)
            Next
        End Sub
    End Class

    Public Class ViewRecord
        Inherits CustomTypeDescriptor
        Private ReadOnly _names As IList(Of String)
        Private ReadOnly _values() As Object
        Private ReadOnly _obj As Object
        Friend Sub New(ByVal names As IList(Of String), ByVal values() As Object, ByVal obj As Object)
            _names = names : _values = values : _obj = obj
        End Sub
        Default Public ReadOnly Property Item(ByVal index As Integer) As Object
            Get
                Return _values(index)
            End Get
        End Property
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim i = _names.IndexOf(name)
                If i < 0 Then i = _names.ToList().FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New ArgumentException("No column " & name)
                Return _values(i)
            End Get
        End Property
        Public Function GetObject() As Object
            Return _obj
        End Function
        ' Its columns as properties, as the real record shows them through its type descriptor.
        Public Overrides Function GetProperties() As PropertyDescriptorCollection
            Return New PropertyDescriptorCollection(_names.Select(Function(n, i) New Helpers.PathDescriptor(n, If(_values(i) Is Nothing, Nothing, _values(i).GetType()), GetType(ViewRecord), i)).ToArray())
        End Function
        Public Overrides Function GetProperties(ByVal attributes() As Attribute) As PropertyDescriptorCollection
            Return GetProperties()
        End Function
    End Class

    ''' Rows of values computed from persistent objects; with grouped properties, one row a group.
    Public Class XPView
        Inherits Helpers.BindingListBase
        Private _rows As List(Of Object)
        Private _criteria As CriteriaOperator
        Public Property Session As Session
        Public Property ObjectType As Type
        Public Property Filter As CriteriaOperator
        Public Property Sorting As New SortingCollection()
        Public Property TopReturnedRecords As Integer
        Public Property LoadingEnabled As Boolean = True
        Public ReadOnly Property Properties As New ViewPropertiesCollection()

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub New(ByVal session As Session, ByVal objType As Type)
            Me.Session = session : ObjectType = objType
        End Sub
        Public Property Criteria As CriteriaOperator
            Get
                Return _criteria
            End Get
            Set(ByVal value As CriteriaOperator)
                _criteria = value : Reload()
            End Set
        End Property

        Public Property CriteriaString As String
            Get
                Return CriteriaOperator.ToString(_criteria)
            End Get
            Set(ByVal value As String)
                Criteria = CriteriaOperator.Parse(value)
            End Set
        End Property

        Public ReadOnly Property ObjectClassInfo As XPClassInfo
            Get
                Return If(ObjectType Is Nothing, Nothing, XPClassInfo.Of(ObjectType))
            End Get
        End Property

        Public Sub Reload()
            _rows = Nothing
            RaiseListChanged(ListChangedType.Reset, -1)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ViewRecord
            Get
                Return DirectCast(Rows()(index), ViewRecord)
            End Get
        End Property

        Friend Overrides Function Rows() As IList
            If _rows IsNot Nothing Then Return _rows
            _rows = New List(Of Object)
            If Not LoadingEnabled OrElse Session Is Nothing OrElse ObjectType Is Nothing Then Return _rows
            ' All matching objects are loaded here, and the view properties, grouping and sorting
            ' are then evaluated in memory. XPO's XPView instead asks the data store for just the
            ' selected values.
            Dim objs = Session.Query(ObjectClassInfo, _criteria, Sorting, 0).Where(Function(o) CriteriaEval.Fit(Filter, o)).ToList()
            Dim names = Properties.Select(Function(p) p.Name).ToList()
            Dim ev = Function(p As ViewProperty, o As Object, grp As IEnumerable) If(p.Property Is Nothing, Nothing, p.Property.Eval(New EvalContext(o, Nothing, grp)))
            Dim recs As New List(Of ViewRecord)
            If Properties.Any(Function(p) p.Group) Then
                Dim groups As New Dictionary(Of String, List(Of PersistentBase)), keys As New List(Of String)
                For Each o In objs
                    Dim k = String.Join(ChrW(1), Properties.Where(Function(p) p.Group).Select(Function(p) CriteriaEval.Literal(ev(p, o, Nothing))))
                    If Not groups.ContainsKey(k) Then groups(k) = New List(Of PersistentBase) : keys.Add(k)
                    groups(k).Add(o)
                Next
                recs = keys.Select(Function(k) New ViewRecord(names, Properties.Select(Function(p) ev(p, groups(k)(0), groups(k))).ToArray(), Nothing)).ToList()
            Else
                recs = objs.Select(Function(o) New ViewRecord(names, Properties.Select(Function(p) ev(p, o, objs)).ToArray(), o)).ToList()
            End If
            Dim sorts = Properties.Select(Function(p, i) New With {p, i}).Where(Function(x) x.p.Sorting <> SortDirection.None).Select(Function(x) New SortProperty(New OperandValue(x.i), If(x.p.Sorting = SortDirection.Descending, SortingDirection.Descending, SortingDirection.Ascending))).ToList()
            If sorts.Count > 0 Then recs = XpoUtil.Sort(recs, sorts.Select(Function(s) New SortProperty(New ViewCell(CInt(DirectCast(s.Property, OperandValue).Value)), s.Direction)), Function(r) r)
            If TopReturnedRecords > 0 Then recs = recs.Take(TopReturnedRecords).ToList()
            _rows.AddRange(recs)
            Return _rows
        End Function

        Friend Overrides Function Props() As PropertyDescriptorCollection
            Dim l = Rows()
            Return New PropertyDescriptorCollection(Properties.Select(Function(p, i) New Helpers.PathDescriptor(p.Name, XpoUtil.ColumnType(l, i, ObjectType, p.Property), GetType(ViewRecord), i)).ToArray())
        End Function
    End Class

    ''' The value of one cell of a view row, for sorting view rows.
    Friend Class ViewCell
        Inherits CriteriaOperator
        Private ReadOnly _i As Integer
        Friend Sub New(ByVal i As Integer)
            _i = i
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Return DirectCast(c.Obj, ViewRecord)(_i)
        End Function
        Friend Overrides Function Text() As String
            Return "#" & _i
        End Function
    End Class

    ''' Rows of a query result (SelectedData) with the properties added by AddProperty.
    Public Class XPDataView
        Inherits Helpers.BindingListBase
        Private ReadOnly _names As New List(Of String)
        Private ReadOnly _types As New List(Of Type)
        Private ReadOnly _rows As New List(Of Object)

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub AddProperty(ByVal name As String, ByVal type As Type)
            _names.Add(name) : _types.Add(type)
        End Sub

        Public Sub LoadData(ByVal data As SelectedData)
            _rows.Clear()
            If data IsNot Nothing AndAlso data.ResultSet.Length > 0 Then
                For Each r In data.ResultSet(data.ResultSet.Length - 1).Rows
                    Dim vals = Enumerable.Range(0, _names.Count).Select(Function(i) If(i < r.Values.Length, XPClassInfo.ChangeType(r.Values(i), _types(i)), Nothing)).ToArray()
                    _rows.Add(New ViewRecord(_names, vals, Nothing))
                Next
            End If
            RaiseListChanged(ListChangedType.Reset, -1)
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As ViewRecord
            Get
                Return DirectCast(_rows(index), ViewRecord)
            End Get
        End Property

        Friend Overrides Function Rows() As IList
            Return _rows
        End Function

        Friend Overrides Function Props() As PropertyDescriptorCollection
            Return New PropertyDescriptorCollection(_names.Select(Function(n, i) New Helpers.PathDescriptor(n, _types(i), GetType(ViewRecord), i)).ToArray())
        End Function
    End Class

    ''' Server-mode source: serves an XPCollection built from its settings.
    Public Class XPServerCollectionSource
        Inherits Component
        Implements IListSource, ISupportInitialize
        Private _list As XPCollection
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property Session As Session
        Public Property ObjectType As Type
        Public Property FixedFilterCriteria As CriteriaOperator
        Public Property DisplayableProperties As String
        Public Property AllowNew As Boolean
        Public Property AllowEdit As Boolean
        Public Property AllowRemove As Boolean

        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub
        Public Sub New(ByVal session As Session, ByVal objectType As Type)
            Me.Session = session : Me.ObjectType = objectType
        End Sub

        Public Property FixedFilterString As String
            Get
                Return CriteriaOperator.ToString(FixedFilterCriteria)
            End Get
            Set(ByVal value As String)
                FixedFilterCriteria = CriteriaOperator.Parse(value)
            End Set
        End Property

        Public Sub Reload()
            If _list Is Nothing Then Return
            _list.Session = If(Session, XpoDefault.Session) : _list.ObjectType = ObjectType : _list.Criteria = FixedFilterCriteria
        End Sub

        Public ReadOnly Property ContainsListCollection As Boolean Implements IListSource.ContainsListCollection
            Get
                Return False
            End Get
        End Property

        ''' <summary>
        ''' The returned list is a plain XPCollection that loads every matching object at once,
        ''' unlike XPO's server mode, which fetches rows on demand. AllowNew, AllowEdit and
        ''' AllowRemove are not passed on, so the list always accepts additions, edits and removals.
        ''' </summary>
        Public Function GetList() As IList Implements IListSource.GetList
            If _list Is Nothing Then _list = New XPCollection(If(Session, XpoDefault.Session), ObjectType, FixedFilterCriteria) With {.DisplayableProperties = DisplayableProperties}
            Return _list
        End Function
    End Class

End Namespace
