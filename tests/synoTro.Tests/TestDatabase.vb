Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

' A fresh database file for one test, opened the way the program opens its own (an Access connection string,
' which the data layer stand-in keeps as an SQLite file), set as the default data layer.
Public NotInheritable Class TestDatabase
    Implements IDisposable

    Public ReadOnly Path As String = IO.Path.Combine(IO.Path.GetTempPath(), "synoTro-test-" & Guid.NewGuid().ToString("N") & ".mdb")
    Public ReadOnly Layer As IDataLayer

    Public Sub New()
        Layer = XpoDefault.GetDataLayer(AccessConnectionProvider.GetConnectionStringACE(Path, String.Empty), AutoCreateOption.DatabaseAndSchema)
        XpoDefault.DataLayer = Layer
        XpoDefault.Session = Nothing
    End Sub

    Public Function NewSession() As Session
        Return New Session(Layer)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        XpoDefault.DataLayer = Nothing
        Layer.Dispose()
        Try
            File.Delete(Path)
        Catch
        End Try
    End Sub
End Class
