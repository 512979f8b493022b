''' <summary>
''' Keeps a list of tmpDoc items and one current item, which is set separately from the list.
''' </summary>
Public NotInheritable Class DocumentBatch

    Private documents As New List(Of synoTro.tmp.tmpDoc)
    Private currentDocument As synoTro.tmp.tmpDoc
    Private amount As Decimal

    ''' <summary>
    ''' Returns the live list rather than a copy, so changes a caller makes show up in this batch.
    ''' </summary>
    Public Function GetDocuments() As List(Of synoTro.tmp.tmpDoc)
        Return documents
    End Function

    Public Function GetCurrentDocument() As synoTro.tmp.tmpDoc
        Return currentDocument
    End Function

    ''' <summary>
    ''' Not checked: Nothing or a document outside the list is accepted.
    ''' </summary>
    Public Sub SetCurrentDocument(ByVal document As synoTro.tmp.tmpDoc)
        currentDocument = document
    End Sub

End Class
