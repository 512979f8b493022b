' Edits one repartoCassa record in a dialog whose XpCollection1 is bound to the record's own
' session. The constructor uses an empty gid to tell a new record from an existing one and picks
' the caption and dates to match. salvaDati validates the form, then either hands the save to the
' RecordStateHandler callback or stamps and saves the record itself.
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class RepartoCassaForm
    Inherits SalonEditForm

    Private ReadOnly _repartoCassa As repartoCassa
    Friend Sub New(ByVal myIAnagrafica As repartoCassa, ByVal fx As RecordStateHandler)
        MyBase.New()
        InitializeComponent()

        XpCollection1.Session = myIAnagrafica.Session
        XpCollection1.Session = myIAnagrafica.Session


        _repartoCassa = myIAnagrafica
        CurrentSession = myIAnagrafica.Session
        SaveHandler2 = fx
        XpCollection1.Add(myIAnagrafica)
        ' An empty gid means the record has never been saved, so both date captions show the
        ' current time.
        If _repartoCassa.gid = Guid.Empty Then
            Me.Text = msgNuovoInserimento
            ShowDateCaptions(DateTime.Now, DateTime.Now)
        Else
            ShowDateCaptions(_repartoCassa.dataCreazione, _repartoCassa.dataUltimaModifica)
            Me.Text = msgModificaAnagrafica
        End If


    End Sub

    Private Sub RepartoCassaForm_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        idRepartoCassaTextEdit.Focus()
    End Sub

    Protected Friend Overrides Sub salvaDati()


        If Not DxValidationProvider1.Validate Then Exit Sub

        If SaveHandler2 IsNot Nothing Then
            Dim successfullySaved As Boolean = False
            'abbiamo una funzione di callback
            SaveHandler2(_repartoCassa, successfullySaved)
            ' successfullySaved starts False, so the base save runs only if it reads True after
            ' the handler call.
            If successfullySaved Then
                MyBase.salvaDati()
            End If
            Exit Sub
        End If

        'codice eseguito solo in caso di inserimento 
        'singolo record nel caso di uso come entita di dettaglio
        'non esegue queste azioni
        If Not _repartoCassa.gid = Guid.Empty Then Throw New Exception(appNome & ": " & msgSalvataggioNonPermesso)

        Try
            With _repartoCassa
                .gid = Guid.NewGuid
                .dataCreazione = DateTime.Now
                .dataUltimaModifica = DateTime.Now
                .Save()
            End With
            Me.DialogResult = Windows.Forms.DialogResult.OK

        Catch ex As Exception
            ' Resetting gid keeps the record counted as new, so a retry passes the empty-gid check
            ' instead of throwing.
            _repartoCassa.gid = Guid.Empty
            XtraMessageBox.Show(msgSalvataggioErrato)
        End Try
    End Sub
End Class
