''' <summary>
''' Dialog form that records a customer account entry: a date, an amount received (credit) and an
''' amount due (debit), optionally prefilled from an existing clienteConto. salvaDati parses both
''' amounts into decimal fields, treating blank text as zero. On an unparsable amount it shows an
''' error, focuses that field and returns without setting DialogResult. Callers read debito and
''' credito after an OK result.
''' </summary>
Public Class frmClienteConto
    Inherits SalonEditForm

    Private mCreditoCliente As Decimal = 0
    Private mDebito As Decimal = 0

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        Me.DateEdit1.EditValue = Today

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.txtImportoRIcevuto.Focus()
    End Sub

    Public Sub New(ByVal c As dradeTor.clienteConto)
        ' Runs the default constructor first so designer setup and today's date apply, then
        ' overwrites them with the entry's values.
        Me.New()
        Me.DateEdit1.EditValue = c.dataCreazione
        Me.txtImportoRIcevuto.EditValue = c.credito
        Me.txtDovuto.EditValue = c.debito

    End Sub

    Protected Friend Overrides Sub salvaDati()
        'validiamo e leggiamo debito / credito cliente
        If String.IsNullOrWhiteSpace(txtDovuto.Text) Then
            Me.mDebito = 0
        Else
            Try
                ' CDec throws for text such as "abc", which the Catch below reports.
                Me.mDebito = CDec(txtDovuto.EditValue)
            Catch ex As Exception
                Dim l As New ErrorReporter("Campo numerico non valido: [" & "DEBITO" & "]", Nothing, "DAN01.1")
                l.SetUserNotes("Valore inserito: " & txtDovuto.Text)
                l.ShowErrorDialog(True)
                txtDovuto.Focus()
                ' The debit is validated before the credit, so a bad debit stops the save before
                ' the credit field is read.
                Return
            End Try
        End If

        If String.IsNullOrWhiteSpace(txtImportoRIcevuto.Text) Then
            Me.mCreditoCliente = 0
        Else
            Try
                Me.mCreditoCliente = CDec(txtImportoRIcevuto.EditValue)
            Catch ex As Exception
                Dim l As New ErrorReporter("Campo numerico non valido: [" & "CREDITO" & "]", Nothing, "DAN01.1")
                l.SetUserNotes("Valore inserito: " & txtImportoRIcevuto.Text)
                l.ShowErrorDialog(True)
                txtImportoRIcevuto.Focus()
                Return
            End Try
        End If
        ' Reached only when both fields were blank or parsed.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub


    Public ReadOnly Property debito As Decimal
        Get
            Return mDebito
        End Get
    End Property

    Public ReadOnly Property credito As Decimal
        Get
            Return mCreditoCliente
        End Get
    End Property
End Class
