' Stand-in for DevExpress.Xpo.DB: data stores (an SQLite file or an in-memory SQLite database), connection strings and query results.
Imports System.Data.Common
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Xpo.Metadata
Imports Mono.Data.Sqlite

Namespace DevExpress.Xpo.DB

    Public Enum AutoCreateOption
        DatabaseAndSchema
        SchemaOnly
        None
        SchemaAlreadyExists
    End Enum

    Public Enum SortingDirection
        Ascending
        Descending
    End Enum

    Public Enum DBColumnType
        [Boolean]
        [Byte]
        [SByte]
        [Char]
        [Decimal]
        [Double]
        [Single]
        Int32
        UInt32
        Int16
        UInt16
        Int64
        UInt64
        [String]
        DateTime
        Guid
        TimeSpan
        ByteArray
        Unknown
    End Enum

    Public Class DBColumn
        Public Overloads Shared Function [GetType](ByVal type As DBColumnType) As Type
            Select Case type
                Case DBColumnType.ByteArray : Return GetType(Byte())
                Case DBColumnType.Unknown : Return GetType(Object)
                Case Else : Return System.Type.GetType("System." & type.ToString())
            End Select
        End Function

        Public Shared Function GetColumnType(ByVal type As Type) As DBColumnType
            If type Is Nothing Then Return DBColumnType.Unknown
            type = If(Nullable.GetUnderlyingType(type), type)
            If type Is GetType(Byte()) Then Return DBColumnType.ByteArray
            If type.IsEnum Then Return DBColumnType.Int32
            Dim r As DBColumnType
            Return If([Enum].TryParse(type.Name, r), r, DBColumnType.Unknown)
        End Function
    End Class

    Public Class SelectStatementResultRow
        Public ReadOnly Property Values As Object()
        Public Sub New(ByVal values() As Object)
            Me.Values = values
        End Sub
    End Class

    Public Class SelectStatementResult
        Public ReadOnly Property Rows As SelectStatementResultRow()
        Public Sub New(ByVal rows() As SelectStatementResultRow)
            Me.Rows = rows
        End Sub
        Public Sub New(ByVal rows As IEnumerable(Of Object()))
            Me.New(rows.Select(Function(r) New SelectStatementResultRow(r)).ToArray())
        End Sub
    End Class

    Public Class SelectedData
        Public ReadOnly Property ResultSet As SelectStatementResult()
        Public Sub New(ByVal ParamArray resultSet() As SelectStatementResult)
            Me.ResultSet = resultSet
        End Sub
    End Class

    ''' <summary>
    ''' Only the auto-create option is declared here. XPO's IDataStore also declares UpdateSchema,
    ''' SelectData and ModifyData, so code that calls those through this interface does not compile
    ''' against the stub.
    ''' </summary>
    Public Interface IDataStore
        ReadOnly Property AutoCreateOption As AutoCreateOption
    End Interface

    ''' Stores the persistent classes in an SQLite database, one table a class.
    Public Class SQLiteConnectionProvider
        Implements IDataStore, IDisposable
        Private _conn As SqliteConnection
        Private ReadOnly _checked As New HashSet(Of String)
        Private _tx As SqliteTransaction
        Friend ReadOnly Path As String
        Public ReadOnly Property AutoCreateOption As AutoCreateOption Implements IDataStore.AutoCreateOption

        Public Sub New(ByVal path As String, ByVal autoCreateOption As AutoCreateOption)
            Me.Path = path : Me.AutoCreateOption = autoCreateOption
        End Sub

        Public Shared Function CreateProviderFromString(ByVal connectionString As String, ByVal autoCreateOption As AutoCreateOption, ByRef objectsToDisposeOnDisconnect() As IDisposable) As IDataStore
            Dim b As New DbConnectionStringBuilder()
            Try
                b.ConnectionString = connectionString
            Catch ex As ArgumentException
                Throw New ArgumentException("Connection string is not valid: " & connectionString, ex)
            End Try
            Dim v As Object = Nothing
            Dim store As SQLiteConnectionProvider
            If b.TryGetValue("XpoProvider", v) AndAlso String.Equals(CStr(v), "InMemoryDataSet", StringComparison.OrdinalIgnoreCase) Then
                store = New InMemoryDataStore(autoCreateOption)
            ElseIf b.TryGetValue("Data Source", v) OrElse b.TryGetValue("DataSource", v) Then
                store = New SQLiteConnectionProvider(CStr(v), autoCreateOption)
            Else
                Throw New ArgumentException("Connection string names no data source: " & connectionString)
            End If
            objectsToDisposeOnDisconnect = {store}
            Return store
        End Function

        Protected Overridable Function Open() As SqliteConnection
            Dim full = IO.Path.GetFullPath(Path)
            If Not File.Exists(full) Then
                If AutoCreateOption <> AutoCreateOption.DatabaseAndSchema Then Throw New UnableToOpenDatabaseException(Path, New FileNotFoundException("Database file not found", full))
                Directory.CreateDirectory(IO.Path.GetDirectoryName(full))
            End If
            Dim c As New SqliteConnection("Data Source=" & full & ";Version=3;")
            Try
                c.Open()
                Using cmd = New SqliteCommand("PRAGMA busy_timeout=10000; SELECT count(*) FROM sqlite_master", c)
                    cmd.ExecuteScalar()
                End Using
            Catch ex As Exception
                c.Dispose()
                Throw New UnableToOpenDatabaseException(Path, ex)
            End Try
            Return c
        End Function

        Friend Function Connection() As SqliteConnection
            If _conn Is Nothing Then _conn = Open()
            Return _conn
        End Function

        Private Function Command(ByVal sql As String, ByVal names() As String, ByVal values() As Object) As SqliteCommand
            Dim cmd As New SqliteCommand(sql, Connection(), _tx)
            If values Is Nothing Then Return cmd
            Dim positional = names Is Nothing OrElse HasMark(sql)
            For i = 0 To values.Length - 1
                If Not positional AndAlso sql.IndexOf(Prefix(names(i)), StringComparison.OrdinalIgnoreCase) < 0 Then Continue For
                Dim v = ToDb(values(i))
                Dim p = If(positional, New SqliteParameter() With {.Value = v}, New SqliteParameter(Prefix(names(i)), v))
                If v Is DBNull.Value Then p.DbType = DbType.String
                cmd.Parameters.Add(p)
            Next
            Return cmd
        End Function

        Private Shared Function HasMark(ByVal sql As String) As Boolean
            Dim inStr = False
            For Each c In sql
                If c = "'"c Then inStr = Not inStr
                If c = "?"c AndAlso Not inStr Then Return True
            Next
            Return False
        End Function

        Private Shared Function Prefix(ByVal n As String) As String
            Return If("@:$".IndexOf(n(0)) >= 0, n, "@" & n)
        End Function

        Friend Shared Function ToDb(ByVal v As Object) As Object
            If v Is Nothing Then Return DBNull.Value
            If TypeOf v Is PersistentBase Then Return ToDb(DirectCast(v, PersistentBase).KeyValue)
            If TypeOf v Is Decimal Then Return CDbl(v)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            If TypeOf v Is TimeSpan Then Return DirectCast(v, TimeSpan).TotalSeconds
            If TypeOf v Is Color Then Return DirectCast(v, Color).ToArgb()
            If TypeOf v Is Char Then Return v.ToString()
            If TypeOf v Is Image Then
                Using ms As New MemoryStream()
                    DirectCast(v, Image).Save(ms, Imaging.ImageFormat.Png)
                    Return ms.ToArray()
                End Using
            End If
            Return v
        End Function

        Private Function Run(Of T)(ByVal sql As String, ByVal f As Func(Of T)) As T
            SyncLock Me
                Try
                    Return f()
                Catch ex As SqliteException
                    If ex.Message.IndexOf("constraint", StringComparison.OrdinalIgnoreCase) >= 0 Then Throw New ConstraintViolationException(sql, ex)
                    Throw New SqlExecutionErrorException(sql, ex)
                End Try
            End SyncLock
        End Function

        Public Function ExecuteNonQuery(ByVal sql As String, Optional ByVal names() As String = Nothing, Optional ByVal values() As Object = Nothing) As Integer
            Return Run(sql, Function()
                                Using cmd = Command(sql, names, values)
                                    Return cmd.ExecuteNonQuery()
                                End Using
                            End Function)
        End Function

        Public Function ExecuteScalar(ByVal sql As String, Optional ByVal names() As String = Nothing, Optional ByVal values() As Object = Nothing) As Object
            Return Run(sql, Function()
                                Using cmd = Command(sql, names, values)
                                    Dim r = cmd.ExecuteScalar()
                                    Return If(IsDBNull(r), Nothing, r)
                                End Using
                            End Function)
        End Function

        ''' Runs a query; returns the rows, and in cols the column names and types.
        Friend Function Query(ByVal sql As String, ByVal names() As String, ByVal values() As Object, ByRef cols As List(Of KeyValuePair(Of String, Type))) As List(Of Object())
            Dim c As List(Of KeyValuePair(Of String, Type)) = Nothing
            Dim rows = Run(sql, Function()
                                    Dim l As New List(Of Object())
                                    Using cmd = Command(sql, names, values), r = cmd.ExecuteReader()
                                        c = Enumerable.Range(0, r.FieldCount).Select(Function(i) New KeyValuePair(Of String, Type)(r.GetName(i), r.GetFieldType(i))).ToList()
                                        While r.Read()
                                            Dim a(r.FieldCount - 1) As Object
                                            For i = 0 To a.Length - 1
                                                Try
                                                    a(i) = r.GetValue(i)
                                                Catch ex As FormatException
                                                    a(i) = r.GetString(i)
                                                End Try
                                                If IsDBNull(a(i)) Then a(i) = Nothing
                                            Next
                                            l.Add(a)
                                        End While
                                    End Using
                                    Return l
                                End Function)
            cols = c
            Return rows
        End Function

        Friend Sub BeginTransaction()
            If _tx Is Nothing Then _tx = Connection().BeginTransaction()
        End Sub

        Friend Sub EndTransaction(ByVal commit As Boolean)
            If _tx Is Nothing Then Return
            If commit Then _tx.Commit() Else _tx.Rollback()
            _tx.Dispose() : _tx = Nothing
        End Sub

        Friend Function Columns(ByVal table As String) As HashSet(Of String)
            Dim cols As List(Of KeyValuePair(Of String, Type)) = Nothing
            Return New HashSet(Of String)(Query("PRAGMA table_info(" & Q(table) & ")", Nothing, Nothing, cols).Select(Function(r) CStr(r(1))), StringComparer.OrdinalIgnoreCase)
        End Function

        Friend Shared Function Q(ByVal name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        Friend Shared Function SqlType(ByVal t As Type) As String
            t = If(Nullable.GetUnderlyingType(t), t)
            If GetType(PersistentBase).IsAssignableFrom(t) Then Return SqlType(XPClassInfo.Of(t).Key.MemberType)
            If t.IsEnum Then Return "INT"
            Select Case Type.GetTypeCode(t)
                Case TypeCode.Boolean : Return "BIT"
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.UInt16, TypeCode.Int32 : Return "INT"
                Case TypeCode.UInt32, TypeCode.Int64, TypeCode.UInt64 : Return "BIGINT"
                Case TypeCode.Single, TypeCode.Double : Return "DOUBLE"
                Case TypeCode.Decimal : Return "DECIMAL"
                Case TypeCode.DateTime : Return "DATETIME"
                ' Strings map to unbounded TEXT columns. XPO maps a string member without a size
                ' attribute to a column of its default size of 100 characters.
                Case TypeCode.String, TypeCode.Char : Return "TEXT"
            End Select
            If t Is GetType(Guid) Then Return "GUID"
            If t Is GetType(TimeSpan) Then Return "DOUBLE"
            If t Is GetType(Color) Then Return "INT"
            Return "BLOB"
        End Function

        ''' Creates or extends the table of a class as the auto-create option allows; otherwise checks it.
        Friend Sub EnsureSchema(ByVal ci As XPClassInfo)
            If Not ci.IsPersistent OrElse AutoCreateOption = AutoCreateOption.SchemaAlreadyExists Then Return
            SyncLock Me
                If _checked.Contains(ci.TableName) Then Return
                Dim canCreate = AutoCreateOption = AutoCreateOption.DatabaseAndSchema OrElse AutoCreateOption = AutoCreateOption.SchemaOnly
                Dim have = Columns(ci.TableName)
                Dim key = ci.Key
                Dim want As New List(Of String)
                For Each m In ci.PersistentProperties
                    If m IsNot key Then want.Add(Q(m.MappingField) & " " & SqlType(m.MemberType))
                Next
                If ci.OptimisticLocking Then want.Add(Q("OptimisticLockField") & " INT")
                If ci.DeferredDeletion Then want.Add(Q("GCRecord") & " INT")
                If have.Count = 0 Then
                    If Not canCreate Then Throw New SchemaCorrectionNeededException("table " & ci.TableName & " is missing")
                    Dim keyDef = Q(key.MappingField) & If(key.AutoGenerate AndAlso SqlType(key.MemberType) = "INT", " INTEGER PRIMARY KEY AUTOINCREMENT", " " & SqlType(key.MemberType) & " PRIMARY KEY")
                    ExecuteNonQuery("CREATE TABLE " & Q(ci.TableName) & " (" & String.Join(", ", {keyDef}.Concat(want)) & ")")
                Else
                    For Each w In want
                        Dim col = w.Substring(1, w.LastIndexOf(""""c) - 1)
                        If have.Contains(col) Then Continue For
                        If Not canCreate Then Throw New SchemaCorrectionNeededException("column " & ci.TableName & "." & col & " is missing")
                        ExecuteNonQuery("ALTER TABLE " & Q(ci.TableName) & " ADD COLUMN " & w)
                    Next
                End If
                If canCreate Then
                    For Each m In ci.PersistentProperties
                        Dim ia = m.Indexed
                        If ia Is Nothing Then Continue For
                        ' Unique among live rows only: deleted rows carry a GCRecord, live ones count as 0 (SQLite NULLs never collide).
                        Dim live = ia.Unique AndAlso ci.DeferredDeletion
                        Dim cols = Q(m.MappingField) & If(live, ", IFNULL(""GCRecord"", 0)", "")
                        Try
                            ExecuteNonQuery("CREATE " & If(ia.Unique, "UNIQUE ", "") & "INDEX IF NOT EXISTS " & Q(If(ia.Name, "i" & m.MappingField & "_" & ci.TableName) & If(live, "_live", "")) & " ON " & Q(ci.TableName) & " (" & cols & ")")
                        Catch ex As ConstraintViolationException
                        End Try
                    Next
                End If
                _checked.Add(ci.TableName)
            End SyncLock
        End Sub

        Public Overridable Sub Dispose() Implements IDisposable.Dispose
            If _conn IsNot Nothing Then
                EndTransaction(False)
                _conn.Dispose() : _conn = Nothing
            End If
        End Sub
    End Class

    ''' Keeps its tables in memory (an SQLite ":memory:" database kept open) until it is disposed.
    Public Class InMemoryDataStore
        Inherits SQLiteConnectionProvider
        ''' <summary>
        ''' Only the parameterless and auto-create constructors exist. XPO's InMemoryDataStore is
        ''' built on a DataSet: it can also be constructed over one and read or written as XML. This
        ''' SQLite-backed stub offers none of that.
        ''' </summary>
        Public Sub New()
            Me.New(AutoCreateOption.DatabaseAndSchema)
        End Sub
        Public Sub New(ByVal autoCreateOption As AutoCreateOption)
            MyBase.New(":memory:", autoCreateOption)
        End Sub
        Protected Overrides Function Open() As SqliteConnection
            Dim c As New SqliteConnection("Data Source=:memory:;Version=3;")
            c.Open()
            Return c
        End Function
    End Class

    ''' <summary>
    ''' Only the static connection-string builders are kept. XPO's AccessConnectionProvider is
    ''' itself a data store. Here CreateProviderFromString ignores the MSAccess value these strings
    ''' carry and opens their Data Source as an SQLite file.
    ''' </summary>
    Public NotInheritable Class AccessConnectionProvider
        Public Shared Function GetConnectionString(ByVal database As String) As String
            Return GetConnectionString(database, "Admin", "")
        End Function
        Public Shared Function GetConnectionString(ByVal database As String, ByVal userId As String, ByVal password As String) As String
            Return "XpoProvider=MSAccess;Provider=Microsoft.Jet.OLEDB.4.0;Mode=Share Deny None;Data Source=" & Quote(database) & ";User ID=" & userId & ";Password=" & Quote(password) & ";"
        End Function
        Public Shared Function GetConnectionString(ByVal database As String, ByVal password As String) As String
            Return GetConnectionString(database, "Admin", password)
        End Function
        Public Shared Function GetConnectionStringACE(ByVal database As String, ByVal password As String) As String
            Return "XpoProvider=MSAccess;Provider=Microsoft.ACE.OLEDB.12.0;Mode=Share Deny None;Data Source=" & Quote(database) & ";Jet OLEDB:Database Password=" & Quote(password) & ";"
        End Function
        Private Shared Function Quote(ByVal s As String) As String
            Return """" & If(s, "").Replace("""", """""") & """"
        End Function
    End Class

End Namespace
