Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

''' <summary>
''' Scarico dei punti fidelity alla cassa: uno sconto pari ai punti scelti oppure un premio del catalogo
''' (scelto a tessere con FidelityPremiumForm o cercato con frmRicercaPremioFedelta).
''' </summary>
Public NotInheritable Class frmFidelityScaricoPunti

    ''' <summary>
    ''' The integer values must match the radio group's item values, because Load writes
    ''' CInt(tipoScarico) into rgTipoScarico and AbilitaControlli compares its EditValue with
    ''' PREMIO.
    ''' </summary>
    Friend Enum eTIPOSCARICO As Integer
        SCONTO = 0
        PREMIO = 1
    End Enum

    ''' <summary>
    ''' Set by the caller before the form loads; Load, ImpostaPremio and the confirm checks all read
    ''' it.
    ''' </summary>
    Friend puntiDisponibili As Integer
    ''' <summary>
    ''' Read by the caller after OK: the points typed for a discount, or the chosen prize's points
    ''' for a prize.
    ''' </summary>
    Friend puntiDaScaricare As Integer
    ''' <summary>
    ''' Empty means no prize chosen yet. Confirming a discount resets it to empty.
    ''' </summary>
    Friend gidPremio As Guid = Guid.Empty
    Friend tipoScarico As eTIPOSCARICO = eTIPOSCARICO.SCONTO

    Friend Sub New()
        InitializeComponent()
    End Sub

    Private Sub frmFidelityScaricoPunti_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblPuntiDisponibili.Text = String.Format("Punti disponibili: {0}", puntiDisponibili)
        ' The maximum is at least 1 and the starting value at least 0. With 0 points the editor
        ' allows 0 to 1 and starts at 0, which confirm then rejects.
        txtPunti.Properties.MaxValue = Math.Max(puntiDisponibili, 1)
        txtPunti.Value = Math.Max(puntiDisponibili, 0)
        ' The initial choice comes from tipoScarico, SCONTO unless the caller set it.
        rgTipoScarico.EditValue = CInt(tipoScarico)
        AbilitaControlli()
    End Sub

    Private Sub rgTipoScarico_EditValueChanged(sender As Object, e As EventArgs) Handles rgTipoScarico.EditValueChanged
        AbilitaControlli()
    End Sub

    Private Sub AbilitaControlli()
        ' Prize mode disables the points editor and enables both prize buttons. Discount mode does
        ' the opposite.
        Dim premio As Boolean = CInt(rgTipoScarico.EditValue) = eTIPOSCARICO.PREMIO
        txtPunti.Enabled = Not premio
        cmdScegliPremio.Enabled = premio
        cmdCercaPremio.Enabled = premio
    End Sub

    Private Sub cmdScegliPremio_Click(sender As Object, e As EventArgs) Handles cmdScegliPremio.Click
        ' Only prizes costing no more than the available points are offered. The collection is
        ' disposed once the dialog closes.
        Using premi As New XPCollection(Session1, GetType(fidelityPremio), CriteriaOperator.Parse("punti <= ?", puntiDisponibili))
            Using frm As New FidelityPremiumForm(premi)
                If frm.ShowDialog(Me) = DialogResult.OK Then ImpostaPremio(frm.GetSelectedGid())
            End Using
        End Using
    End Sub

    Private Sub cmdCercaPremio_Click(sender As Object, e As EventArgs) Handles cmdCercaPremio.Click
        Using frm As New frmRicercaPremioFedelta
            ' The search dialog is not filtered by points, so ImpostaPremio checks the cost.
            If frm.ShowDialog(Me) = DialogResult.OK Then ImpostaPremio(frm.selectedGid)
        End Using
    End Sub

    Private Sub ImpostaPremio(gid As Guid)
        ' Both prize paths end here. The prize is read again from Session1 by key, and an unknown
        ' key leaves the previous choice unchanged.
        Dim premio As fidelityPremio = Session1.GetObjectByKey(Of fidelityPremio)(gid)
        If premio Is Nothing Then Exit Sub
        ' Example: a 500-point prize with 300 available shows the warning and keeps any earlier
        ' choice.
        If premio.punti > puntiDisponibili Then
            XtraMessageBox.Show(String.Format("Il premio richiede {0} punti: punti disponibili {1}.", premio.punti, puntiDisponibili), "Scarico punti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        gidPremio = premio.gid
        txtPremio.Text = String.Format("{0} ({1} punti)", premio.descrizione, premio.punti)
        ' In prize mode the points come from the prize, not from txtPunti.
        puntiDaScaricare = premio.punti
    End Sub

    Private Sub cmdConferma_Click(sender As Object, e As EventArgs) Handles cmdConferma.Click
        ' The mode is read from the radio group at confirm time, so tipoScarico is only
        ' overwritten once the checks pass.
        If CInt(rgTipoScarico.EditValue) = eTIPOSCARICO.PREMIO Then
            If gidPremio = Guid.Empty Then
                XtraMessageBox.Show("Selezionare il premio da scaricare.", "Scarico punti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            tipoScarico = eTIPOSCARICO.PREMIO
        Else
            Dim punti As Integer = CInt(txtPunti.Value)
            ' Example: with 300 available, 0 or 350 is rejected and 120 is accepted.
            If punti <= 0 OrElse punti > puntiDisponibili Then
                XtraMessageBox.Show(String.Format("Indicare da 1 a {0} punti.", puntiDisponibili), "Scarico punti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Exit Sub
            End If
            tipoScarico = eTIPOSCARICO.SCONTO
            gidPremio = Guid.Empty
            puntiDaScaricare = punti
        End If
        ' Setting DialogResult closes the modal form. A failed check exits earlier and keeps the
        ' form open.
        DialogResult = DialogResult.OK
    End Sub

End Class
