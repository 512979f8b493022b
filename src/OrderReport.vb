Imports DevExpress.Data.Filtering

Public Class OrderReport

#Region " CTOR "

    Public Sub New(ByVal IdMain As Guid)
        MyBase.New()

        ' Must run first, because it creates xpcTo, which the following lines configure.
        Call InitializeComponent()

        ' Parameterized criteria limit loading to rows whose gid equals IdMain.
        xpcTo.Criteria = CriteriaOperator.Parse("[gid] = ?", IdMain)
        xpcTo.LoadingEnabled = True
        xpcTo.Load()

    End Sub

#End Region

End Class
