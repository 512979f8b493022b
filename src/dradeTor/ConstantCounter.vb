' Keeps a persistent integer counter stored as a Costanti record, found by its code and, when one
' is given, by a workstation id, and reads or advances it through one explicit XPO unit of work.
' Each path finds the record once and caches it in costante, creating it if absent, and writes
' with FlushChanges so changes stay in the open transaction until Commit. In daily mode the count
' restarts when the last change was not today. A LockingException clears the cache and retries
' from the lookup. Callers commit to persist flushed changes and dispose to release the unit of
' work.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.Data.Filtering

Namespace dradeTor
Friend NotInheritable Class ConstantCounter
    Implements IDisposable

    '-------------------------
    ' Variabili locali
    '-------------------------
    Private ReadOnly unitOfWork As ExplicitUnitOfWork
    ''' <summary>
    ''' Cached record shared by every read and write method; Nothing forces a fresh lookup, which is
    ''' how the retry paths reload it.
    ''' </summary>
    Private costante As [synoTro].[dradeTor].Costanti = Nothing
    Private ReadOnly codiceCostante As String = String.Empty
    Private ReadOnly descrizioneCostante As String = String.Empty
    ''' <summary>
    ''' Guid.Empty means no workstation: it selects the code-only criteria and stops CreateCounter
    ''' from linking a postazioni record.
    ''' </summary>
    Private ReadOnly idPostazione As Guid = Guid.Empty

    Public Sub New(ByVal dataLayer As IDataLayer, ByVal codice As String, ByVal descrizione As String, ByVal postazioneId As Guid)
        ' With an explicit unit of work, flushed changes go into an open transaction that only
        ' CommitChanges makes permanent.
        unitOfWork = New ExplicitUnitOfWork(dataLayer, New IDisposable() {})
        Me.codiceCostante = codice
        Me.descrizioneCostante = descrizione
        Me.idPostazione = postazioneId
    End Sub

    '-------------------------------------------------------
    ' Effettua la commit delle transazioni sul database
    '-------------------------------------------------------
    Public Sub Commit()
        unitOfWork.CommitChanges()
    End Sub

    '-------------------------------------------------------
    ' Criteria da utilizzare per trovare tutti gli
    ' eventuali oggetti Costanti usati per la sincro
    '-------------------------------------------------------
    Private Function GetCriteria() As CriteriaOperator
        ' The two criteria take one or two parameters, matching the arrays passed to Parse: the
        ' code alone, or the code plus the workstation id.
        If Me.idPostazione = Guid.Empty Then
            Return CriteriaOperator.Parse(StringDecoder.GetString(1379130338), New Object() {Me.codiceCostante})
        Else
            Return CriteriaOperator.Parse(StringDecoder.GetString(1379130359), New Object() {Me.codiceCostante, Me.idPostazione})
        End If
    End Function

    '---------------------
    ' Recupera l'ultimo valore del contatore
    '---------------------
    Friend Function ReadValue(ByVal giornaliero As Boolean) As Integer
