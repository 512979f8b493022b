' Edit dialog for a Produttore record. The constructor binds the record and its session to the
' form and titles it as new or existing. For a new record it fills in an id from a counter and
' shows the current dates; the required-field rule on the alpha code is added only when the
' startup flag is set. salvaDati validates, then either hands the record to the caller's handler
' or inserts the record itself. Inserting gives the record a gid, timestamps and an incremented
' id, saves it, creates its discount and commits the counter.
Imports DevExpress.XtraEditors.DXErrorProvider
Imports synoTro.dradeTor

''' <summary>
''' Dialog per il salvataggio dell produttore
''' </summary>
Public NotInheritable Class ProduttoreEditForm
    Inherits SalonEditForm
    Private ReadOnly produttoreCorrente As Produttore
    Private eValidationRule As ConditionValidationRule
    ''' <summary>
    ''' Costruttore della classe ProduttoreEditForm 
    ''' </summary>
    ''' <param name="mm">Produttore da inserire/modificare</param>
    Friend Sub New(ByVal mm As Produttore, ByVal mCallBack As SalonEditForm.RecordStateHandler)
        MyBase.New()
        eValidationRule = Nothing
        InitializeComponent()

        Me.XpCollection1.Session = mm.Session
        Me.produttoreCorrente = mm
        Me.CurrentSession = mm.Session
        Me.SaveHandler2 = mCallBack

        Me.XpCollection1.Add(mm)
        Me.txtIdProduttore.Enabled = False


        ' An empty gid marks a record never saved; salvaDati later assigns idProduttore again from
        ' Increment.
        If mm.gid = Guid.Empty Then
            Me.Text = "Nuovo produttore"
            Dim produttoreSeq As New ConstantCounter(Me.CurrentSession.DataLayer, StringResources.GetPrimaryLabel(), StringResources.GetSecondaryLabel(), Guid.Empty)
            Try
                produttoreCorrente.idProduttore = produttoreSeq.ReadNextValue(False)
            Finally
                produttoreSeq.Dispose()
            End Try

            ShowDateCaptions(DateTime.Now, DateTime.Now)
        Else
            ShowDateCaptions(mm.dataCreazione, mm.dataUltimaModifica)
            Me.Text = "Modifica produttore"

        End If
        ' Without the startup flag, the constructor sets no rule on codiceAlfaTextEdit.
        If AppConfiguration.GetStartupFlag() Then
            eValidationRule = New ConditionValidationRule
            eValidationRule.ConditionOperator = ConditionOperator.IsNotBlank
            eValidationRule.ErrorText = "Obbligatorio"
            Me.DxValidationProvider1.SetValidationRule(Me.codiceAlfaTextEdit, eValidationRule)
        End If

    End Sub

    ''' <summary>
    ''' Procedure per vaidare i dati inseriti dagli utenti
    ''' </summary>
    Protected Friend Overrides Sub salvaDati()

        ' Failed validation leaves the dialog open with nothing saved.
        If Not Me.DxValidationProvider1.Validate() Then
            Return
        End If

        If Not Me.SaveHandler2 Is Nothing Then
            Dim aggiornaAnagrafica = False
            ' The base save runs only if aggiornaAnagrafica is True after the handler returns;
            ' this path always returns without the insert below.
            Me.SaveHandler2.Invoke(Me.produttoreCorrente, aggiornaAnagrafica)

            If aggiornaAnagrafica Then
                MyBase.salvaDati()
            End If
            Return
        End If


        ' This path only inserts: a record that already has a gid throws here.
        If Me.produttoreCorrente.gid <> Nothing Then
            Throw New Exception("Errore inatteso: dati incoerenti")
        End If


        Dim produttoreSeq As ConstantCounter = Nothing
        Try
            With Me.produttoreCorrente


                .gid = Guid.NewGuid() : .dataCreazione = DateTime.Now : .dataUltimaModifica = DateTime.Now
                produttoreSeq = New ConstantCounter(Me.CurrentSession.DataLayer, StringResources.GetPrimaryLabel(), StringResources.GetSecondaryLabel(), Guid.Empty)
                .idProduttore = produttoreSeq.Increment(False)
                .Save()
                DiscountHelper.CreateDiscount(.Session, Me.produttoreCorrente)

                If Not produttoreSeq Is Nothing Then
                    ' The counter is committed only after Save and CreateDiscount both succeed, so
                    ' a failure in either skips the commit.
                    produttoreSeq.Commit()
                End If
            End With

            Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Catch ex As Exception

            ' Clearing gid lets a retry pass the new-record check instead of throwing.
            Me.produttoreCorrente.gid = Nothing
            Dim dxError As New ErrorReporter("Attenzione", ex, "Errore durante il salvataggio dei dati")
            dxError.ShowErrorDialog(True)
        Finally
            If Not produttoreSeq Is Nothing Then
                ' The counter is disposed whether the insert succeeded or failed.
                produttoreSeq.Dispose()
            End If
        End Try
    End Sub

    Private Sub ProduttoreEditForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.descrizioneTextEdit.Focus()
    End Sub
End Class
