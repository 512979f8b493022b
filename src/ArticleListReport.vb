Imports DevExpress.XtraReports.UI

''' <summary>
''' Lists articles with movimentaMagazzino set, sorted by idArticolo, on landscape A4 pages.
''' </summary>
Public NotInheritable Class ArticleListReport
    Inherits XtraReport

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container owns the XPO session, releasing it here.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim session As New DevExpress.Xpo.Session(Me.components)
        Dim pageHeader As New PageHeaderBand With {.HeightF = 60.0!}
        Dim detail As New DetailBand With {.HeightF = 23.0!}
        Dim cols As String()() = {New String() {"idArticolo", "Codice", "100", Nothing}, New String() {"descrizione", "Descrizione", "250", Nothing}, _
            New String() {"produttore.descrizione", "Produttore", "140", Nothing}, New String() {"esistenza", "Esistenza", "80", "{0:0.##}"}, _
            New String() {"scortaMinima", "Scorta min.", "80", "{0:0.##}"}, New String() {"ordinato", "Ordinato", "80", "{0:0.##}"}}
        pageHeader.Controls.Add(New XRLabel With {.Text = "Elenco articoli a magazzino", .SizeF = New SizeF(650, 23)})
        Dim x As Single = 0
        For Each c As String() In cols
            pageHeader.Controls.Add(New XRLabel With {.Text = c(1), .LocationFloat = New DevExpress.Utils.PointFloat(x, 30), .SizeF = New SizeF(CSng(c(2)), 23)})
            Dim l As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(x, 0), .SizeF = New SizeF(CSng(c(2)), 23)}
            l.DataBindings.Add(New XRBinding("Text", Nothing, c(0), c(3)))
            detail.Controls.Add(l)
            x += CSng(c(2)) + 5
        Next
        detail.SortFields.Add(New GroupField("idArticolo"))
        Me.Bands.AddRange(New Band() {pageHeader, detail})
        Me.DataSource = New DevExpress.Xpo.XPCollection(Of synoTro.dradeTor.articolo)(session, DevExpress.Data.Filtering.CriteriaOperator.Parse("movimentaMagazzino = True"))
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Landscape = True
        Me.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
    End Sub

End Class
