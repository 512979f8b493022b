''' <summary>
''' Builds XPO data access from the configured connection string: ApplyDataLayer swaps the
''' process-wide default layer, while the Create functions return new providers or layers without
''' touching global defaults.
''' </summary>
Public NotInheritable Class XpoDefaults
    Private Shared Function dradeTor_ConnectStringStd() As String
        Return AppConfiguration.GetConnectionString()
    End Function
    Public Shared Sub ApplyDataLayer(ByVal AutoCreate As DevExpress.Xpo.DB.AutoCreateOption)
        DevExpress.Xpo.XpoDefault.DataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(dradeTor_ConnectStringStd, AutoCreate)
        ' Clearing the default Session keeps it from staying bound to the previous data layer.
        DevExpress.Xpo.XpoDefault.Session = Nothing
    End Sub
    Public Shared Function CreateConnectionProvider(ByVal AutoCreate As DevExpress.Xpo.DB.AutoCreateOption) As DevExpress.Xpo.DB.IDataStore
        CreateConnectionProvider = DevExpress.Xpo.XpoDefault.GetConnectionProvider(dradeTor_ConnectStringStd, AutoCreate)
    End Function
    Public Shared Function CreateConnectionProviderTracked(ByVal AutoCreate As DevExpress.Xpo.DB.AutoCreateOption, ByRef dis() As System.IDisposable) As DevExpress.Xpo.DB.IDataStore
        ' dis receives the objects the caller should dispose together with the provider.
        CreateConnectionProviderTracked = DevExpress.Xpo.XpoDefault.GetConnectionProvider(dradeTor_ConnectStringStd, AutoCreate, dis)
    End Function
    Public Shared Function CreateDataLayer(ByVal AutoCreate As DevExpress.Xpo.DB.AutoCreateOption) As DevExpress.Xpo.IDataLayer
        CreateDataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(dradeTor_ConnectStringStd, AutoCreate)
    End Function

End Class
