' A cash payment dialog. The caller passes the customer to the constructor and the amount due to
' SetAmountDue, then the user enters the amount received. On validation the form shows the change
' or the shortfall. OK may save the shortfall as a customer debt, marks the payment confirmed and
' returns DialogResult OK. While DataHelper.GetEnabledFlag() is true, these calculations run and
' the form can close only through OK.
Imports DevExpress.XtraEditors
Imports System.Globalization
Imports DevExpress.Utils
Imports synoTro.dradeTor

Public NotInheritable Class PaymentChangeForm
    Private bPagatoConContanti As Boolean


    Dim dc As Decimal = New Decimal()
    Dim ricevuto As Decimal = New Decimal()


    Dim oClie As cliente

    ''' <summary>
    ''' Set only by OK; the FormClosing handler reads it to decide whether closing is allowed.
    ''' </summary>
    Dim bClose As Boolean = False

    Public Sub New(itemPassed As synoTro.dradeTor.cliente)

        ' Questa chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        oClie = itemPassed

    End Sub


    ''' <summary>
    ''' Call this before the received amount is entered, because validation and OK compare against
    ''' the stored value, which otherwise stays zero.
    ''' </summary>
    Friend Sub SetAmountDue(itemPassed As Decimal)

        Me.dc = itemPassed

        Me.txtImportoDocumento.EditValue = itemPassed.ToString("c2")


    End Sub


    Public Function GetConfirmed() As Boolean

        GetConfirmed = bPagatoConContanti

    End Function

    Public Sub SetConfirmed(value As Boolean)
        bPagatoConContanti = value
    End Sub


#Region "txtImportoRicevuto"

    ''' <summary>
    ''' Parses the text as currency in the current culture and compares it with the amount due. With
    ''' 50 due, receiving 30 shows 20 pending and clears the change, and receiving 70 shows 20
    ''' change. An exact payment takes the change branch and shows 0.
    ''' </summary>
    Private Sub txtImportoRicevuto_Validated(sender As Object, e As EventArgs) Handles txtImportoRicevuto.Validated


        If Not String.IsNullOrWhiteSpace(Me.txtImportoRicevuto.Text) Then

            Try

                ricevuto = Decimal.Parse(Me.txtImportoRicevuto.Text, NumberStyles.Currency)


                If DataHelper.GetEnabledFlag() Then

                    If ricevuto < dc Then

                        Me.txtResto.EditValue = String.Empty
                        Me.txtSospeso.EditValue = dc - ricevuto

                    Else

                        Me.txtSospeso.EditValue = String.Empty
                        Me.txtResto.EditValue = ricevuto - dc
                    End If

                End If

            Catch ex As Exception

                XtraMessageBox.Show("Importo Consegnato non rilevato.",
                                    "",
                                    MessageBoxButtons.OK,
                                    MessageBoxIcon.Stop)


                ' After a parse failure, the previously parsed received amount stays in use.
                Me.txtImportoRicevuto.Focus()
            End Try


        End If

    End Sub


#End Region


#Region "UcTastierinoNumerico1"
    Private Sub AddText(ByVal ch As String) Handles UcTastierinoNumerico1.KeyPressed
        NumericKeypad.PostEvent(LayoutControl1, ch)
    End Sub


    Private Sub Enter() Handles UcTastierinoNumerico1.EnterPressed
        ' Sends a real Enter keystroke to the active control.
        SendKeys.Send("{ENTER}")
    End Sub

    Private Sub Ancora() Handles UcTastierinoNumerico1.BackSpacePressed
        UcTastierinoNumerico1.Minus(LayoutControl1)
    End Sub


    Private Sub Canc() Handles UcTastierinoNumerico1.LeftArrowPressed
        NumericKeypad.MoveCursorLeft(LayoutControl1)
    End Sub

#End Region


#Region "cmdOK"

    ''' <summary>
    ''' If the received field is empty, a question with No as the default is shown, and No returns
    ''' focus to the field without closing. Otherwise, receiving 30 against 50 due records a debt of
    ''' 20.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        If DataHelper.GetEnabledFlag() Then

            If String.IsNullOrEmpty(Me.txtImportoRicevuto.Text) Then

                If XtraMessageBox.Show("Il campo Consegnato e' vuoto, indica il Consegnato per il calcolo del Resto. " & vbCrLf & "Confermare comunque?",
                                       "AVVISO",
                                       MessageBoxButtons.YesNo,
                                       MessageBoxIcon.Question,
                                       MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.No Then

                    Me.txtImportoRicevuto.Focus()
                    Return


                End If


            Else

                If Me.ricevuto < Me.dc Then

                    Me.CreateDebito(Me.dc - Me.ricevuto)

                End If

            End If


        End If


        ' The payment is taken, so the caller recalculates the customer's balance.
        bPagatoConContanti = True
        ' This must be set before DialogResult, because setting DialogResult starts closing and
        ' FormClosing would otherwise cancel it.
        bClose = True

        Me.DialogResult = Windows.Forms.DialogResult.OK


    End Sub

#End Region


    ''' <summary>
    ''' A customer whose id is below 100 only gets a warning, and nothing is saved. Otherwise a
    ''' DAPAGARE entry is saved with the amount as debit and zero credit, then a main menu alert is
    ''' shown. Any failure is reported through ErrorReporter and does not propagate.
    ''' </summary>
    Private Sub CreateDebito(importo As Decimal)

        If oClie.idCliente < 100 Then

            XtraMessageBox.Show("Il cliente predefinito non puo' avere un sospeso.",
                                "AVVISO",
                                MessageBoxButtons.OK,
                                MessageBoxIcon.Exclamation)

        Else

            Try

                Dim oConto As New clienteConto(oClie.Session)
                oConto.gid = Guid.NewGuid()
                oConto.cliente = oClie
                oConto.dataCreazione = DateTime.Now
                oConto.dataUltimaModifica = DateTime.Now
                oConto.tipo = "DAPAGARE"
                oConto.debito = importo
                oConto.credito = Decimal.Zero
                oConto.Save()

                Startup.GetMainMenu().ShowAlertWindow("Sospeso",
                                                      String.Format("Sospeso di {0:C2} registrato a {1}", dc - ricevuto, oClie.NomeCognome),
                                                      False,
                                                      LocalizedResources.ResourceImage038)

            Catch ex As Exception

                Dim oErr As New ErrorReporter("Sospeso", ex, "clienteConto")
                oErr.ShowErrorDialog(True)

            End Try

        End If

    End Sub


    Private Sub frmVendita_closed(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        If DataHelper.GetEnabledFlag() Then


            If Not bClose Then

                ' With the flag enabled, any close that does not come through OK is cancelled.
                e.Cancel = True

            End If

        End If


    End Sub

End Class
