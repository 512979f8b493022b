' Counts all Produttore objects and stores the count in the Costanti row found by a parsed
' criteria, first creating that row with a new gid, creation time and labels if none exists, then
' stamping the modification time and saving it.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class ConstantSynchronizer
    Friend Shared Sub SyncProducerConstant(ByVal uow As Session)
        Dim c As Costanti
        Dim res As Object = uow.Evaluate(Of Produttore)(CriteriaOperator.Parse("COUNT()"), Nothing)

        c = uow.FindObject(Of Costanti)(CriteriaOperator.Parse(StringDecoder.GetString(1379130338), StringDecoder.GetString(1379130183)))
        If res IsNot Nothing Then
            If c Is Nothing Then
                c = New Costanti(uow)
                c.gid = Guid.NewGuid()
                c.dataCreazione = System.DateTime.Now
                c.idCostante = StringResources.GetPrimaryLabel()
                c.descrizione = StringResources.GetSecondaryLabel()
            End If
            ' Both new and existing rows get the count and the modification time before saving.
            c.valore = CInt(res)
            c.dataUltimaModifica = System.DateTime.Now
            c.Save()
        End If
    End Sub
End Class
