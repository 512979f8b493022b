''' <summary>
''' Report bound directly to the list of article print records passed in.
''' </summary>
Public Class rptFrontalini

    Public Sub New(ByVal dsOriginating As List(Of dati.stampaArticoli))
        MyBase.New()
        InitializeComponent()
        Me.DataSource = dsOriginating
    End Sub
End Class
