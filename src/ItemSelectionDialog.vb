Imports DevExpress.XtraGrid

Friend Class ItemSelectionDialog

    Private lista As List(Of TextRecord)

    Public Sub New(ByVal ListaFatture As List(Of TextRecord))
        InitializeComponent()
        ' Columns bind by FieldName, so TextRecord must expose NomeAZaccess, Note and Mese.
        GridControl.DataSource = ListaFatture
        For Each F As TextRecord In ListaFatture
        Next

    End Sub
End Class
