' Opens an XPO data layer, purges objects marked deleted, then writes Costanti rows that mirror
' values evaluated over Produttore, cliente and fornitore. Purging and seeding sit in separate Try
' blocks, so a purge failure can stop seeding. Each seeding step looks up its constant by
' idCostante and, if it is missing, creates it with a new gid and creation date. It then stores
' the value, stamps the modification date and saves. RunMaintenanceScript stands apart and runs
' raw SQL through the session.
Imports DevExpress.Data.Filtering
Imports synoTro.dradeTor

Public NotInheritable Class DatabaseSeeder

    Friend Shared Sub ConnectAndPurge()
        ' DatabaseAndSchema lets XPO create the database and any missing tables. The Using blocks
        ' dispose the session and the layer once purging and seeding end.
        Using dl As DevExpress.Xpo.IDataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(AppConfiguration.GetConnectionString(), DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
            Using session = New DevExpress.Xpo.Session(dl)
                PurgeDeletedObjectsSafely(session)
            End Using
        End Using
    End Sub

    Friend Shared Sub PurgeDeletedObjectsSafely(session As DevExpress.Xpo.Session)
        ' A SchemaCorrectionNeededException is swallowed and seeding still runs. Any other
        ' exception shows a dialog and returns before seeding.
        Try
            Dim deletedObjects As DevExpress.Xpo.Helpers.PurgeResult
            ' Only the purge's side effect matters, because the returned PurgeResult is never
            ' read.
            deletedObjects = session.PurgeDeletedObjects()
        Catch e As DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException
        Catch ex As Exception
            Dim msg As New ErrorReporter(StringDecoder.GetString(1379133586), ex, StringDecoder.GetString(1379128200))
            msg.ShowErrorDialog(False)
            Return
        End Try

        Try
            DatabaseSeeder.SeedConstants(session)
        Catch ex As Exception
            Dim msg As New ErrorReporter(StringDecoder.GetString(1379133636), ex, StringDecoder.GetString(1379128200))
            ' Seeding and reporting stop at the first thrown exception, so a failure in the
            ' producer constant also skips the customer and supplier constants.
            msg.ShowErrorDialog(False)
        End Try
    End Sub

    Friend Shared Sub SeedConstants(session As DevExpress.Xpo.Session)
        'verifico se il fatturatoLimbo deve essere materializzato per il produttore
        Dim calcoloFatturatoLimbo As Object = session.Evaluate(Of Produttore)(CriteriaOperator.Parse("materializzaFatturatoLimbo"), Nothing)
        Dim costanteProduttore As Costanti = session.FindObject(Of Costanti)(CriteriaOperator.Parse("idCostante=?", StringDecoder.GetString(1379130183)))

        ' When Evaluate yields Nothing, no constant is created and an existing one keeps its old
        ' value.
        If calcoloFatturatoLimbo IsNot Nothing Then
            If costanteProduttore Is Nothing Then
                costanteProduttore = New Costanti(session)
                costanteProduttore.gid = Guid.NewGuid
                costanteProduttore.dataCreazione = Date.Now
                costanteProduttore.idCostante = StringDecoder.GetString(1379130183)
            End If

            ' The evaluated object is converted to Integer. If it cannot be converted, the
            ' exception reaches the caller's Try, which shows the error dialog.
            costanteProduttore.valore = CType(calcoloFatturatoLimbo, Integer)
            costanteProduttore.dataUltimaModifica = Date.Now
            costanteProduttore.Save()
        End If

        ' These run only after the producer constant has saved without error.
        DatabaseSeeder.SeedCustomerDiscountConstant(session)
        DatabaseSeeder.SeedSupplierEnasarcoConstant(session)
    End Sub

    Private Shared Sub SeedCustomerDiscountConstant(session As DevExpress.Xpo.Session)
        'verifico se lo sconto extra da listino può essere applicato al cliente
        Dim scontoExtraClienteNuovo As Object = session.Evaluate(Of cliente)(CriteriaOperator.Parse("scontoExtraClienteNuovo"), Nothing)
        Dim costanteCliente As Costanti = session.FindObject(Of Costanti)(CriteriaOperator.Parse("idCostante=?", StringDecoder.GetString(1379128403)))

        If scontoExtraClienteNuovo IsNot Nothing Then
            If costanteCliente Is Nothing Then
                costanteCliente = New Costanti(session)
                costanteCliente.gid = Guid.NewGuid
                costanteCliente.dataCreazione = Date.Now
                costanteCliente.idCostante = StringDecoder.GetString(1379128403)
            End If
            Dim percentuale As Integer = CType(scontoExtraClienteNuovo, Integer)
            ' Only an upper cap applies: 120 is stored as 99, while 0 or a negative value passes
            ' through unchanged.
            If percentuale > 99 Then percentuale = 99
            costanteCliente.valore = percentuale
            costanteCliente.dataUltimaModifica = Date.Now
            costanteCliente.Save()
        End If
    End Sub

    Private Shared Sub SeedSupplierEnasarcoConstant(session As DevExpress.Xpo.Session)
        'verifico se il fornitore deve avere il bottone enasarco
        Dim visualizzaEnasarcoScadenzeExp As Object = session.Evaluate(Of fornitore)(CriteriaOperator.Parse("visualizzaEnasarcoScadenzeExp"), Nothing)
        Dim costanteFornitore As Costanti = session.FindObject(Of Costanti)(CriteriaOperator.Parse("idCostante=?", StringResources.GetConstantCode()))

        If visualizzaEnasarcoScadenzeExp IsNot Nothing Then
            If costanteFornitore Is Nothing Then
                costanteFornitore = New Costanti(session)
                costanteFornitore.gid = Guid.NewGuid
                costanteFornitore.dataCreazione = Date.Now
                costanteFornitore.idCostante = StringResources.GetConstantCode()
            End If

            costanteFornitore.valore = CType(visualizzaEnasarcoScadenzeExp, Integer)
            costanteFornitore.dataUltimaModifica = Date.Now
            costanteFornitore.Save()
        End If
    End Sub

    ''' <summary>
    ''' Any error is shown in a message box with its text and is not rethrown, so the caller keeps
    ''' running.
    ''' </summary>
    Public Shared Sub RunMaintenanceScript(session As DevExpress.Xpo.Session)
        Try
            Dim SQL As String = "DELETE Custom_fatture_fornitoriRata where fornitoriRata.gid in (select gid from fornitoriRata where fornitoriRata.fattura_acquisto is null);" & vbCrLf
            ' The SQL goes straight to the database through ExecuteNonQuery, outside XPO's object
            ' tracking.
            session.ExecuteNonQuery(SQL)
        Catch ex As Exception
            MsgBox("Non sono riuscito a eseguire il patch-2.0.0.20\Patch.eseguiPatch_20140212:)" & vbCrLf & ex.Message)
        End Try
    End Sub

End Class
