Imports synoTro.dradeTor

Public NotInheritable Class FidelityTypeSeeder
    ''' <summary>
    ''' Inserts each movement type only when no row has its fixed key, so repeated runs add nothing.
    ''' Existing rows, including their descrizione, are never updated. If session is a UnitOfWork,
    ''' nothing is written until the caller commits it.
    ''' </summary>
    Friend Shared Sub SeedMovementTypes(session As DevExpress.Xpo.Session)
        Dim g As Guid

        'TIPO MOVIMENTO FIRST 
        g = New Guid("{0C74EE95-409A-43bb-93BE-7726FEB09F67}")
        ' GetObjectByKey returns Nothing when no row has key g, and that is the only existence
        ' check made.
        Dim fidTipoMovimentoFIRST As fidelityTipiMovimento = session.GetObjectByKey(Of fidelityTipiMovimento)(g)
        If fidTipoMovimentoFIRST Is Nothing Then
            fidTipoMovimentoFIRST = New fidelityTipiMovimento(session)
            With fidTipoMovimentoFIRST
                .gid = g
                ' Two separate Date.Now reads in local time, so the two timestamps can differ by a
                ' few ticks.
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now
                .descrizione = "FIRST"
                .Save()
            End With
        End If
        'TIPO MOVIMENTO VISITA 
        g = New Guid("{B2A7B5C9-6022-4c91-9A2E-A5CE820C6187}")
        Dim fidTipoMovimentoVISITA As fidelityTipiMovimento = session.GetObjectByKey(Of fidelityTipiMovimento)(g)
        If fidTipoMovimentoVISITA Is Nothing Then
            fidTipoMovimentoVISITA = New fidelityTipiMovimento(session)
            With fidTipoMovimentoVISITA
                .gid = g
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now
                .descrizione = "VISITA"
                .Save()
            End With
        End If
        'TIPO MOVIMENTO SPESA 
        g = New Guid("{9BFCB265-A0EE-4e83-9F12-7BE36CF2B2AD}")

        Dim fidTipoMovimentoSPESA As fidelityTipiMovimento = session.GetObjectByKey(Of fidelityTipiMovimento)(g)
        If fidTipoMovimentoSPESA Is Nothing Then
            fidTipoMovimentoSPESA = New fidelityTipiMovimento(session)
            With fidTipoMovimentoSPESA
                .gid = g
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now

                .descrizione = "SPESA"
                .Save()
            End With
        End If

        'TIPO MOVIMENTO BONUS INIZIALE
        g = New Guid("{0D5ABA4F-C08C-450c-8AE1-5321D983BBFB}")

        Dim fidTipoMovimentoBONUSINIZIALE As fidelityTipiMovimento = session.GetObjectByKey(Of fidelityTipiMovimento)(g)
        If fidTipoMovimentoBONUSINIZIALE Is Nothing Then
            fidTipoMovimentoBONUSINIZIALE = New fidelityTipiMovimento(session)
            With fidTipoMovimentoBONUSINIZIALE
                .gid = g
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now

                .descrizione = "BONUS INIZIALE"
                .Save()
            End With
        End If

        'TIPO MOVIMENTO DEBITO
        g = New Guid("{78B7EBED-393D-4936-968B-DBD94DD591C6}")

        Dim fidTipoMovimentoDEBITO As fidelityTipiMovimento = session.GetObjectByKey(Of fidelityTipiMovimento)(g)
        If fidTipoMovimentoDEBITO Is Nothing Then
            fidTipoMovimentoDEBITO = New fidelityTipiMovimento(session)
            With fidTipoMovimentoDEBITO
                .gid = g
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now

                .descrizione = "DEBITO X PROMOZIONE"
                .Save()
            End With
        End If

        'TIPO MOVIMENTO CREDITO X ABBONAMENTO 
        g = New Guid("{199D4FCA-D8A5-4785-9A4A-03347E4D87B1}")

        Dim fidTipoMovimentoCREDITOABBONAMENTO As fidelityTipiMovimento = session.GetObjectByKey(Of fidelityTipiMovimento)(g)
        If fidTipoMovimentoCREDITOABBONAMENTO Is Nothing Then
            fidTipoMovimentoCREDITOABBONAMENTO = New fidelityTipiMovimento(session)
            With fidTipoMovimentoCREDITOABBONAMENTO
                .gid = g
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now

                .descrizione = "CREDITO PER VOUCHER"
                .Save()
            End With
        End If

        'TIPO MOVIMENTO SCONTO CASSA 
        g = New Guid("{A6FFFF12-BCFA-4e42-82B7-256116A77C57}")

        Dim fidTipoMovimentoSCONTOCASSA As fidelityTipiMovimento = session.GetObjectByKey(Of fidelityTipiMovimento)(g)
        If fidTipoMovimentoSCONTOCASSA Is Nothing Then
            fidTipoMovimentoSCONTOCASSA = New fidelityTipiMovimento(session)
            With fidTipoMovimentoSCONTOCASSA
                .gid = g
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now

                .descrizione = "SCONTO MANUALE CASSA"
                .Save()
            End With
        End If

        ' StringDecoder must return the same GUID text on every run, or a new row is added each
        ' time. Invalid text makes New Guid throw here, after the seven earlier types are already
        ' saved.
        g = New Guid(StringDecoder.GetString(1379135865))

        Dim fidTipoMovimentoAGGIUNTIVO As fidelityTipiMovimento = session.GetObjectByKey(Of fidelityTipiMovimento)(g)
        If fidTipoMovimentoAGGIUNTIVO Is Nothing Then
            fidTipoMovimentoAGGIUNTIVO = New fidelityTipiMovimento(session)
            With fidTipoMovimentoAGGIUNTIVO
                .gid = g
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now

                .descrizione = StringDecoder.GetString(1379135650)
                .Save()
            End With
        End If


    End Sub

    ''' <summary>
    ''' Each call builds a new Guid with the same value, so compare keys with = or Equals.
    ''' </summary>
    Friend Shared Function GetPrimaryTypeKey() As Guid
        Dim g As New Guid("{0C74EE95-409A-43bb-93BE-7726FEB09F67}")
        Return g
    End Function
    Friend Shared Function GetSecondaryTypeKey() As Guid
        Dim g As New Guid("{9BFCB265-A0EE-4e83-9F12-7BE36CF2B2AD}")
        Return g
    End Function
    Friend Shared Function GetTertiaryTypeKey() As Guid
        Dim g As New Guid("{B2A7B5C9-6022-4c91-9A2E-A5CE820C6187}")
        Return g
    End Function


End Class
