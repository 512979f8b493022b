' Stand-in for the DevExpress.Xpo data layers (IDataLayer, SimpleDataLayer, ThreadSafeDataLayer) and XpoDefault.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo.DB
Imports DevExpress.Xpo.Metadata

Namespace DevExpress.Xpo

    Public Interface IDataLayer
        Inherits IDisposable
        ReadOnly Property Dictionary As XPDictionary
        ReadOnly Property AutoCreateOption As AutoCreateOption
    End Interface

    Public Class SimpleDataLayer
        Implements IDataLayer
        Friend ReadOnly Store As SQLiteConnectionProvider
        Private ReadOnly _dictionary As XPDictionary
        Private ReadOnly _disposables As IDisposable()

        Public Sub New(ByVal provider As IDataStore)
            Me.New(Nothing, provider)
        End Sub

        Public Sub New(ByVal dictionary As XPDictionary, ByVal provider As IDataStore, ByVal ParamArray disposeOnDisconnect() As IDisposable)
            _dictionary = If(dictionary, New ReflectionDictionary())
            ' Any store other than this stub's SQLite provider fails this cast with an
            ' InvalidCastException, unlike XPO, whose SimpleDataLayer accepts any IDataStore
            ' implementation.
            Store = DirectCast(provider, SQLiteConnectionProvider)
            _disposables = disposeOnDisconnect
        End Sub

        Public ReadOnly Property ConnectionProvider As IDataStore
            Get
                Return Store
            End Get
        End Property

        Public ReadOnly Property Dictionary As XPDictionary Implements IDataLayer.Dictionary
            Get
                Return _dictionary
            End Get
        End Property

        Public ReadOnly Property AutoCreateOption As AutoCreateOption Implements IDataLayer.AutoCreateOption
            Get
                Return Store.AutoCreateOption
            End Get
        End Property

        Public Sub Dispose() Implements IDisposable.Dispose
            If _disposables IsNot Nothing Then
                For Each d In _disposables
                    If d IsNot Nothing Then d.Dispose()
                Next
            End If
        End Sub
    End Class

    Public NotInheritable Class XpoDefault
        Private Shared _session As Session
        Private Shared _default As IDataLayer
        Public Shared Property DataLayer As IDataLayer
        Public Shared Property ConnectionString As String = AccessConnectionProvider.GetConnectionString(IO.Path.ChangeExtension(If(Reflection.Assembly.GetEntryAssembly()?.Location, "XpoDefault.exe"), ".mdb"))

        Public Shared Property Session As Session
            Get
                If _session Is Nothing Then _session = New Session()
                Return _session
            End Get
            Set(ByVal value As Session)
                _session = value
            End Set
        End Property

        Friend Shared Function DefaultLayer(ByVal autoCreate As AutoCreateOption) As IDataLayer
            If DataLayer IsNot Nothing Then Return DataLayer
            If _default Is Nothing Then _default = GetDataLayer(ConnectionString, autoCreate)
            Return _default
        End Function

        Public Shared Function GetConnectionProvider(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption) As IDataStore
            Dim d As IDisposable() = Nothing
            Return GetConnectionProvider(connectionString, autoCreateOption, d)
        End Function

        Public Shared Function GetConnectionProvider(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect() As IDisposable) As IDataStore
            ' Every connection string gives an SQLite-backed store here. An XpoProvider value
            ' other than InMemoryDataSet is ignored, and the Data Source is opened as an SQLite
            ' file. XPO instead picks the provider class named by XpoProvider. So the Access
            ' string that ConnectionString holds by default ends up as an SQLite file with an .mdb
            ' extension.
            Return SQLiteConnectionProvider.CreateProviderFromString(connectionString, autoCreateOption, objectsToDisposeOnDisconnect)
        End Function

        Public Shared Function GetDataLayer(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption) As IDataLayer
            Return GetDataLayer(connectionString, Nothing, autoCreateOption)
        End Function

        Public Shared Function GetDataLayer(ByVal connectionString As String, ByVal dictionary As XPDictionary, ByVal autoCreateOption As AutoCreateOption) As IDataLayer
            Dim d As IDisposable() = Nothing
            Dim store = GetConnectionProvider(connectionString, autoCreateOption, d)
            Return New SimpleDataLayer(dictionary, store, d)
        End Function

        Public Shared Function GetDataLayer(ByVal provider As IDataStore) As IDataLayer
            Return New SimpleDataLayer(provider)
        End Function
    End Class

    Friend Module XpoUtil
        ''' Stable sort of items by the sort properties, each evaluated against the item's object.
        Friend Function Sort(Of T)(ByVal items As IEnumerable(Of T), ByVal sorting As IEnumerable(Of SortProperty), ByVal obj As Func(Of T, Object)) As List(Of T)
            Dim l = items.ToList()
            If sorting Is Nothing OrElse Not sorting.Any() Then Return l
            Dim keys = sorting.ToList()
            Dim vals = l.Select(Function(x) keys.Select(Function(s) SafeEval(s.Property, obj(x))).ToArray()).ToList()
            Dim order = Enumerable.Range(0, l.Count).ToList()
            order.Sort(Function(a, b)
                           For k = 0 To keys.Count - 1
                               Dim c = CriteriaEval.Compare(vals(a)(k), vals(b)(k))
                               If vals(a)(k) Is Nothing OrElse vals(b)(k) Is Nothing Then c = If(vals(a)(k) Is Nothing, If(vals(b)(k) Is Nothing, 0, -1), 1)
                               If c <> 0 Then Return If(keys(k).Direction = DB.SortingDirection.Descending, -c, c)
                           Next
                           Return a.CompareTo(b)
                       End Function)
            Return order.Select(Function(i) l(i)).ToList()
        End Function

        Friend Function ParseMember(ByVal s As String) As CriteriaOperator
            If String.IsNullOrEmpty(s) Then Return Nothing
            Try
                Return CriteriaOperator.Parse(s)
            Catch ex As CriteriaParserException
                Return New OperandProperty(s)
            End Try
        End Function

        Friend Function PathType(ByVal t As Type, ByVal path As String) As Type
            For Each part In path.Split("."c)
                Dim p = TypeDescriptor.GetProperties(t).Find(part, True)
                If p Is Nothing Then Return GetType(Object)
                t = p.PropertyType
            Next
            Return t
        End Function

        Friend Function ColumnType(ByVal rows As IList, ByVal i As Integer, ByVal objType As Type, ByVal prop As CriteriaOperator) As Type
            If TypeOf prop Is OperandProperty AndAlso objType IsNot Nothing Then
                Dim t = PathType(objType, DirectCast(prop, OperandProperty).PropertyName)
                If t IsNot GetType(Object) Then Return t
            End If
            For Each r As ViewRecord In rows
                If r(i) IsNot Nothing Then Return r(i).GetType()
            Next
            Return GetType(Object)
        End Function

        Private Function SafeEval(ByVal op As CriteriaOperator, ByVal o As Object) As Object
            If op Is Nothing Then Return Nothing
            Return op.Eval(New EvalContext(o, Nothing))
        End Function
    End Module

End Namespace
