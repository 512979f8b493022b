' Saves XPO entities inside a unit of work and reads or writes a few user settings. SaveEntity
' handles a first save by giving the entity a Guid, a creation time and a number drawn from a
' ConstantCounter. It commits the unit of work before the counter. Any failure is shown in a
' message box and resets gid so the entity still looks unsaved. The settings methods go through
' the DNSettings object from SettingsProvider. Each getter passes its own fallback to getValue.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class DataHelper
    ''' <summary>
    ''' salva un'entita' in modalita' gestita
    ''' </summary>
    Friend Shared Sub SaveEntity(ByRef ent As XPO_BASE, ByRef bRet As Boolean, uow As UnitOfWork)
        bRet = False
        'apro una unitofwork locale, se non e' stata passata dall'esterno
        If uow Is Nothing Then uow = New UnitOfWork
        Dim cl As ConstantCounter = Nothing
        Dim bIsNuovo As Boolean
        Try
            'se e' di nuovo inserimento, proteggo l'assegnazione del codice cliente
            'successiva
            If ent.gid = Nothing Then
                ent.gid = Guid.NewGuid
                ent.dataCreazione = DateTime.Now
                bIsNuovo = True
                ' The counter shares the unit of work's data layer. Its number is committed only
                ' after uow.CommitChanges succeeds, and the counter is disposed in Finally either
                ' way. The cast to cliente sends a new entity of any other type to the generic
                ' catch.
                cl = New ConstantCounter(uow.DataLayer, StringDecoder.GetString(1379128403), StringDecoder.GetString(1379128413), Guid.Empty)
                'estraggo il prossimo numero cliente
                CType(ent, cliente).idCliente = cl.Increment(False)
            End If
            ' Set on every save, new or existing, right before Save.
            ent.dataUltimaModifica = DateTime.Now
            ent.Save()
            'se tutto pasato senza solluzione di continuita', 
            uow.CommitChanges()
            If cl IsNot Nothing Then
                cl.Commit()
            End If
            bRet = True
        Catch exc As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            'rileviamo se ci sono violazioni dei vincoli di univocità dei dati.
            XtraMessageBox.Show("La modifica effettuata non e' valida e non e' salvabile", "Salvataggio dati non riuscito", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            ' Clearing gid lets a retry take the new-entity branch again. idCliente and
            ' dataCreazione keep the values assigned above.
            If bIsNuovo Then
                ent.gid = Nothing
            End If
        Catch exc As Exception
            XtraMessageBox.Show("La nuova anagrafica non e' valida e non e' salvabile", "impossibile salvare l'anagrafica", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Error)
            If bIsNuovo Then
                ent.gid = Nothing
            End If
            bRet = False
        Finally
            uow.Dispose()
            uow = Nothing
            If cl IsNot Nothing Then cl.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Passes 20 as the fallback to getValue, using the same key and section that SetItemsPerPage
    ''' writes.
    ''' </summary>
    Public Shared Function GetItemsPerPage() As Integer
        Dim dns As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim iNrRighe As Integer = 20
        iNrRighe = dns.getValue(StringDecoder.GetString(1379129093), iNrRighe, StringDecoder.GetString(1379129110))
        Return iNrRighe
    End Function

    ''' <summary>
    ''' Stored as a string and read back as an integer by GetItemsPerPage.
    ''' </summary>
    Public Shared Sub SetItemsPerPage(ByVal iNrRighe As Integer)
        Dim dns As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(StringDecoder.GetString(1379129093), CStr(iNrRighe), StringDecoder.GetString(1379129110))
    End Sub

    ''' <summary>
    ''' Same section as the page size but its own key, with 3 as the fallback.
    ''' </summary>
    Public Shared Function GetMaxAttempts() As Integer
        Dim dns As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim iNrColonne As Integer = 3
        iNrColonne = dns.getValue(StringDecoder.GetString(1379129191), iNrColonne, StringDecoder.GetString(1379129110))
        Return iNrColonne
    End Function

    Public Shared Sub SetMaxAttempts(ByVal iNrColonne As Integer)
        Dim dns As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(StringDecoder.GetString(1379129191), CStr(iNrColonne), StringDecoder.GetString(1379129110))
    End Sub

    ''' <summary>
    ''' Uses a different section from the two integer settings. The initial True is overwritten by
    ''' getValue, which is itself given True as the fallback.
    ''' </summary>
    Friend Shared Function GetEnabledFlag() As Boolean
        Dim bRet As Boolean = True
        Dim dns As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        bRet = dns.getValue(StringDecoder.GetString(1379129211), True, StringDecoder.GetString(1379127438))
        Return bRet
    End Function

    Friend Shared Sub SetEnabledFlag(ByVal bval As Boolean)
        Dim dns As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        dns.setValue(StringDecoder.GetString(1379129211), CStr(bval), StringDecoder.GetString(1379127438))
    End Sub
End Class
