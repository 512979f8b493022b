' Stand-in for DevExpress.Xpo sessions (Session, UnitOfWork, NestedUnitOfWork, ExplicitUnitOfWork): identity map, queries, saving over the data store.
Imports System.Reflection
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Public Class Session
        Inherits Component
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private _layer As IDataLayer
        Private ReadOnly _disposables As IDisposable()
        Private ReadOnly _map As New Dictionary(Of XPClassInfo, Dictionary(Of Object, PersistentBase))
        Friend ReadOnly ToSave As New List(Of PersistentBase)
        Private ReadOnly _toSaveSet As New HashSet(Of PersistentBase)
        Friend ReadOnly ToDelete As New List(Of PersistentBase)
        Friend CreatingForLoad As Boolean
        Private _inTran As Boolean
        Private Shared ReadOnly Rnd As New Random()
        Friend Event ObjectRemoved(ByVal obj As PersistentBase)

        Public Sub New()
        End Sub

        Public Sub New(ByVal container As IContainer)
            If container IsNot Nothing Then container.Add(Me)
        End Sub

        Public Sub New(ByVal layer As IDataLayer, ByVal ParamArray disposeOnDisconnect() As IDisposable)
            _layer = layer : _disposables = disposeOnDisconnect
        End Sub

        Public Property DataLayer As IDataLayer
            Get
                If _layer Is Nothing Then _layer = XpoDefault.DefaultLayer(AutoCreateOption)
                Return _layer
            End Get
            Set(ByVal value As IDataLayer)
                _layer = value
            End Set
        End Property

        Public ReadOnly Property Dictionary As XPDictionary
            Get
                Return DataLayer.Dictionary
            End Get
        End Property

        Public Property AutoCreateOption As AutoCreateOption = AutoCreateOption.DatabaseAndSchema
        ''' <summary>
        ''' This stub never reads this flag, and an UPDATE always writes every persistent property.
        ''' In XPO, turning it on limits the UPDATE to the properties that were changed.
        ''' </summary>
        Public Property TrackPropertiesModifications As Boolean
        ''' <summary>
        ''' This stub never reads this flag. Any property change reported through OnChanged marks
        ''' the object for saving inside a transaction, whether or not the property is persistent.
        ''' </summary>
        Public Property IsObjectModifiedOnNonPersistentPropertyChange As Boolean?
        Public Property IsConnected As Boolean

        Public Sub Connect()
            Store.Connection()
            IsConnected = True
        End Sub

        ''' <summary>
        ''' This stub only clears the flag and leaves the disposeOnDisconnect objects alone; they
        ''' are disposed in Dispose. XPO's Disconnect closes the connection and disposes those
        ''' objects.
        ''' </summary>
        Public Sub Disconnect()
            IsConnected = False
        End Sub

        Friend Overridable ReadOnly Property Store As SQLiteConnectionProvider
            Get
                Return DirectCast(DataLayer, SimpleDataLayer).Store
            End Get
        End Property

        Friend Overridable ReadOnly Property IsUnitOfWork As Boolean
            Get
                Return False
            End Get
        End Property

        Public ReadOnly Property InTransaction As Boolean
            Get
                Return _inTran OrElse IsUnitOfWork
            End Get
        End Property

        Public Function GetClassInfo(ByVal obj As Object) As XPClassInfo
            Return If(TypeOf obj Is Type, XPClassInfo.Of(DirectCast(obj, Type)), XPClassInfo.Of(obj.GetType()))
        End Function

        Friend Shared Function PersistentTypes(ByVal asm As Assembly) As Type()
            Dim types As Type()
            Try
                types = asm.GetTypes()
            Catch ex As ReflectionTypeLoadException
                types = ex.Types.Where(Function(t) t IsNot Nothing).ToArray()
            End Try
            Return types.Where(Function(t) GetType(PersistentBase).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso Not t.ContainsGenericParameters AndAlso XPClassInfo.Of(t).IsPersistent).ToArray()
        End Function

#Region "Identity map and loading"
        Friend Function NormKey(ByVal ci As XPClassInfo, ByVal key As Object) As Object
            If TypeOf key Is PersistentBase Then key = DirectCast(key, PersistentBase).KeyValue
            Return XPClassInfo.ChangeType(key, ci.Key.MemberType)
        End Function

        Friend Function FromMap(ByVal ci As XPClassInfo, ByVal key As Object) As PersistentBase
            Dim m As Dictionary(Of Object, PersistentBase) = Nothing, o As PersistentBase = Nothing
            If key IsNot Nothing AndAlso _map.TryGetValue(ci, m) AndAlso m.TryGetValue(key, o) Then Return o
            Return Nothing
        End Function

        Friend Function FromMapAll(ByVal ci As XPClassInfo) As IEnumerable(Of PersistentBase)
            Dim m As Dictionary(Of Object, PersistentBase) = Nothing
            Return If(_map.TryGetValue(ci, m), m.Values.ToList(), Nothing)
        End Function

        Friend Sub AddToMap(ByVal o As PersistentBase)
            Dim k = o.KeyValue
            If k Is Nothing Then Return
            Dim m As Dictionary(Of Object, PersistentBase) = Nothing
            If Not _map.TryGetValue(o.ClassInfo, m) Then m = New Dictionary(Of Object, PersistentBase) : _map(o.ClassInfo) = m
            m(k) = o
        End Sub

        Friend Sub RemoveFromMap(ByVal o As PersistentBase)
            Dim m As Dictionary(Of Object, PersistentBase) = Nothing
            If o.KeyValue IsNot Nothing AndAlso _map.TryGetValue(o.ClassInfo, m) Then m.Remove(o.KeyValue)
        End Sub

        Private Function SelectRows(ByVal ci As XPClassInfo, ByVal where As String, ByVal values() As Object) As List(Of PersistentBase)
            Store.EnsureSchema(ci)
            If Not ci.IsPersistent Then Return New List(Of PersistentBase)
            Dim cols As List(Of KeyValuePair(Of String, Type)) = Nothing
            Dim conds = {where, If(ci.DeferredDeletion, """GCRecord"" IS NULL", Nothing)}.Where(Function(c) c IsNot Nothing).ToArray()
            Dim sql = "SELECT * FROM " & SQLiteConnectionProvider.Q(ci.TableName) & If(conds.Length > 0, " WHERE " & String.Join(" AND ", conds), "")
            Dim rows = Store.Query(sql, Nothing, values, cols)
            Dim idx As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
            For i = cols.Count - 1 To 0 Step -1
                idx(cols(i).Key) = i
            Next
            Return rows.Select(Function(r) Materialize(ci, idx, r)).ToList()
        End Function

        Private Function Materialize(ByVal ci As XPClassInfo, ByVal idx As Dictionary(Of String, Integer), ByVal row() As Object) As PersistentBase
            Dim key = NormKey(ci, row(idx(ci.Key.MappingField)))
            Dim o = FromMap(ci, key), i As Integer
            ' As XPO: an unmodified cached object whose row has a new optimistic-lock value is refreshed from the row.
            If o IsNot Nothing AndAlso Not _toSaveSet.Contains(o) AndAlso ci.OptimisticLocking AndAlso idx.TryGetValue("OptimisticLockField", i) AndAlso row(i) IsNot Nothing AndAlso Not Equals(o.LockValue, CInt(row(i))) Then
                o.Loading += 1
                Try
                    Fill(o, idx, row)
                Finally
                    o.Loading -= 1
                End Try
            End If
            If o IsNot Nothing Then Return o
            o = NewForLoad(ci, Me)
            o.Loading += 1
            Try
                ci.Key.SetValue(o, key)
                AddToMap(o)
                Fill(o, idx, row)
            Finally
                o.Loading -= 1
            End Try
            o.OnLoaded()
            Return o
        End Function

        Friend Shared Function NewForLoad(ByVal ci As XPClassInfo, ByVal s As Session) As PersistentBase
            s.CreatingForLoad = True
            Try
                Return DirectCast(ci.CreateNewObject(s), PersistentBase)
            Catch ex As TargetInvocationException
                Throw ex.InnerException
            Finally
                s.CreatingForLoad = False
            End Try
        End Function

        Private Sub Fill(ByVal o As PersistentBase, ByVal idx As Dictionary(Of String, Integer), ByVal row() As Object)
            Dim ci = o.ClassInfo, i As Integer
            For Each m In ci.PersistentProperties
                If m Is ci.Key OrElse Not idx.TryGetValue(m.MappingField, i) Then Continue For
                Dim v = row(i)
                If m.ReferenceType IsNot Nothing Then
                    v = If(v Is Nothing, Nothing, LoadByKey(m.ReferenceType, NormKey(m.ReferenceType, v)))
                End If
                m.SetValue(o, v)
            Next
            o.LockValue = If(ci.OptimisticLocking AndAlso idx.TryGetValue("OptimisticLockField", i) AndAlso row(i) IsNot Nothing, CType(CInt(row(i)), Integer?), Nothing)
        End Sub

        ''' All live objects of a class as this session sees them: stored rows, plus its own new objects, less its deleted ones.
        Friend Overridable Function LoadAll(ByVal ci As XPClassInfo) As List(Of PersistentBase)
            Return WithOwnChanges(ci, SelectRows(ci, Nothing, Nothing))
        End Function

        Friend Function WithOwnChanges(ByVal ci As XPClassInfo, ByVal l As List(Of PersistentBase)) As List(Of PersistentBase)
            Dim seen As New HashSet(Of PersistentBase)(l)
            l.AddRange(ToSave.Where(Function(o) o.IsNew AndAlso ci.ClassType.IsInstanceOfType(o) AndAlso Not seen.Contains(o)))
            l.RemoveAll(Function(o) o.IsDeleted)
            Return l
        End Function

        ''' The objects whose reference member back points at owner (the content of an association collection).
        Friend Overridable Function LoadChildren(ByVal ci As XPClassInfo, ByVal back As XPMemberInfo, ByVal owner As PersistentBase) As List(Of PersistentBase)
            Dim l = If(owner.IsNew, New List(Of PersistentBase), SelectRows(ci, SQLiteConnectionProvider.Q(back.MappingField) & " = ?", {owner.KeyValue}))
            Dim m As Dictionary(Of Object, PersistentBase) = Nothing
            If _map.TryGetValue(ci, m) Then l.AddRange(m.Values)
            Return WithOwnChanges(ci, l.Distinct().ToList()).Where(Function(o) back.GetValue(o) Is owner).ToList()
        End Function

        Friend Overridable Function LoadByKey(ByVal ci As XPClassInfo, ByVal key As Object) As PersistentBase
            If key Is Nothing Then Return Nothing
            Dim o = FromMap(ci, key)
            If o IsNot Nothing Then Return o
            o = ToSave.FirstOrDefault(Function(x) x.IsNew AndAlso x.ClassInfo Is ci AndAlso key.Equals(x.KeyValue))
            If o IsNot Nothing Then Return o
            Return SelectRows(ci, SQLiteConnectionProvider.Q(ci.Key.MappingField) & " = ?", {key}).FirstOrDefault()
        End Function

        Friend Overridable Sub ReloadObject(ByVal o As PersistentBase)
            If o.IsNew Then Return
            Dim ci = o.ClassInfo
            Dim cols As List(Of KeyValuePair(Of String, Type)) = Nothing
            Dim rows = Store.Query("SELECT * FROM " & SQLiteConnectionProvider.Q(ci.TableName) & " WHERE " & SQLiteConnectionProvider.Q(ci.Key.MappingField) & " = ?", Nothing, {o.KeyValue}, cols)
            If rows.Count = 0 Then Return
            Dim idx = Enumerable.Range(0, cols.Count).ToDictionary(Function(i) cols(i).Key, Function(i) i, StringComparer.OrdinalIgnoreCase)
            o.Loading += 1
            Try
                Fill(o, idx, rows(0))
            Finally
                o.Loading -= 1
            End Try
        End Sub

        Friend Function Query(ByVal ci As XPClassInfo, ByVal criteria As CriteriaOperator, ByVal sorting As IEnumerable(Of SortProperty), ByVal top As Integer) As List(Of PersistentBase)
            Dim l = LoadAll(ci).Where(Function(o) CriteriaEval.Fit(criteria, o)).ToList()
            l = XpoUtil.Sort(l, sorting, Function(o) o)
            If top > 0 AndAlso l.Count > top Then l.RemoveRange(top, l.Count - top)
            Return l
        End Function
#End Region

#Region "Public queries"
        Public Function GetObjectByKey(Of T)(ByVal key As Object) As T
            Return CType(GetObjectByKey(GetType(T), key), T)
        End Function

        Public Function GetObjectByKey(ByVal classType As Type, ByVal key As Object) As Object
            Return GetObjectByKey(XPClassInfo.Of(classType), key)
        End Function

        Public Function GetObjectByKey(ByVal classInfo As XPClassInfo, ByVal key As Object) As Object
            Dim o = LoadByKey(classInfo, NormKey(classInfo, key))
            Return If(o IsNot Nothing AndAlso o.IsDeleted, Nothing, o)
        End Function

        Public Function FindObject(Of T)(ByVal criteria As CriteriaOperator) As T
            Return CType(FindObject(GetType(T), criteria), T)
        End Function

        ''' <summary>
        ''' The selectDeleted argument is ignored in this stub, so deleted objects are never
        ''' returned; in XPO, passing true also searches objects that are marked as deleted.
        ''' </summary>
        Public Function FindObject(Of T)(ByVal criteria As CriteriaOperator, ByVal selectDeleted As Boolean) As T
            Return FindObject(Of T)(criteria)
        End Function

        Public Function FindObject(ByVal classType As Type, ByVal criteria As CriteriaOperator) As Object
            Return FindObject(XPClassInfo.Of(classType), criteria)
        End Function

        Public Function FindObject(ByVal classInfo As XPClassInfo, ByVal criteria As CriteriaOperator) As Object
            Return Query(classInfo, criteria, Nothing, 1).FirstOrDefault()
        End Function

        Public Function Evaluate(Of T)(ByVal expression As CriteriaOperator, ByVal criteria As CriteriaOperator) As Object
            Return Evaluate(GetType(T), expression, criteria)
        End Function

        Public Function Evaluate(ByVal objType As Type, ByVal expression As CriteriaOperator, ByVal criteria As CriteriaOperator) As Object
            Return Evaluate(XPClassInfo.Of(objType), expression, criteria)
        End Function

        Public Function Evaluate(ByVal classInfo As XPClassInfo, ByVal expression As CriteriaOperator, ByVal criteria As CriteriaOperator) As Object
            Dim rows = Query(classInfo, criteria, Nothing, 0)
            If expression Is Nothing Then Return Nothing
            Return expression.Eval(New EvalContext(rows.FirstOrDefault(), Nothing, rows))
        End Function

        Public Function ExecuteNonQuery(ByVal sql As String) As Integer
            Return Store.ExecuteNonQuery(sql)
        End Function

        Public Function ExecuteNonQuery(ByVal sql As String, ByVal parameterNames() As String, ByVal parameterValues() As Object) As Integer
            Return Store.ExecuteNonQuery(sql, parameterNames, parameterValues)
        End Function

        Public Function ExecuteScalar(ByVal sql As String) As Object
            Return Store.ExecuteScalar(sql)
        End Function

        Public Function ExecuteScalar(ByVal sql As String, ByVal parameterNames() As String, ByVal parameterValues() As Object) As Object
            Return Store.ExecuteScalar(sql, parameterNames, parameterValues)
        End Function

        Public Function ExecuteQuery(ByVal sql As String) As SelectedData
            Return ExecuteQuery(sql, Nothing, Nothing)
        End Function

        Public Function ExecuteQuery(ByVal sql As String, ByVal parameterNames() As String, ByVal parameterValues() As Object) As SelectedData
            Dim cols As List(Of KeyValuePair(Of String, Type)) = Nothing
            Return New SelectedData(New SelectStatementResult(Store.Query(sql, parameterNames, parameterValues, cols)))
        End Function

        Public Function ExecuteQueryWithMetadata(ByVal sql As String, ByVal parameterNames() As String, ByVal parameterValues() As Object) As SelectedData
            Dim cols As List(Of KeyValuePair(Of String, Type)) = Nothing
            Dim rows = Store.Query(sql, parameterNames, parameterValues, cols)
            Dim meta = cols.Select(Function(c) New Object() {c.Key, SQLiteConnectionProvider.SqlType(c.Value), DBColumn.GetColumnType(c.Value).ToString()})
            Return New SelectedData(New SelectStatementResult(meta), New SelectStatementResult(rows))
        End Function
#End Region

#Region "Saving and deleting"
        Friend Sub MarkToSave(ByVal o As PersistentBase)
            If o.IsDeleted OrElse Not o.ClassInfo.IsPersistent Then Return
            If _toSaveSet.Add(o) Then ToSave.Add(o)
        End Sub

        Friend Sub Unmark(ByVal o As PersistentBase)
            If _toSaveSet.Remove(o) Then ToSave.Remove(o)
        End Sub

        Friend Sub ObjectChanged(ByVal o As PersistentBase)
            If InTransaction Then MarkToSave(o)
        End Sub

        Friend Sub RegisterNew(ByVal o As PersistentBase)
            If IsUnitOfWork Then MarkToSave(o)
        End Sub

        Public Sub Save(ByVal obj As Object)
            MarkToSave(DirectCast(obj, PersistentBase))
            AutoCommit()
        End Sub

        Public Sub Save(ByVal objects As ICollection)
            For Each o In objects.Cast(Of PersistentBase)().ToList()
                MarkToSave(o)
            Next
            AutoCommit()
        End Sub

        Public Sub Delete(ByVal obj As Object)
            DeleteCore(DirectCast(obj, PersistentBase))
            AutoCommit()
        End Sub

        Public Sub Delete(ByVal objects As ICollection)
            For Each o In objects.Cast(Of PersistentBase)().ToList()
                DeleteCore(o)
            Next
            AutoCommit()
        End Sub

        ''' Outside a transaction a session writes at once; a failed write is dropped, as its own transaction rolled back.
        Private Sub AutoCommit()
            If InTransaction Then Return
            Try
                CommitQueued()
            Catch
                For Each o In ToDelete
                    o.IsDeletedFlag = False
                Next
                ToSave.Clear() : _toSaveSet.Clear() : ToDelete.Clear()
                Throw
            End Try
        End Sub

        Private Sub DeleteCore(ByVal o As PersistentBase)
            If o.IsDeleted Then Return
            o.OnDeleting()
            o.IsDeletedFlag = True
            Dim ci = o.ClassInfo
            For Each m In ci.CollectionProperties
                Dim coll = TryCast(m.GetValue(o), XPBaseCollection)
                If coll Is Nothing Then Continue For
                For Each child In coll.Cast(Of PersistentBase)().ToList()
                    If m.IsAggregated Then
                        DeleteCore(child)
                    Else
                        Dim back = m.BackReference()
                        If back IsNot Nothing AndAlso back.GetValue(child) Is o Then back.SetValue(child, Nothing) : MarkToSave(child)
                    End If
                Next
            Next
            For Each m In ci.PersistentProperties
                If m.ReferenceType Is Nothing Then Continue For
                Dim r = TryCast(m.GetValue(o), PersistentBase)
                If r Is Nothing Then Continue For
                If m.IsAggregated Then DeleteCore(r) Else r.AssociationChanged(m, o, False)
            Next
            Unmark(o)
            If Not o.IsNew Then ToDelete.Add(o)
            RaiseEvent ObjectRemoved(o)
            o.OnDeleted()
        End Sub

        Friend Sub CommitQueued()
            Dim called As New HashSet(Of PersistentBase)
            Do
                Dim batch = ToSave.Where(Function(o) Not called.Contains(o)).ToList()
                If batch.Count = 0 Then Exit Do
                For Each o In batch
                    called.Add(o)
                    o.OnSaving()
                Next
            Loop
            Dim saves = ToSave.Where(Function(o) Not o.IsDeleted).ToList(), dels = ToDelete.ToList()
            If saves.Count = 0 AndAlso dels.Count = 0 Then Return
            Persist(saves, dels)
            ToSave.Clear() : _toSaveSet.Clear() : ToDelete.Clear()
            For Each o In saves
                o.OnSaved()
            Next
        End Sub

        Friend Overridable Sub Persist(ByVal saves As List(Of PersistentBase), ByVal dels As List(Of PersistentBase))
            Dim st = Store, inserted As New List(Of PersistentBase), written As New HashSet(Of PersistentBase)
            Dim locks As New Dictionary(Of PersistentBase, Integer?)
            st.BeginTransaction()
            Try
                For Each o In saves
                    locks(o) = o.LockValue
                    Write(o, written, inserted)
                Next
                For Each o In dels
                    locks(o) = o.LockValue
                    Dim ci = o.ClassInfo, q = SQLiteConnectionProvider.Q(ci.Key.MappingField) & " = @k"
                    Dim lockCond = If(ci.OptimisticLocking, " AND ""OptimisticLockField"" IS @lv", "")
                    Dim n = If(ci.DeferredDeletion,
                        st.ExecuteNonQuery("UPDATE " & SQLiteConnectionProvider.Q(ci.TableName) & " SET ""GCRecord"" = @gc" & If(ci.OptimisticLocking, ", ""OptimisticLockField"" = @nl", "") & " WHERE " & q & lockCond, {"k", "lv", "gc", "nl"}, {o.KeyValue, o.LockValue, Rnd.Next(1, Integer.MaxValue), If(o.LockValue, -1) + 1}),
                        st.ExecuteNonQuery("DELETE FROM " & SQLiteConnectionProvider.Q(ci.TableName) & " WHERE " & q & lockCond, {"k", "lv"}, {o.KeyValue, o.LockValue}))
                    If n = 0 AndAlso ci.OptimisticLocking Then Throw New LockingException()
                Next
                st.EndTransaction(True)
            Catch
                st.EndTransaction(False)
                For Each o In inserted
                    o.IsNew = True
                Next
                For Each kv In locks
                    kv.Key.LockValue = kv.Value
                Next
                Throw
            End Try
            For Each o In dels
                RemoveFromMap(o)
            Next
            For Each o In written
                AddToMap(o)
            Next
        End Sub

        Private Sub Write(ByVal o As PersistentBase, ByVal written As HashSet(Of PersistentBase), ByVal inserted As List(Of PersistentBase))
            If Not written.Add(o) Then Return
            Dim ci = o.ClassInfo
            If Not ci.IsPersistent Then Return
            Dim st = Store
            st.EnsureSchema(ci)
            Dim names As New List(Of String), values As New List(Of Object)
            For Each m In ci.PersistentProperties
                If m Is ci.Key Then Continue For
                Dim v = m.GetValue(o)
                Dim r = TryCast(v, PersistentBase)
                If r IsNot Nothing AndAlso r.IsNew AndAlso r.Session Is Me AndAlso Not r.IsDeleted Then Write(r, written, inserted)
                names.Add(m.MappingField) : values.Add(SQLiteConnectionProvider.ToDb(v))
            Next
            Dim table = SQLiteConnectionProvider.Q(ci.TableName), key = ci.Key
            Dim ps = Enumerable.Range(0, names.Count).Select(Function(i) "@p" & i).ToList()
            Dim pn = ps.Select(Function(p) p.Substring(1)).ToList()
            If o.IsNew Then
                Dim autoInc = key.AutoGenerate AndAlso SQLiteConnectionProvider.SqlType(key.MemberType) = "INT"
                If Not autoInc Then
                    ' As XPO: only a <Key(True)> Guid is generated; a plain <Key> keeps the value set (Guid.Empty included).
                    If key.AutoGenerate AndAlso key.MemberType Is GetType(Guid) AndAlso DirectCast(If(o.KeyValue, Guid.Empty), Guid) = Guid.Empty Then o.SetKey(Guid.NewGuid())
                    names.Add(key.MappingField) : values.Add(SQLiteConnectionProvider.ToDb(o.KeyValue)) : ps.Add("@k") : pn.Add("k")
                End If
                If ci.OptimisticLocking Then names.Add("OptimisticLockField") : values.Add(0) : ps.Add("@lk") : pn.Add("lk")
                st.ExecuteNonQuery("INSERT INTO " & table & " (" & String.Join(", ", names.Select(Function(n) SQLiteConnectionProvider.Q(n))) & ") VALUES (" & String.Join(", ", ps) & ")", pn.ToArray(), values.ToArray())
                If autoInc Then o.SetKey(st.ExecuteScalar("SELECT last_insert_rowid()"))
                o.IsNew = False
                inserted.Add(o)
                If ci.OptimisticLocking Then o.LockValue = 0
            Else
                Dim sets = Enumerable.Range(0, names.Count).Select(Function(i) SQLiteConnectionProvider.Q(names(i)) & " = " & ps(i)).ToList()
                pn.Add("k") : values.Add(SQLiteConnectionProvider.ToDb(o.KeyValue))
                Dim where = " WHERE " & SQLiteConnectionProvider.Q(key.MappingField) & " = @k"
                If ci.OptimisticLocking Then
                    sets.Add("""OptimisticLockField"" = @nl") : pn.Add("nl") : values.Add(If(o.LockValue, -1) + 1)
                    where &= " AND ""OptimisticLockField"" IS @lv" : pn.Add("lv") : values.Add(If(o.LockValue.HasValue, CObj(o.LockValue.Value), DBNull.Value))
                End If
                If sets.Count = 0 Then Return
                Dim n = st.ExecuteNonQuery("UPDATE " & table & " SET " & String.Join(", ", sets) & where, pn.ToArray(), values.ToArray())
                If n = 0 AndAlso ci.OptimisticLocking Then Throw New LockingException()
                If ci.OptimisticLocking Then o.LockValue = If(o.LockValue, -1) + 1
            End If
        End Sub

        Public Sub BeginTransaction()
            _inTran = True
        End Sub

        Public Sub CommitTransaction()
            CommitQueued()
            _inTran = False
        End Sub

        Public Overridable Sub RollbackTransaction()
            For Each o In ToSave.Concat(ToDelete).ToList()
                o.IsDeletedFlag = False
                If o.IsNew Then RemoveFromMap(o) Else ReloadObject(o)
            Next
            ToSave.Clear() : _toSaveSet.Clear() : ToDelete.Clear()
            _inTran = False
        End Sub

        Public Sub Reload(ByVal obj As Object)
            Dim o = DirectCast(obj, PersistentBase)
            ReloadObject(o)
            Unmark(o)
        End Sub

        Public Sub DropIdentityMap()
            _map.Clear()
        End Sub

        Public Function BeginNestedUnitOfWork() As NestedUnitOfWork
            Return New NestedUnitOfWork(Me)
        End Function
#End Region

#Region "Schema"
        Public Sub UpdateSchema(ByVal ParamArray types() As Type)
            For Each t In types
                Store.EnsureSchema(XPClassInfo.Of(t))
            Next
        End Sub

        Public Sub UpdateSchema(ByVal ParamArray assemblies() As Assembly)
            For Each a In assemblies
                UpdateSchema(PersistentTypes(a))
            Next
        End Sub

        Public Sub UpdateSchema()
            UpdateSchema(Dictionary.Classes.Cast(Of XPClassInfo)().Select(Function(c) c.ClassType).ToArray())
        End Sub

        Public Sub CreateObjectTypeRecords()
            Dim st = Store
            st.ExecuteNonQuery("CREATE TABLE IF NOT EXISTS ""XPObjectType"" (""OID"" INTEGER PRIMARY KEY AUTOINCREMENT, ""TypeName"" TEXT UNIQUE, ""AssemblyName"" TEXT)")
            Dim types = _map.Keys.Concat(Dictionary.Classes.Cast(Of XPClassInfo)()).Where(Function(c) c.IsPersistent).Select(Function(c) c.ClassType).ToList()
            types.AddRange(AppDomain.CurrentDomain.GetAssemblies().Where(Function(a) a.GetReferencedAssemblies().Any(Function(n) n.Name = GetType(Session).Assembly.GetName().Name)).SelectMany(Function(a) PersistentTypes(a)))
            For Each t In types.Distinct()
                st.ExecuteNonQuery("INSERT OR IGNORE INTO ""XPObjectType"" (""TypeName"", ""AssemblyName"") VALUES (@t, @a)", {"t", "a"}, {t.FullName, t.Assembly.GetName().Name})
            Next
        End Sub

        Public Function PurgeDeletedObjects() As Helpers.PurgeResult
            Dim st = Store, n = 0
            Dim cols As List(Of KeyValuePair(Of String, Type)) = Nothing
            For Each t In st.Query("SELECT name FROM sqlite_master WHERE type = 'table'", Nothing, Nothing, cols).Select(Function(r) CStr(r(0))).ToList()
                If st.Columns(t).Contains("GCRecord") Then n += st.ExecuteNonQuery("DELETE FROM " & SQLiteConnectionProvider.Q(t) & " WHERE ""GCRecord"" IS NOT NULL")
            Next
            Return New Helpers.PurgeResult(n, n, 0)
        End Function
#End Region

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then
                _map.Clear()
                If _disposables IsNot Nothing Then
                    For Each d In _disposables
                        If d IsNot Nothing Then d.Dispose()
                    Next
                End If
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class UnitOfWork
        Inherits Session
        Public Sub New()
        End Sub
        Public Sub New(ByVal container As IContainer)
            MyBase.New(container)
        End Sub
        Public Sub New(ByVal layer As IDataLayer, ByVal ParamArray disposeOnDisconnect() As IDisposable)
            MyBase.New(layer, disposeOnDisconnect)
        End Sub
        Friend Overrides ReadOnly Property IsUnitOfWork As Boolean
            Get
                Return True
            End Get
        End Property
        Public Overridable Sub CommitChanges()
            CommitQueued()
        End Sub
        Public Sub FlushChanges()
            CommitQueued()
        End Sub
    End Class

    ''' The explicit unit of work writes its changes at FlushChanges and CommitChanges, each in its own transaction.
    Public Class ExplicitUnitOfWork
        Inherits UnitOfWork
        ''' <summary>
        ''' XPO's ExplicitUnitOfWork keeps one database transaction open from its first flush until
        ''' it commits. This stub opens a new transaction for each flush or commit, as UnitOfWork
        ''' does.
        ''' </summary>
        Public Sub New()
        End Sub
        Public Sub New(ByVal layer As IDataLayer, ByVal ParamArray disposeOnDisconnect() As IDisposable)
            MyBase.New(layer, disposeOnDisconnect)
        End Sub
    End Class

    Public Class NestedUnitOfWork
        Inherits UnitOfWork
        Public ReadOnly Property Parent As Session
        Private ReadOnly _toParent As New Dictionary(Of PersistentBase, PersistentBase)
        Private ReadOnly _fromParent As New Dictionary(Of PersistentBase, PersistentBase)

        Public Sub New(ByVal parent As Session)
            MyBase.New(parent.DataLayer)
            Me.Parent = parent
        End Sub

        Friend Overrides ReadOnly Property Store As SQLiteConnectionProvider
            Get
                Return Parent.Store
            End Get
        End Property

        Public Function GetNestedObject(Of T)(ByVal obj As T) As T
            Return CType(GetNestedObject(CObj(obj)), T)
        End Function

        Public Function GetNestedObject(ByVal obj As Object) As Object
            Dim p = TryCast(obj, PersistentBase)
            If p Is Nothing OrElse p.Session Is Me Then Return obj
            If p.Session IsNot Parent Then p = DirectCast(Parent.GetObjectByKey(p.ClassInfo, p.KeyValue), PersistentBase)
            If p Is Nothing Then Return Nothing
            Dim n As PersistentBase = Nothing
            If _fromParent.TryGetValue(p, n) Then Return n
            n = NewForLoad(p.ClassInfo, Me)
            n.IsNew = p.IsNew
            n.IsDeletedFlag = p.IsDeleted
            _fromParent(p) = n : _toParent(n) = p
            Copy(p, n, AddressOf GetNestedObject)
            AddToMap(n)
            n.OnLoaded()
            Return n
        End Function

        Public Function GetParentObject(Of T)(ByVal obj As T) As T
            Return CType(GetParentObject(CObj(obj)), T)
        End Function

        Public Function GetParentObject(ByVal obj As Object) As Object
            Dim n = TryCast(obj, PersistentBase)
            If n Is Nothing OrElse n.Session IsNot Me Then Return obj
            Dim p As PersistentBase = Nothing
            If _toParent.TryGetValue(n, p) Then Return p
            p = NewForLoad(n.ClassInfo, Parent)
            p.IsNew = True
            _fromParent(p) = n : _toParent(n) = p
            Return p
        End Function

        Private Shared Sub Copy(ByVal src As PersistentBase, ByVal dst As PersistentBase, ByVal map As Func(Of Object, Object))
            Dim loading = dst.Session IsNot src.Session AndAlso TypeOf dst.Session Is NestedUnitOfWork
            If loading Then dst.Loading += 1
            Try
                For Each m In src.ClassInfo.PersistentProperties
                    Dim v = m.GetValue(src)
                    If TypeOf v Is PersistentBase Then v = map(v)
                    If Not Equals(v, m.GetValue(dst)) Then m.SetValue(dst, v)
                Next
                dst.LockValue = src.LockValue
            Finally
                If loading Then dst.Loading -= 1
            End Try
        End Sub

        Friend Overrides Function LoadAll(ByVal ci As XPClassInfo) As List(Of PersistentBase)
            Return WithOwnChanges(ci, Parent.LoadAll(ci).Select(Function(p) DirectCast(GetNestedObject(p), PersistentBase)).ToList())
        End Function

        Friend Overrides Function LoadChildren(ByVal ci As XPClassInfo, ByVal back As XPMemberInfo, ByVal owner As PersistentBase) As List(Of PersistentBase)
            Dim p As PersistentBase = Nothing, l As New List(Of PersistentBase)
            If _toParent.TryGetValue(owner, p) Then l = Parent.LoadChildren(ci, back, p).Select(Function(x) DirectCast(GetNestedObject(x), PersistentBase)).ToList()
            Dim m = FromMapAll(ci)
            If m IsNot Nothing Then l.AddRange(m)
            Return WithOwnChanges(ci, l.Distinct().ToList()).Where(Function(o) back.GetValue(o) Is owner).ToList()
        End Function

        Friend Overrides Function LoadByKey(ByVal ci As XPClassInfo, ByVal key As Object) As PersistentBase
            Dim o = FromMap(ci, key)
            If o IsNot Nothing Then Return o
            o = ToSave.FirstOrDefault(Function(x) x.IsNew AndAlso x.ClassInfo Is ci AndAlso key.Equals(x.KeyValue))
            Return If(o, DirectCast(GetNestedObject(Parent.LoadByKey(ci, key)), PersistentBase))
        End Function

        Friend Overrides Sub ReloadObject(ByVal o As PersistentBase)
            Dim p As PersistentBase = Nothing
            If _toParent.TryGetValue(o, p) Then
                o.Loading += 1
                Try
                    Copy(p, o, AddressOf GetNestedObject)
                Finally
                    o.Loading -= 1
                End Try
            End If
        End Sub

        Friend Overrides Sub Persist(ByVal saves As List(Of PersistentBase), ByVal dels As List(Of PersistentBase))
            Dim parents = saves.Select(Function(n) DirectCast(GetParentObject(n), PersistentBase)).ToList()
            For i = 0 To saves.Count - 1
                Copy(saves(i), parents(i), AddressOf GetParentObject)
            Next
            If parents.Count > 0 Then Parent.Save(parents)
            Dim pd = dels.Select(Function(n) DirectCast(GetParentObject(n), PersistentBase)).ToList()
            If pd.Count > 0 Then Parent.Delete(pd)
            For i = 0 To saves.Count - 1
                Dim n = saves(i), p = parents(i)
                n.IsNew = p.IsNew
                If Not Equals(n.KeyValue, p.KeyValue) Then n.SetKey(p.KeyValue)
                n.LockValue = p.LockValue
                AddToMap(n)
            Next
            For Each n In dels
                RemoveFromMap(n)
            Next
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpo.Helpers
    Public Class PurgeResult
        Public ReadOnly Property Processed As Integer
        Public ReadOnly Property Purged As Integer
        Public ReadOnly Property NonPurged As Integer
        Public Sub New(ByVal processed As Integer, ByVal purged As Integer, ByVal nonPurged As Integer)
            Me.Processed = processed : Me.Purged = purged : Me.NonPurged = nonPurged
        End Sub
    End Class
End Namespace
