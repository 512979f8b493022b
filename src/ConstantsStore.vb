' Keeps a single Costanti record in sync with a value computed from fornitore objects.
' EnsureConstantsRecord evaluates a parsed criteria over fornitore, looks up the record by the
' code from StringResources, creates it if needed, then stores the result as an integer.
Imports synoTro.dradeTor
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering

Public NotInheritable Class ConstantsStore

    Friend Shared Sub EnsureConstantsRecord(ByVal xpoSession As Session)
        Dim costante As Costanti
        ' Evaluate returns Nothing when the expression yields no value, and that case skips every
        ' write below.
        Dim valoreCalcolato As Object = xpoSession.Evaluate(Of fornitore)(CriteriaOperator.Parse(StringDecoder.GetString(1379135623)), Nothing)
        costante = xpoSession.FindObject(Of Costanti)(CriteriaOperator.Parse(StringDecoder.GetString(1379130338), StringResources.GetConstantCode()))
        ' When the evaluation is Nothing, an existing record is left unchanged and no new record
        ' is created.
        If valoreCalcolato IsNot Nothing Then
            If costante Is Nothing Then
                costante = New Costanti(xpoSession)
                costante.gid = Guid.NewGuid()
                costante.dataCreazione = DateTime.Now
                costante.idCostante = StringResources.GetConstantCode()
                costante.descrizione = StringResources.GetConstantDescription()
            End If
            ' CInt throws if the evaluated value cannot convert to Integer or lies outside its
            ' range.
            costante.valore = CInt(valoreCalcolato)
            costante.dataUltimaModifica = DateTime.Now
            costante.Save()
        End If
    End Sub

End Class
