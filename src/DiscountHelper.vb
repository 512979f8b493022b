' Keeps one sconto row per Produttore, with all ten discount values set to zero when it is first
' created, and reads a category's discount value from such a row. EnsureDiscounts adds any row
' that is missing, and RemoveDuplicateDiscounts trims a producer's matches down to the first one.
' Both find a producer's rows with the same decoded criteria, using the producer as its parameter.
' GetDiscountValue maps a category Guid to a position through GuidCatalog. It then reads the
' persistent member whose name ends with that position.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class DiscountHelper

    ''' <summary>
    ''' Builds a fresh sconto in the caller's session with a new gid, no merceologica, zero in all
    ''' ten slots and both timestamps set to Now, then saves it; the caller must pass a session that
    ''' is already open.
    ''' </summary>
    Friend Shared Sub CreateDiscount(ByRef session As Session, ByRef producer As Produttore)
        Dim discount As New sconto(session)
        discount.produttore = producer
        discount.merceologica = Nothing
        discount.gid = Guid.NewGuid()
        discount.sconto1 = 0D
        discount.sconto2 = 0D
        discount.sconto3 = 0D
        discount.sconto4 = 0D
        discount.sconto5 = 0D
        discount.sconto6 = 0D
        discount.sconto7 = 0D
        discount.sconto8 = 0D
        discount.sconto9 = 0D
        discount.sconto10 = 0D
        discount.dataCreazione = Now
        discount.dataUltimaModifica = Now
        discount.Save()
    End Sub

    ''' <summary>
    ''' Opens its own session and walks every Produttore, creating the zeroed sconto only where the
    ''' lookup finds nothing; calling it again adds no second row for a producer that already has a
    ''' match.
    ''' </summary>
    Friend Shared Sub EnsureDiscounts()
        Using session As New Session()
            Using producers As New XPCollection(Of Produttore)(session)
                For Each producer As Produttore In producers
                    ' FindObject returns Nothing when no sconto matches, which is the only case
                    ' that leads to a new row.
                    Dim discount As sconto = session.FindObject(Of sconto)(CriteriaOperator.Parse(StringDecoder.GetString(1379132960), producer))
                    If discount Is Nothing Then
                        discount = New sconto(session)
                        discount.produttore = producer
                        discount.merceologica = Nothing
                        discount.gid = Guid.NewGuid()
                        discount.dataCreazione = Now
                        discount.dataUltimaModifica = Now
                        discount.sconto1 = 0D
                        discount.sconto2 = 0D
                        discount.sconto3 = 0D
                        discount.sconto4 = 0D
                        discount.sconto5 = 0D
                        discount.sconto6 = 0D
                        discount.sconto7 = 0D
                        discount.sconto8 = 0D
                        discount.sconto9 = 0D
                        discount.sconto10 = 0D
                        discount.Save()
                    End If
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' For each producer, loads all sconto rows that match the same criteria used by
    ''' EnsureDiscounts; with three matches, indexes 2 and 1 are deleted and index 0 stays.
    ''' </summary>
    Friend Shared Sub RemoveDuplicateDiscounts()
        Using session As New Session()
            Using producers As New XPCollection(Of Produttore)(session)
                For Each producer As Produttore In producers
                    Using discounts As New XPCollection(Of sconto)(session, CriteriaOperator.Parse(StringDecoder.GetString(1379132960), producer))
                        If discounts.Count > 1 Then
                            ' Walks backwards down to 1, so the element at index 0 is never
                            ' deleted and the indexes still to be visited are not shifted by
                            ' earlier deletions.
                            For index As Integer = discounts.Count - 1 To 1 Step -1
                                discounts(index).Delete()
                            Next
                        End If
                    End Using
                Next
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Turns a category Guid into a member name by appending its catalog position to a decoded
    ''' prefix; for position 3 the prefix plus "3" is read through GetMemberValue and converted with
    ''' CDec.
    ''' </summary>
    Friend Shared Function GetDiscountValue(discount As sconto, categoryId As Guid) As Decimal
        If discount Is Nothing Then
            Throw New ArgumentException(StringDecoder.GetString(1379111124))
        End If
        Dim result As Decimal
        Dim position As Integer = GuidCatalog.GetGuidPosition(categoryId)
        ' A negative position means the Guid has no place in GuidCatalog, so no member name can be
        ' formed and an exception is raised instead.
        If position < 0 Then
            Throw New Exception(StringDecoder.GetString(1379110956))
        End If
        Dim memberName As String = StringDecoder.GetString(1379111008) & CStr(position)
        result = CDec(discount.GetMemberValue(memberName))
        Return result
    End Function
End Class