tryAgain:
        Try
            If costante Is Nothing Then
                Me.costante = unitOfWork.FindObject(Of [synoTro].[dradeTor].Costanti)(GetCriteria())
                If costante Is Nothing Then
                    ' The new record is only added to the unit of work here, not flushed, and the
                    ' method returns 0.
                    Call CreateCounter()
                    Return 0
                End If
            End If

            ' Daily example: last changed yesterday with valore 57 resets to 0, commits and
            ' returns 0; last changed today returns 57.
            If giornaliero Then
                If costante.dataUltimaModifica.Date = Today Then
                    Return costante.valore
                Else
                    Call WriteValue(0)
                    ' Committing here makes the daily reset permanent even though the call is a
                    ' read.
                    Call Commit()

                    Return 0
                End If
            End If

            Return costante.valore
        Catch ex As LockingException
            'Deadlock?
            unitOfWork.DropIdentityMap()
            ' Together with DropIdentityMap, clearing the cache makes the retry reload current
            ' database state instead of the stale object.
            Me.costante = Nothing
            GoTo tryAgain
        End Try
    End Function

    '----------------------------------------------------------------
    ' Recupera  l'ultimo valore del contatore e lo incrementa di 1
    '----------------------------------------------------------------
    Friend Function ReadNextValue(ByVal giornaliero As Boolean) As Integer
        ' Only adds 1 to the value read; nothing is stored, so the caller must persist it with
        ' WriteValue.
        Return ReadValue(giornaliero) + 1
    End Function

    '--------------------------------------------
    ' Imposta il nuovo valore del contatore
    '--------------------------------------------
    Friend Sub WriteValue(ByVal valore As Integer)
    tryAgain:
        Try
            If Me.costante Is Nothing Then
                Me.costante = unitOfWork.FindObject(Of [synoTro].[dradeTor].Costanti)(GetCriteria())
                If Me.costante Is Nothing Then
                    Call CreateCounter()
                End If
            End If

            costante.valore = valore
            ' Updating the date means a daily counter written today is not reset by the next
            ' ReadValue.
            costante.dataUltimaModifica = Date.Now()
            ' Flushing sends the update inside the open transaction; Commit is still needed to
            ' make it permanent.
            unitOfWork.FlushChanges()
            Exit Sub
        Catch ex As LockingException
            'Deadlock?
            unitOfWork.DropIdentityMap()
            Me.costante = Nothing
            GoTo tryAgain
        End Try
    End Sub

    '------------------------------------------
    ' Crea il contatore se non esistente
    '------------------------------------------
    Private Sub CreateCounter()
        Me.costante = New [synoTro].[dradeTor].Costanti(unitOfWork)
        costante.gid = Guid.NewGuid
        costante.idCostante = Me.codiceCostante
        costante.descrizione = Me.descrizioneCostante
        costante.dataCreazione = Date.Now
        costante.dataUltimaModifica = Date.Now
        ' A new counter starts at 1, the value Increment returns on its first call.
        costante.valore = 1

        If Me.idPostazione <> Guid.Empty Then
            ' Links the workstation found by key; if none is found, an error dialog is shown and
            ' the counter is left without a workstation.
            Dim rPostazione = unitOfWork.GetObjectByKey(Of postazioni)(Me.idPostazione)
            If rPostazione IsNot Nothing Then
                Me.costante.postazione = rPostazione
            Else
                Dim mex As New ErrorReporter(StringDecoder.GetString(1379130335), Nothing, StringDecoder.GetString(1379128200))
                mex.ShowErrorDialog(True)
            End If
        End If
    End Sub

    '--------------------------------------------------------
    ' Recupera e incrementa di 1 il valore del contatore
    '--------------------------------------------------------
    Public Function Increment(ByVal giornaliero As Boolean) As Integer
        Dim risultato As Integer = -1
tryAgain:
        Try
            If Me.costante Is Nothing Then
                Me.costante = unitOfWork.FindObject(Of [synoTro].[dradeTor].Costanti)(GetCriteria())
                If costante Is Nothing Then
                    Call CreateCounter()
                    ' First call on a missing counter: the record is created with valore 1,
                    ' flushed, and 1 is returned.
                    risultato = 1
                    unitOfWork.FlushChanges()
                    Return risultato
                End If
            End If

            ' Daily example: last changed today at 4 gives 5; last changed on an earlier day
            ' restarts at 1. Non-daily mode just adds 1.
            If giornaliero Then
                If costante.dataUltimaModifica.Date = Today Then
                    costante.valore += 1
                    risultato = costante.valore
                Else
                    costante.valore = 1
                    risultato = costante.valore
                End If
            Else
                costante.valore += 1
                risultato = costante.valore
            End If

            ' This date is what the daily check compares with on the next call.
            costante.dataUltimaModifica = Date.Now()
            unitOfWork.FlushChanges()
            Return risultato
        Catch ex As LockingException
            'Deadlock?
            unitOfWork.DropIdentityMap()
            Me.costante = Nothing
            GoTo tryAgain
        End Try
    End Function

    '-------------------------------------------------
    ' distrugge l'istanza di un oggetto
    '-------------------------------------------------
    Public Sub CloseSession()
        If unitOfWork IsNot Nothing Then
            unitOfWork.Dispose()
        End If
    End Sub

#Region "IDisposable Support"
    Private disposedValue As Boolean ' Per rilevare chiamate ridondanti

    ' IDisposable
    Protected Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposedValue Then
            If disposing Then
                CloseSession()
            End If
        End If
        ' Set on every call, so a second Dispose does nothing.
        Me.disposedValue = True
    End Sub

    ' Nota a CA1063: implementare IDisposable in modo corretto.
    Public Sub Dispose() Implements IDisposable.Dispose
        ' non modificare questo codice. Inserire il codice di pulitura in Dispose(bool).
        Call Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub
#End Region

End Class
End Namespace
