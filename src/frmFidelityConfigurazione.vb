' Lets the user configure the loyalty-points program. On load it copies the stored flags and
' captions from LoyaltyPoints into the editors. cmdApply writes those editors back through the
' matching setters and closes the dialog with OK. The grid, bound to XpCollection1 through
' Session1, lists one points-per-spend rule per customer type. A rule with no customer type stands
' for all customers. Rules are added through frmFidelityPuntiTipoCliente and deleted from the
' focused grid row.
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors

Public Class frmFidelityConfigurazione

    Private Sub frmFidelityConfigurazione_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Each editor loaded here is written back by cmdApply_Click through the setter of the same
        ' name, so any editor added must be handled in both places.
        ToggleSwitch1.EditValue = LoyaltyPoints.GetFlagPrimary()
        chkSoloConTessera.Checked = LoyaltyPoints.GetFlagSecondary()
        txtTitolo.EditValue = LoyaltyPoints.GetSettingPrimary()
        txtSaldoPrecedente.EditValue = LoyaltyPoints.GetSettingSecondary()
        txtNuoviSuSpesa.EditValue = LoyaltyPoints.GetSettingTertiary()
        txtPuntiUtilizzati.EditValue = LoyaltyPoints.GetSettingQuinary()
        txtDaPromo.EditValue = LoyaltyPoints.GetSettingQuaternary()
        txtNuovoSaldo.EditValue = LoyaltyPoints.GetSettingSenary()
    End Sub

    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles cmdApply.Click
        ' When the program is switched on with no class rows in XpCollection1, an information
        ' message tells the user to register at least one class.
        If ToggleSwitch1.IsOn = True Then
            If XpCollection1.Count < 1 Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Il programma classi fedelta non e stato configurato." & vbNewLine &
                "Registra almeno una classe dove al cliente verranno assegnati i punti fedelta.", "Programma fedelta",
                                               MessageBoxButtons.OK, MessageBoxIcon.Information)

            End If
        End If
        If ToggleSwitch1.IsOn = True Then
            ' The Then branch is empty, so the warning shows only for results other than
            ' OspiteLocale.
            If GenuineChecker.CheckGenuineStatus() = GenuineChecker.GenuineCheckResult.OspiteLocale Then
            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Questa impostazione puo essere attivata solo con postazione locale.", "Attenzione",
                                                                  MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
        ' EditValue is converted with CBool. The text boxes are stored through CStr, so an empty
        ' editor goes to the setter as whatever CStr gives for its value.
        LoyaltyPoints.SetFlagPrimary(CBool(ToggleSwitch1.EditValue))
        LoyaltyPoints.SetFlagSecondary(chkSoloConTessera.Checked)
        LoyaltyPoints.SetSettingPrimary(CStr(txtTitolo.EditValue))
        LoyaltyPoints.SetSettingSecondary(CStr(txtSaldoPrecedente.EditValue))
        LoyaltyPoints.SetSettingTertiary(CStr(txtNuoviSuSpesa.EditValue))
        LoyaltyPoints.SetSettingQuinary(CStr(txtPuntiUtilizzati.EditValue))
        LoyaltyPoints.SetSettingSenary(CStr(txtNuovoSaldo.EditValue))
        LoyaltyPoints.SetSettingQuaternary(CStr(txtDaPromo.EditValue))
        ' Setting DialogResult closes the form when it is shown modally and reports OK to the
        ' caller.
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        ' The dialog is disposed in the Finally block, whether the user confirms, cancels, or a
        ' duplicate causes an early exit.
        Dim nf As New frmFidelityPuntiTipoCliente
        Try
            Dim rit As DialogResult = nf.ShowDialog(Me)
            If rit = Windows.Forms.DialogResult.OK Then
                Dim tr As DevExpress.Data.Filtering.CriteriaOperator
                ' A Nothing customer type means a rule for every customer, so the lookup uses an
                ' explicit "is null" test instead of a parameterised equality.
                If nf.GetSelectedCustomerType() Is Nothing Then
                    tr = CriteriaOperator.Parse("tipoCliente is null")
                Else
                    tr = CriteriaOperator.Parse("tipoCliente=?", nf.GetSelectedCustomerType())
                End If
                ' This keeps at most one rule per customer type, the all-customers rule included.
                ' For example, adding a second rule for the same type stops at the message below.
                Dim rp As synoTro.dradeTor.fidelityPuntiTipoCliente = Me.Session1.FindObject(Of dradeTor.fidelityPuntiTipoCliente)(tr)
                If Not rp Is Nothing Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Classe gia censita!", "Attenzione",
                                                                  MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Exit Sub
                End If
                ' The new row gets a fresh Guid, and both its creation and modification times are
                ' set to the current time.
                Dim nric As New dradeTor.fidelityPuntiTipoCliente(Me.Session1)
                nric.gid = Guid.NewGuid
                nric.dataCreazione = Date.Now
                nric.dataUltimaModifica = Date.Now
                If nf.GetSelectedCustomerType() Is Nothing Then
                    nric.tipoCliente = Nothing
                Else
                    ' The selected value is used as a key to load the tipoCliente object in the
                    ' same Session1, so the reference belongs to this session.
                    nric.tipoCliente = Session1.GetObjectByKey(Of dradeTor.tipoCliente)(nf.GetSelectedCustomerType())
                End If
                nric.punti = nf.GetPointsValue()
                nric.euro = nf.GetSpendValue()
                ' After saving, the row is added to XpCollection1 so the grid shows it without a
                ' reload.
                nric.Save()
                XpCollection1.Add(nric)
            End If
        Finally
            nf.Dispose()
        End Try
    End Sub

    Private Sub cmdDel_Click(sender As Object, e As EventArgs) Handles cmdDel.Click
        ' This returns Nothing when no row is focused, and then nothing happens.
        Dim selected As synoTro.dradeTor.fidelityPuntiTipoCliente = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.fidelityPuntiTipoCliente)(GridView1)
        If Not selected Is Nothing Then
            ' The placeholders are {0} a newline, {1} the type description or "Tutti" for the
            ' all-customers rule, {2} the points and {3} the euro amount.
            If XtraMessageBox.Show(String.Format("Confermi eliminazione del tipo di cliente: {1}?{0}Punti assegnati:{2}{0}Euro associati:{3} ?",
                                                 vbNewLine,
                                                 If(selected.tipoCliente Is Nothing, "Tutti", selected.tipoCliente.descrizione),
                                                 selected.punti,
                                                 selected.euro), "Confermi eliminazione?",
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                Try
                    ' BeginUpdate is paired with EndUpdate in Finally, so the grid resumes
                    ' painting even if the delete or reload throws.
                    Me.GridControl1.BeginUpdate()
                    selected.Delete()
                    ' The collection is reloaded so the grid drops the deleted row.
                    XpCollection1.Reload()
                Catch ex As Exception
                    Dim jc As New ErrorReporter("Errore durante eliminazione", ex, "Eliminazione")
                    jc.ShowErrorDialog(True)
                Finally
                    Me.GridControl1.EndUpdate()
                End Try
            End If
        End If
    End Sub

    Private Sub cmdFidelityHelp_Click(sender As Object, e As EventArgs) Handles cmdFidelityHelp.Click
        Try
            ' The help document is opened through the shell's default handler. Any failure is
            ' reported without passing the exception on.
            Diagnostics.Process.Start("http://www.software-house.example/fidelity.pdf")
        Catch ex As Exception
            Dim jmsg As New ErrorReporter("Errore apertura file aiuto", Nothing, "File lista eventi")
            jmsg.ShowErrorDialog(True)
        End Try
    End Sub
End Class
