Imports DevExpress.XtraReports.UI

''' <summary>
''' Privacy notice for the clients of the data source, one page each, under the company's logo,
''' name and address (parameters pAziRagSoc, pAziIndirizzo; texts Testo and TestoFirma).
''' </summary>
Public Class rptInformativaPrivacy
    Inherits XtraReport

    ''' <summary>
    ''' Starts hidden and empty at the band's top-left; the name and address labels begin at x 170,
    ''' clear of its 150-wide box.
    ''' </summary>
    Friend picAziLogo As New XRPictureBox With {.Name = "picAziLogo", .LocationFloat = New DevExpress.Utils.PointFloat(0, 0), .SizeF = New SizeF(150.0!, 80.0!), .Visible = False}

    Public Sub New()
        ' Each pair is a parameter name and its default. The company name and address default to
        ' empty, and Testo defaults to the opening phrase of the body.
        For Each p As String() In {New String() {"pAziRagSoc", ""}, New String() {"pAziIndirizzo", ""},
                                   New String() {"Testo", "In base all'articolo 13 del D.Lgs 196/2003, "}, New String() {"TestoFirma", "Firma per accettazione integrale dell'informativa"}}
            ' Hidden parameters are not shown for editing, so the caller must set their values.
            Parameters.Add(New DevExpress.XtraReports.Parameters.Parameter With {.Name = p(0), .Value = p(1), .Visible = False})
        Next
        ' The format starts with {0}, so the Testo text goes in front of the fixed paragraph.
        Dim corpo As XRLabel = SalesDocumentReport.NewLabel(0, 650, 200, "", "Parameters.Testo", "{0}la informiamo che i dati personali da lei forniti sono trattati per la gestione del rapporto commerciale e delle comunicazioni a lei rivolte, con strumenti manuali e informatici, e non sono diffusi a terzi. Potra' in ogni momento chiederne la consultazione, la correzione o la cancellazione.")
        ' Widened and heightened so the long paragraph wraps above the signature text.
        corpo.SizeF = New SizeF(650.0!, 120.0!)
        Dim detail As New DetailBand With {.HeightF = 500.0!}
        ' NomeCognome and CF are read from each data row to fill the greeting and the tax code.
        detail.Controls.AddRange(New XRControl() {picAziLogo, SalesDocumentReport.NewLabel(170, 480, 0, "", "Parameters.pAziRagSoc"), SalesDocumentReport.NewLabel(170, 480, 25, "", "Parameters.pAziIndirizzo"),
            SalesDocumentReport.NewLabel(0, 650, 110, "Informativa sul trattamento dei dati personali"), SalesDocumentReport.NewLabel(0, 650, 150, "", "NomeCognome", "Gentile {0},"),
            SalesDocumentReport.NewLabel(0, 650, 175, "", "CF", "Codice fiscale: {0}"), corpo, SalesDocumentReport.NewLabel(300, 350, 380, "", "Parameters.TestoFirma"), SalesDocumentReport.NewLabel(300, 350, 440, "________________________________")})
        Bands.Add(detail)
        PaperKind = System.Drawing.Printing.PaperKind.A4
    End Sub

End Class
