Imports DevExpress.XtraReports.UI

''' <summary>
''' Each detail column sits under its header label, 5 units after the previous one.
''' </summary>
Public NotInheritable Class InventoryReport
    Inherits XtraReport

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim pageHeader As New PageHeaderBand With {.HeightF = 60.0!}
        Dim detail As New DetailBand With {.HeightF = 23.0!}
        Dim cols As String()() = {New String() {"idArticolo", "Codice", "100", Nothing}, New String() {"descrizione", "Descrizione", "300", Nothing}, _
            New String() {"esi", "Esistenza", "90", "{0:0.##}"}, New String() {"correzione", "Conteggio", "90", "{0:0.##}"}, New String() {"differenza", "Differenza", "90", "{0:0.##}"}}
        pageHeader.Controls.Add(New XRLabel With {.Text = "Inventario", .SizeF = New SizeF(650, 23)})
        Dim x As Single = 0
        For Each c As String() In cols
            pageHeader.Controls.Add(New XRLabel With {.Text = c(1), .LocationFloat = New DevExpress.Utils.PointFloat(x, 30), .SizeF = New SizeF(CSng(c(2)), 23)})
            Dim l As New XRLabel With {.LocationFloat = New DevExpress.Utils.PointFloat(x, 0), .SizeF = New SizeF(CSng(c(2)), 23)}
            l.DataBindings.Add(New XRBinding("Text", Nothing, c(0), c(3)))
            detail.Controls.Add(l)
            x += CSng(c(2)) + 5
        Next
        detail.SortFields.Add(New GroupField("idArticolo"))
        Me.CalculatedFields.Add(New CalculatedField With {.Name = "differenza", .Expression = "[correzione] - [esi]"})
        Me.Bands.AddRange(New Band() {pageHeader, detail})
        Me.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
    End Sub

End Class
