' Sends the user's suggestion to a web service as a URL-encoded POST, once the request text is
' confirmed non-blank. The license holder's name and the server name are RSA-encrypted before
' sending, while the text, window title, version string and optional contact fields go as plain
' parameters. Each failure along the way stops the send, and the form closes only after a 2xx
' reply.
Imports DevExpress.XtraEditors

Public Class frmSuggerimenti

    ''' <summary>
    ''' Runs when SimpleButton2 is clicked.
    ''' </summary>
    Private Sub cmdInvia_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click
        If String.IsNullOrWhiteSpace(txtRichiesta.Text) Then
            XtraMessageBox.Show("Scrivi una richiesta valida", "richiesta", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim nome As String = String.Empty
        ' If reading the name throws, the suggestion is still sent, with an empty name.
        Try
            nome = LicenseChecker.GetNome()
        Catch ex As Exception
            nome = ""
        End Try


        Dim anamNome As String = AppConfiguration.GetServerName()
        Try
            Dim http As Chilkat.Http = New Chilkat.Http()
            ' The Chilkat HTTP component must be unlocked before any request; if that fails the
            ' user is warned and nothing is sent.
            Dim success As Boolean = http.UnlockComponent("CHILKAT_UNLOCK_CODE")
            If (Not success) Then
                XtraMessageBox.Show("mancata autenticazione", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If

            Using rsa = RsaKeyLoader.CreateRsaEncryptor()
                ' If no encryptor could be built, the send is abandoned without any message.
                If rsa Is Nothing Then Return
                Using request As Chilkat.HttpRequest = New Chilkat.HttpRequest()
                    request.AddParam("nome", rsa.EncryptStringENC(nome, False))
                    request.AddParam("testo", txtRichiesta.Text)
                    request.AddParam("titolo_finestra", My.Application.Info.Title)
                    request.AddParam("datcorr", AppVersionInfo.BuildVersionString())
                    request.AddParam("codice", rsa.EncryptStringENC(AppConfiguration.GetServerName(), False))

                    ' Optional fields are added only when non-blank, so the service receives them
                    ' absent rather than empty.
                    If Not String.IsNullOrWhiteSpace(txtEmail.Text) Then
                        request.AddParam("email", txtEmail.Text)
                    End If

                    If Not String.IsNullOrWhiteSpace(txtNome.Text) Then
                        request.AddParam("titolo", txtNome.Text)
                    End If

                    If Not String.IsNullOrWhiteSpace(txtCognome.Text) Then
                        request.AddParam("cognome", txtCognome.Text)
                    End If

                    Using response As Chilkat.HttpResponse = http.PostUrlEncoded("sendsuggerimento.php " _
                                              , request)
                        If response Is Nothing Then
                            XtraMessageBox.Show("il web service non ha risposto", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If

                        Dim body As String = response.BodyStr
                        ' Any status outside 200–299, such as 404 or 500, is shown with its code
                        ' and the form stays open, keeping the typed text.
                        If response.StatusCode < 200 OrElse response.StatusCode >= 300 Then
                            XtraMessageBox.Show("il web service ha restituito un errore: " & response.StatusCode.ToString(), "Errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                            Return
                        End If
                        XtraMessageBox.Show("invío effettuato" _
                             , "Suggerimenti", MessageBoxButtons.OK, MessageBoxIcon.Information)

                        Me.Close()
                    End Using
                End Using
            End Using
        Catch ex As Exception
            ' Exceptions from Chilkat, the encryptor or the form are shown in an error dialog
            ' instead of leaving the click handler.
            Dim errorDialog = New ErrorReporter("errore non gestito: ", ex, "Errore")
            errorDialog.ShowErrorDialog(True)
        End Try


    End Sub

End Class
