' Shows the product's licence state in a label and offers buttons to activate, buy or recheck a
' licence. Execute is the entry point: it calls checkLicense, which asks LicenseChecker and
' GenuineChecker for the current result and stores it in four private fields, and only then picks
' the label text from them. Activation reads the stored IsLicensed flag, so Execute must run
' before it gives a meaningful answer. The update button queries LicenseChecker again and only
' reports the outcome in a message box.
Imports DevExpress.XtraEditors

Public NotInheritable Class LicenseControl
    Implements IRunnable

    Sub New()
        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
    End Sub

    Public Sub Execute() Implements IRunnable.Execute
        checkLicense()

        ' IsLicensed is tested first, so an unlicensed control shows the activation message
        ' whatever _TrialExpired holds; an empty label means licensed and not expired.
        If Not IsLicensed Then
            lblLicenseStatus.Text = "Trial non attivato."

        ElseIf _TrialExpired Then
            lblLicenseStatus.Text = String.Format("La Trial Version è scaduta a partire dal {0}. Creata {1} giorni fa.", _TrialPeriodExpiresDate, _TrialPeriodCreation)
        Else
            lblLicenseStatus.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' The defaults describe an unchecked control as unlicensed and expired, matching the failure
    ''' path of checkLicense until it runs.
    ''' </summary>
    Private IsLicensed As Boolean = False
    Private _TrialExpired As Boolean = True
    Private _TrialPeriodExpiresDate As DateTime
    Private _TrialPeriodCreation As Long

    Private Sub checkLicense()
        Dim res As IsGenuineResult

        ' Any exception from the check is turned into NotGenuine, so the accepted-result test
        ' below still runs on a defined value.
        Try
            res = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception

            res = IsGenuineResult.NotGenuine
            IsLicensed = False
            _TrialExpired = True

        End Try

        If GenuineChecker.IsAcceptedResult(res) Then

            IsLicensed = True
            _TrialPeriodExpiresDate = GenuineChecker.GetServerDate()
            ' DateDiff subtracts its first date from its second, so the negation gives the days
            ' from today to the server date. A server date 10 days ahead gives 10, and one 3 days
            ' behind gives -3.
            _TrialPeriodCreation = -DateDiff(DateInterval.Day, _TrialPeriodExpiresDate, Today)
            _TrialExpired = GenuineChecker.IsDateExpired()

        Else

            IsLicensed = False
            _TrialExpired = True

        End If
    End Sub

    Private Sub cmdAttiva_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAttiva.Click

        If IsLicensed Then
            ' The caption of cmdAggiorna is appended so the notice points the user to the recheck
            ' button.
            DevExpress.XtraEditors.XtraMessageBox.Show("La licenza è già attiva." & vbCrLf & cmdAggiorna.Text, "Avviso", System.Windows.Forms.MessageBoxButtons.OK, MessageBoxIcon.Information)

        Else

            ' show active license form!

            Using l As New frmAttivaLicenza()

                Dim res = l.ShowDialog()

                If res = Windows.Forms.DialogResult.OK Then

                End If

            End Using

        End If

    End Sub

    Private Sub cmdBuy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuy.Click
        Process.Start("http://www.synoTro.example/#!_iesap")
    End Sub


    ''' <summary>
    ''' Maps the recheck result to a message, and any result other than the three handled ones shows
    ''' its numeric value in the caption. Nothing here updates the stored fields or the label, so a
    ''' new state appears only after Execute runs again.
    ''' </summary>
    Private Sub Problem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAggiorna.Click
        Try
            Dim res As IsGenuineResult

            res = LicenseChecker.RecheckIsGenuine()

            If res = IsGenuineResult.InternetError Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Non è possibile collegarsi al server synoTro. Verificare la connessione e riprovare.", "Errore di connessione", MessageBoxButtons.OK, MessageBoxIcon.Error)

            ElseIf res = IsGenuineResult.GenuineFeaturesChanged Then
                MessageBox.Show("La versione installata non corrisponde alle tue features." & vbCrLf & "Aggiorna la tua licenza e riprova.", "features changed", MessageBoxButtons.OK, MessageBoxIcon.Information)


            ElseIf res = IsGenuineResult.Genuine Then
                DevExpress.XtraEditors.XtraMessageBox.Show("La tua licenza è valida." & vbCrLf & "È sufficiente eseguire il riavvio del programma." & vbCrLf & "Se comunque stai visualizando questo messaggio contatta l'amministratore di sistema.", "Messaggio di servizio", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            Else
                DevExpress.XtraEditors.XtraMessageBox.Show("Non è possibile convalidare la licenza." & vbCrLf & "Verificare la connessione e riprovare. Se il problema persiste contattare il proprio amministratore di rete.", "Errore di connessione: " & CInt(res), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            End If

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Attenzione! Non è possibile attivare una versione trial o una licenza valida." & vbCrLf & "Verificare che le impostazioni del proprio firewall siano corrette." & vbCrLf & "Se il problema persiste contattare il supporto tecnico.", "Errore di connessione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

    Private Sub cmdRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Unlike the recheck button, this handler ignores any outcome and shows no message.
        LicenseChecker.RefreshLicense(False)
    End Sub

End Class
