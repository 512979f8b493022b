Imports synoTro.dradeTor

''' <summary>
''' Dialog per l'inserimento e la modifica di una merceologica
''' </summary>
Public NotInheritable Class CategoryEditForm2
    Inherits SalonEditForm

    Private ReadOnly merceologicaCorrente As merceologica

    ''' <summary>
    ''' mCallBack may be Nothing; salvaDati then saves the record itself, and only if it is new.
    ''' </summary>
    Friend Sub New(ByVal m As merceologica, ByVal mCallBack As SalonEditForm.RecordStateHandler)
        MyBase.New()
        InitializeComponent()

        ' The bound collection works in the record's own session and holds only this record.
        Me.XpCollection1.Session = m.Session
        Me.merceologicaCorrente = m
        Me.CurrentSession = m.Session
        Me.SaveHandler2 = mCallBack
        Me.XpCollection1.Add(m)

        ' An empty gid marks a record not yet stored, so both date captions show the current time.
        If m.gid = Guid.Empty Then
            Me.Text = "Nuova merceologica"
            ShowDateCaptions(DateTime.Now, DateTime.Now)
        Else
            Me.Text = "Modifica merceologica"
            ShowDateCaptions(m.dataCreazione, m.dataUltimaModifica)
        End If
    End Sub

    Protected Friend Overrides Sub salvaDati()
        ' Failed validation returns without saving or closing.
        If Not Me.DxValidationProvider1.Validate() Then Return

        ' With a callback, saving is delegated to it; the base save runs only if the callback sets
        ' ok to True.
        If Me.SaveHandler2 IsNot Nothing Then
            Dim ok As Boolean = False
            Dim record As XPO_BASE = Me.merceologicaCorrente
            Me.SaveHandler2.Invoke(record, ok)
            If ok Then MyBase.salvaDati()
            Return
        End If

        ' Without a callback only a new record is stored here.
        If Me.merceologicaCorrente.gid <> Guid.Empty Then Throw New Exception("Errore inatteso: dati incoerenti")
        Try
            With Me.merceologicaCorrente
                ' The key and both dates are assigned just before Save.
                .gid = Guid.NewGuid() : .dataCreazione = DateTime.Now : .dataUltimaModifica = DateTime.Now
                .Save()
            End With
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception
            ' The gid is reset so a retry passes the new-record check above instead of throwing.
            Me.merceologicaCorrente.gid = Guid.Empty
            Dim dxError As New ErrorReporter("Attenzione", ex, "Errore durante il salvataggio dei dati")
            dxError.ShowErrorDialog(True)
        End Try
    End Sub

    Private Sub CategoryEditForm2_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Focus is set in Shown rather than the constructor, once the dialog is visible.
        Me.idMerceologicaTextEdit.Focus()
    End Sub
End Class
