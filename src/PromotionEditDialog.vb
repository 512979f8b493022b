' Provides a dialog for entering a promotion's description, validity dates, copy-articles flag,
' and either NxM take/pay counts or a discount percentage. The caller passes a discount kind,
' which hides the other kind's layout group and later decides which validation checks run. Values
' go in and out through Get/Set pairs that read and write the editor controls directly. OK runs
' the layout validation provider first, then ValidateData, and sets DialogResult to OK only when
' both succeed.
Imports DevExpress.XtraEditors

Friend NotInheritable Class PromotionEditDialog

#Region "PRIVATE Fields"

    ''' <summary>
    ''' Set once in the constructor; ValidateData branches on it to choose the NxM checks or the
    ''' discount checks.
    ''' </summary>
    Private _Motivazione As PromotionRules.DiscountKind

#End Region

#Region "CONSTRUCTOR"

    ''' <summary>
    ''' A seconda della motivazione, NxM o SCONTO, nascondiamo il gruppo dell'altra motivazione.
    ''' </summary>
    Friend Sub New(ByVal Action As PromotionRules.DiscountKind)
        MyBase.New
        InitializeComponent()

        ' A kind other than Standard or Sconto hides neither group, and ValidateData then goes
        ' straight to the end-date check.
        Select Case Action
            Case PromotionRules.DiscountKind.Standard
                grpSconto.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            Case PromotionRules.DiscountKind.Sconto
                grpNxM.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End Select

        ' Memorizziamo la motivazione con cui l'ho instanziato.
        _Motivazione = Action

    End Sub

#End Region

#Region "PUBLIC Methods"

    Public Function GetDescription() As String
        Return txtDescrizione.Text
    End Function

    Public Sub SetDescription(ByVal value As String)
        txtDescrizione.Text = value
    End Sub

    Public Function GetStartDate() As Date
        Return dteDataInizio.EditValue
    End Function

    Public Sub SetStartDate(ByVal value As Date)
        dteDataInizio.EditValue = value
    End Sub

    Public Function GetEndDate() As Date
        Return dteDataFine.EditValue
    End Function

    Public Sub SetEndDate(ByVal value As Date)
        dteDataFine.EditValue = value
    End Sub

    Public Function GetCopyArticles() As Boolean
        Return chkCopiaArticoli.Checked
    End Function

    Public Sub SetCopyArticles(ByVal value As Boolean)
        chkCopiaArticoli.Checked = value
    End Sub

    ''' <summary>
    ''' Take and pay are the N and M of an NxM promotion; these accessors use EditValue, while
    ''' ValidateData checks and parses the editors' Text.
    ''' </summary>
    Public Function GetTake() As Decimal
        Return txtPrendi.EditValue
    End Function

    Public Sub SetTake(ByVal value As Decimal)
        txtPrendi.EditValue = value
    End Sub

    Public Function GetPay() As Decimal
        Return txtPaghi.EditValue
    End Function

    Public Sub SetPay(ByVal value As Decimal)
        txtPaghi.EditValue = value
    End Sub

    Public Function GetDiscount() As Decimal
        Return txtSconto.EditValue
    End Function

    Public Sub SetDiscount(ByVal value As Decimal)
        txtSconto.EditValue = value
    End Sub

#End Region

#Region "PRIVATE Methods"

    ''' <summary>
    ''' Shows a message naming the failed rule and returns False, or returns True once the
    ''' kind-specific checks pass and the end date is today or later.
    ''' </summary>
    Private Function ValidateData() As Boolean
        Dim decPrendi As Decimal
        Dim decPaghi As Decimal
        Dim decResult As Boolean

        If _Motivazione = PromotionRules.DiscountKind.Standard Then

            If String.IsNullOrEmpty(txtPrendi.Text) Then
                XtraMessageBox.Show("Devo sapere quanti articoli ci devono essere per attivare la promozione.", "Inserire Valori", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            If String.IsNullOrEmpty(txtPaghi.Text) Then
                XtraMessageBox.Show("Devo sapere quanti articoli ci devono essere per attivare la promozione.", "Inserire Valori", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

            Try
                ' AllowDecimalPoint admits digits and the current culture's decimal separator but
                ' no sign or thousands separator, so '-3', or '1.000' under Italian settings,
                ' throws and reaches the error reporter.
                decPrendi = Decimal.Parse(txtPrendi.Text, Globalization.NumberStyles.AllowDecimalPoint)   ' es. IT: 12,69
                decPaghi = Decimal.Parse(txtPaghi.Text, Globalization.NumberStyles.AllowDecimalPoint)  ' es. IT: 123,69
            Catch ex As Exception
                With New ErrorReporter("Errore di conversione sui parametri per le promo 'NxM'", ex, "ValidateData")
                    .SetUserNotes(String.Format("Prendi='{0}' Paghi='{1}'", txtPrendi.Text, txtPaghi.Text))
                    .ShowErrorDialog(True)
                End With
            End Try

            ' This refuses a pay count equal to or above the take count. Take 3 pay 2 passes; take
            ' 3 pay 3 is refused.
            decResult = (decPaghi >= decPrendi)

            If decResult Then
                XtraMessageBox.Show("Non è possibile iniziare una promozione 'NxM' quando si devono pagare più articoli di quelli che si prendono!", "Inserire Valori", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return False
            End If

        ElseIf _Motivazione = PromotionRules.DiscountKind.Sconto Then

            ' Conversione del parametro SCONTO, di cui controllo prima i valori negativi.
            Try
                ' A leading minus is not allowed by these number styles, so a negative entry ends
                ' up in the conversion-error path rather than at the zero check below.
                decPaghi = Decimal.Parse(CStr(txtSconto.EditValue), Globalization.NumberStyles.AllowDecimalPoint)   ' es. IT: 12,69
            Catch ex As Exception
                With New ErrorReporter("Errore di conversione sui parametri per le promo 'SCONTO'", ex, "ValidateData")
                    .SetUserNotes("Parametro originale = " & txtSconto.EditValue)
                    .ShowErrorDialog(True)
                End With
                txtSconto.Focus()
                Return False
            End Try

            ' Zero is refused too: '0' parses to 0 and stops here, while '5,5' under Italian
            ' settings gives 5.5 and passes.
            If decPaghi <= 0 Then
                XtraMessageBox.Show("La Percentuale di Sconto deve essere maggiore di zero!", "Calcolare lo Sconto", MessageBoxButtons.OK, MessageBoxIcon.Error)
                txtSconto.Focus()
                Return False
            End If

        End If

        ' Compares against today's date at midnight, so an end date of today passes and
        ' yesterday's is refused; the start date is not checked against anything.
        If GetEndDate() < Date.Now.Date Then
            XtraMessageBox.Show("La Data di Fine non può essere antecedente a 'Ieri' ed essere quindi nel passato.", "Modificare Valori", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        Else
            Return True
        End If

    End Function

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        ' Controlliamo che i dati inseriti siano congruenti.
        If Not DxValidationProvider1.Validate() Then Exit Sub
        ' Runs only after the validation provider's rules succeed; if either check fails, the
        ' handler returns without setting DialogResult.
        If Not ValidateData() Then Exit Sub

        ' OK, andiamo a effettuare l'inserimento di una nuova promozione!
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

#End Region

End Class
