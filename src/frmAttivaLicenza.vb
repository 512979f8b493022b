' Dialog that activates a license from the key typed in the text box, then verifies it through
' LicenseChecker and reports the outcome in a message box. Success closes the dialog with
' DialogResult OK, cancelling closes it with Cancel, and any failure leaves it open for another
' try.
Imports DevExpress.XtraEditors


Public Class frmAttivaLicenza

    Private Sub cmdAttiva_Click(sender As System.Object, e As System.EventArgs) Handles cmdAttiva.Click
        ' A blank key, or a Nothing EditValue, is rejected here before LicenseChecker is ever
        ' called.
        If String.IsNullOrWhiteSpace(CStr(txtChiaveDILicenza.EditValue)) Then
            MessageBox.Show("Inserisci nella casella di testo la chiave che hai ricevuto.", "Attivazione Licenza dradeTor", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Try
                LicenseChecker.ActivateLicense(CStr(txtChiaveDILicenza.EditValue), LicenseChecker.LicenseKind.Full)
                ' Verification runs right after activation, so an exception from either call skips
                ' the success message and the OK result.
                LicenseChecker.VerifyLicense()
                XtraMessageBox.Show("Applicazione correttamente attivata! Ora potrai utilizzare dradeTorGest in totale libertà!", "Attivazione Licenza dradeTor", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.DialogResult = DialogResult.OK
            Catch ex As ArchiveStore
                XtraMessageBox.Show("La chiave che hai inserito non è corretta. Contatta il Supporto Tecnico.", "Attivazione Licenza dradeTor", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As FixedCodeProvider
                XtraMessageBox.Show("La tua licenza è scaduta. Puoi proseguire pagando la quota più Tasso/Bollo.", "Info Scadenza", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As ConfigError
                XtraMessageBox.Show("Si è verificato un errore nella configurazione della licenza. Contatta il Supporto Tecnico.", "Info Scadenza", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Catch ex As Exception
                Dim we As New ErrorReporter("Errore Conversione DateTime (Eventi) in Ore e minuti in frmAttivaLicenza.cmdAttiva_Click", ex, "Licenza")
                we.ShowErrorDialog(False)
                ' Raw exception text is shown only in test mode.
                If AppConfiguration.IsTestMode() Then XtraMessageBox.Show(ex.Message)
            End Try
        End If
    End Sub

    Private Sub cmdAnnulla_Click(sender As System.Object, e As System.EventArgs) Handles cmdAnnulla.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub

End Class
