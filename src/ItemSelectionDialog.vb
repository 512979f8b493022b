Imports DevExpress.XtraGrid

Friend Class ItemSelectionDialog

    Private lista As List(Of TextRecord)

    Public Sub New(ByVal ListaFatture As List(Of TextRecord))
        InitializeComponent()
        ' Columns bind by FieldName (NomeAZaccess, Note, Mese); TextRecord only has Get methods, so the rows are projected.
        GridControl.DataSource = ListaFatture.Select(Function(r) New With {.NomeAZaccess = r.GetCode(), .Note = r.GetNote(), .Mese = r.GetLabel()}).ToList()
        For Each F As TextRecord In ListaFatture
        Next

    End Sub
End Class
