Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

''' <summary>
''' Dettaglio di un premio del catalogo fidelity.
''' </summary>
Public NotInheritable Class PremioEditForm

    Private ReadOnly _premio As fidelityPremio

    Friend Sub New(item As fidelityPremio, handler As SalonEditForm.RecordStateHandler)
        InitializeComponent()
        _premio = item
        CurrentSession = item.Session
        SaveHandler2 = handler
        ' XpCollection1 is given this single item, in the item's own session.
        XpCollection1.Session = item.Session
        ' Le voci scelte devono stare nella sessione del premio.
        xpcArticoli.Session = item.Session
        xpcCodiciIVA.Session = item.Session
        xpcRepartiCassa.Session = item.Session
        XpCollection1.Add(item)

        ' An empty gid marks a record that has not been saved yet, so both date captions show the
        ' current time.
        If item.gid = Guid.Empty Then
            Me.Text = "Nuovo premio fidelity"
            ShowDateCaptions(Date.Now, Date.Now)
        Else
            Me.Text = "Dettaglio premio fidelity"
            ShowDateCaptions(item.dataCreazione, item.dataUltimaModifica)
        End If
    End Sub

    ''' <summary>
    ''' Validation comes first. Each failure shows a message, focuses the offending field and
    ''' returns without saving.
    ''' </summary>
    Protected Friend Overrides Sub salvaDati()
        If String.IsNullOrWhiteSpace(_premio.descrizione) Then
            XtraMessageBox.Show("Specificare il nome del premio.", "Salvataggio impedito", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtDescrizione.Focus()
            Exit Sub
        End If
        ' Zero or negative points are refused.
        If _premio.punti <= 0 Then
            XtraMessageBox.Show("Specificare i punti necessari per il premio.", "Salvataggio impedito", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            txtPunti.Focus()
            Exit Sub
        End If
        Dim esito As Boolean = False
        ' esito starts False, and the base save runs only when SaveHandler2 leaves it True.
        SaveHandler2(_premio, esito)
        If esito Then MyBase.salvaDati()
    End Sub

End Class
