' Builds XPO data access from one decoded connection string, shared by all four methods.
' InitializeDataLayer replaces the process-wide default layer. The other three return a new
' provider or layer to the caller and leave the XPO defaults unchanged.
Imports System.Data.SqlClient
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.Utils
Imports DevExpress.Data.Filtering.Helpers
Imports DevExpress.Data.Filtering

Public NotInheritable Class DataLayerSetup

    Public Shared Sub InitializeDataLayer(ByVal autoCreate As AutoCreateOption)
        XpoDefault.DataLayer = XpoDefault.GetDataLayer(StringDecoder.GetString(1379034224), autoCreate)
        ' Clearing the default session makes XPO create a new one on its next use, bound to the
        ' layer just set, instead of keeping a session tied to the previous layer.
        XpoDefault.Session = Nothing
    End Sub

    Public Shared Function GetDefaultDataStore(ByVal autoCreate As AutoCreateOption) As DevExpress.Xpo.DB.IDataStore
        Return XpoDefault.GetConnectionProvider(StringDecoder.GetString(1379034224), autoCreate)
    End Function

    ''' <summary>
    ''' disposableObjects receives the objects created for the connection; the caller must dispose
    ''' them once the returned store is no longer used.
    ''' </summary>
    Public Shared Function GetDefaultDataStoreWithDisposables(ByVal autoCreate As AutoCreateOption, ByRef disposableObjects() As System.IDisposable) As DevExpress.Xpo.DB.IDataStore
        Return XpoDefault.GetConnectionProvider(StringDecoder.GetString(1379034224), autoCreate, disposableObjects)
    End Function

    Public Shared Function GetDefaultDataLayer(ByVal autoCreate As AutoCreateOption) As IDataLayer
        Return XpoDefault.GetDataLayer(StringDecoder.GetString(1379034224), autoCreate)
    End Function

End Class
