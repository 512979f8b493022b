Imports System.Data.SqlClient
Namespace dradeTor
Class docTes


End Class
End Namespace

''' <summary>
''' Friend, so only this assembly can implement it; sits outside synoTro.
''' </summary>
Friend Interface IDocumentHandler
    Sub HandleDocumentOpened(parent As synoTro.dradeTor.docTes)
    Sub HandleDocumentClosed(parent As synoTro.dradeTor.docTes)
    Sub Refresh()
    Sub Save()
    Sub Reset()
End Interface
