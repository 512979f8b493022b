''' <summary>
''' Report constructed directly over a list of stampaArticoli as its data source.
''' </summary>
Public Class rptBarCode

    Public Sub New(ByVal dsOriginating As List(Of dati.stampaArticoli))
        MyBase.New()
        InitializeComponent()
        Me.DataSource = dsOriginating
    End Sub
End Class
