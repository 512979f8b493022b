' Dialog that collects either a priced line (description, gross and net price, quantity, VAT code,
' department) or a free-text note, depending on which tab of TabbedControlGroup1 is selected when
' cmdConferma is clicked. The constructor binds the three XPO collections to the caller's session,
' and Load preselects the default VAT code and department. Leaving either price field recomputes
' the other from the selected VAT rate, while ParseMoney normalises the decimal separator for all
' three numeric editors. Conferma validates the fields and copies them into private fields, which
' the Get methods return afterwards. Keypad events are routed through NumericKeypad helpers, with
' LayoutControl1 as the target.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout
Imports synoTro.dradeTor

Partial Public NotInheritable Class ArticleDetailForm

#Region " Dichiarazione variabili "
    Private articolo As articolo
    Private sessGlobale As Session
    ''' <summary>
    ''' Conferma overwrites each price as soon as its own field parses, even if a later check then
    ''' fails; both stay 0 until then.
    ''' </summary>
    Private _prezzoNetto As Decimal = 0.00, _prezzoIva As Decimal = 0.00
    Private _ivaSelezione As codiceIVA = Nothing
    ''' <summary>
    ''' Defaults to 1, so GetQuantity returns 1 until a quantity has been parsed.
    ''' </summary>
    Private _qta As Decimal = 1.00
    Private _dipartimentoSelezione As repartoCassa = Nothing
    ''' <summary>
    ''' Set by cmdConferma_Click to importi for tab 0 or libera for tab 1, and also set by
    ''' SetDescriptionSource, which picks the tab from it.
    ''' </summary>
    Private _tipo As ArticleStock.DescriptionSource
#End Region
    Public Sub New(a As articolo, sess As Session)

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()
        ' All three collections must share the caller's session so that the objects they show
        ' belong to the same unit of work as the article.
        Me.XpCollection1.Session = sess
        Me.xpcIVA.Session = sess
        Me.xpcDipartimenti.Session = sess
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.articolo = a
        ' Any description already carried by the passed article is cleared before the article is
        ' added to XpCollection1.
        Me.articolo.descrizione = String.Empty
        Me.sessGlobale = sess
        ' XpCollection1 has loading disabled, so this article is its only row. The price editors
        ' bind to its gross and net list prices.
        Me.XpCollection1.Add(a)
        ' RestoreLayout runs between BeginUpdate and EndUpdate so the layout is applied in one
        ' pass, and the Finally makes sure EndUpdate runs even if restoring throws.
        With Me.LayoutControl1
            .BeginUpdate()
            Try
                Me.UcTastierinoNumerico1.RestoreLayout()
            Finally
                .EndUpdate()
            End Try
        End With
    End Sub
    Private Sub ArticleDetailForm_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        ' FindObject returns Nothing when no codiceIVA has isDefault = True, so the .gid access
        ' throws, the message is shown and cboIva stays empty; Conferma then rejects the form
        ' until a code is picked.
        Try
            Me.cboIva.EditValue = CType(Me.sessGlobale.FindObject(GetType(codiceIVA), CriteriaOperator.Parse("isDefault=?", True)), codiceIVA).gid
        Catch ex As Exception
            XtraMessageBox.Show("Codice IVA predefinito non trovato!", "Erroe di programmazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        Try
            Me.cboDipartimento.EditValue = Me.sessGlobale.FindObject(Of repartoCassa)(CriteriaOperator.Parse("isDefault=?", True)).gid
        Catch ex As Exception
            XtraMessageBox.Show("Dipartimento predefinito non trovato!", "Erroe di programmazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
        ' Load runs on first display, so a tab chosen through SetDescriptionSource before that
        ' point is replaced by tab 0 here.
        Me.TabbedControlGroup1.SelectedTabPageIndex = 0
    End Sub

    Private Sub ArticleDetailForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Non-blank text from memoPredefinito prefills the description and sends focus to the
        ' gross price; otherwise focus goes to the description. FocusElement is posted with
        ' BeginInvoke so that it runs after this handler returns.
        If Not String.IsNullOrWhiteSpace(AppointmentEditor.memoPredefinito()) Then
            Me.txtDescrizione.Text = AppointmentEditor.memoPredefinito()
            Me.txtPrezzoIvato.Focus()
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 Me.LayoutControl1.FocusHelper.FocusElement(Me.layPrezzoIvato, True)
                                             End Sub))
        Else
            Me.BeginInvoke(New MethodInvoker(Sub()
                                                 Me.LayoutControl1.FocusHelper.FocusElement(Me.layDescrizione, True)
                                             End Sub))
        End If
    End Sub

    Private Sub cmdConferma_Click(sender As Object, e As System.EventArgs) Handles cmdConferma.Click
        ' Tab 0 goes through the full validation in Conferma, while tab 1 only requires non-blank
        ' note text.
        If Me.TabbedControlGroup1.SelectedTabPageIndex = 0 Then
            Me._tipo = ArticleStock.DescriptionSource.importi
            If Me.Conferma() Then Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            Me._tipo = ArticleStock.DescriptionSource.libera
            If String.IsNullOrWhiteSpace(Me.MemoEdit1.EditValue) Then
                XtraMessageBox.Show("Dati testo incompleti!")
            Else
                ' Only trailing CR and LF characters are removed, e.g. "Nota" followed by two line
                ' breaks becomes "Nota"; trailing spaces stay.
                Me.MemoEdit1.Text = Me.MemoEdit1.Text.TrimEnd(vbCrLf.ToCharArray())
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If
    End Sub
    Public Function GetNoteText() As String
        Return Me.MemoEdit1.EditValue
    End Function
    Public Sub SetNoteText(str As String)
        Me.MemoEdit1.EditValue = str
    End Sub
#Region " Proprietà "

    Friend Function GetDescriptionSource() As ArticleStock.DescriptionSource
        Return Me._tipo
    End Function

    Friend Sub SetDescriptionSource(value As ArticleStock.DescriptionSource)
        Me._tipo = value
        ' Any value other than importi selects the note tab.
        If Me._tipo = ArticleStock.DescriptionSource.importi Then
            Me.TabbedControlGroup1.SelectedTabPageIndex = 0
        Else
            Me.TabbedControlGroup1.SelectedTabPageIndex = 1
        End If
    End Sub

    Friend Function GetDescription() As String
        Return Me.txtDescrizione.Text
    End Function

    Friend Sub SetDescription(value As String)
        Me.txtDescrizione.Text = value
    End Sub

#End Region

    ''' <summary>
    ''' Checks run in a fixed order (description, gross price, net price, quantity, VAT code,
    ''' department) and stop at the first failure, which shows a message, posts focus to the
    ''' offending layout item and returns False. Only an exactly empty description is rejected, so
    ''' whitespace passes.
    ''' </summary>
    Private Function Conferma() As Boolean
        If Me.txtDescrizione.Text = String.Empty Then
            XtraMessageBox.Show("Descrizione obbligatoria!", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layDescrizione, True)))
            Return False
        End If
        ' IsNumeric screens the text first. Decimal.Parse with NumberStyles.Currency then applies
        ' the current culture, and the Try catches text that IsNumeric accepts but Parse rejects.
        ' Gross and net are never checked against each other or against the VAT rate.
        If Me.txtPrezzoIvato.Text = String.Empty Or Not IsNumeric(Me.txtPrezzoIvato.Text) Then
            XtraMessageBox.Show("Prezzo ivato non inserito o non compilato correttamente" & vbCrLf & "La cifra deve essere numerica e non superiore a 12 cifre", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layPrezzoIvato, True)))
            Return False
        Else
            Try
                Me._prezzoIva = Decimal.Parse(Me.txtPrezzoIvato.Text, System.Globalization.NumberStyles.Currency)
            Catch ex As Exception
                XtraMessageBox.Show("Prezzo ivato non inserito o non compilato correttamente" & vbCrLf & "La cifra deve essere numerica e non superiore a 12 cifre", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layPrezzoIvato, True)))
                Return False
            End Try
        End If

        If Me.txtPrezzoNetto.Text = String.Empty Or Not IsNumeric(Me.txtPrezzoNetto.Text) Then
            XtraMessageBox.Show("Prezzo netto non inserito o non compilato correttamente" & vbCrLf & "La cifra deve essere numerica e non superiore a 12 cifre", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layPrezzoNetto, True)))
            Return False
        Else
            Try
                Me._prezzoNetto = Decimal.Parse(Me.txtPrezzoNetto.Text, System.Globalization.NumberStyles.Currency)
            Catch ex As Exception
                XtraMessageBox.Show("Prezzo netto non inserito o non compilato correttamente" & vbCrLf & "La cifra deve essere numerica e non superiore a 12 cifre", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layPrezzoNetto, True)))
                Return False
            End Try
        End If

        If Me.txtQta.Text = String.Empty Or Not IsNumeric(Me.txtQta.Text) Then
            XtraMessageBox.Show("Quantità non inserita o non compilata correttamente" & vbCrLf & "La cifra deve essere numerica e non superiore a 12 cifre", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layQuantità, True)))
            Return False
        Else
            Try
                ' Quantity is parsed with the same currency style as the prices, so a currency
                ' symbol or grouping separator is accepted here too.
                Me._qta = Decimal.Parse(Me.txtQta.Text, System.Globalization.NumberStyles.Currency)
            Catch ex As Exception
                XtraMessageBox.Show("Quantità non inserita o non compilata correttamente" & vbCrLf & "La cifra deve essere numerica e non superiore a 12 cifre", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layQuantità, True)))
                Return False
            End Try
        End If


        Try
            ' GetSelectedDataRow yields Nothing when no row is selected. That case is turned into
            ' an exception so it shares the catch with a failed DirectCast.
            Me._ivaSelezione = DirectCast(Me.cboIva.GetSelectedDataRow, codiceIVA)
            If Me._ivaSelezione Is Nothing Then Throw New Exception("Voce non Trovata")
        Catch ex As Exception
            Me._ivaSelezione = Nothing
            XtraMessageBox.Show("Codice IVA selezionato non valido per il prodotto", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layIVA, True)))
            Return False
        End Try
        Try
            Me._dipartimentoSelezione = DirectCast(Me.cboDipartimento.GetSelectedDataRow, repartoCassa)
            If Me._dipartimentoSelezione Is Nothing Then Throw New Exception("Voce non trovata")
        Catch ex As Exception
            XtraMessageBox.Show("Dipartimento selezionato non valido per il prodotto", "Errore di compilazione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layDipartimento, True)))
            Return False
        End Try

        Return True
    End Function
#Region " Proprietà "

    Friend Function GetNetPrice() As Decimal
        Return Me._prezzoNetto
    End Function

    Friend Function GetGrossPrice() As Decimal
        Return Me._prezzoIva
    End Function

    Friend Function GetSelectedVat() As codiceIVA
        Return Me._ivaSelezione
    End Function

    Friend Function GetQuantity() As Decimal
        Return Me._qta
    End Function

    Friend Function GetSelectedDepartment() As repartoCassa
        Return Me._dipartimentoSelezione
    End Function

#End Region
    ''' <summary>
    ''' Runs only when the net field is validated on leaving it. Setting EditValue from code does
    ''' not raise Validated, so this handler and CalcolaNetto do not trigger each other, and
    ''' changing cboIva afterwards does not recompute anything. No VAT selection means nothing is
    ''' computed.
    ''' </summary>
    Private Sub Calcola(sender As Object, e As EventArgs) Handles txtPrezzoNetto.Validated
        If Not (Me.txtPrezzoNetto.Text = String.Empty) Then
            Try
                Dim iva As codiceIVA = Me.cboIva.GetSelectedDataRow
                If iva Is Nothing Then Return
                Me.txtPrezzoIvato.EditValue = AppUtilities.AddAmounts(Decimal.Parse(Me.txtPrezzoNetto.Text, System.Globalization.NumberStyles.Currency), iva.percentuale).ToString
            Catch ex As Exception
                XtraMessageBox.Show("Impossibile calcolare!", "Errore di formato", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub
    Private Sub CalcolaNetto(sender As Object, e As EventArgs) Handles txtPrezzoIvato.Validated
        If Not (Me.txtPrezzoIvato.Text = String.Empty) Then
            Try
                Dim iva As codiceIVA = Me.cboIva.GetSelectedDataRow
                If iva Is Nothing Then Return
                Me.txtPrezzoNetto.EditValue = AppUtilities.SubtractAmounts(Decimal.Parse(Me.txtPrezzoIvato.Text, System.Globalization.NumberStyles.Currency), iva.percentuale).ToString
                ' This overwrites the EditValue set just above, so the field ends up showing the
                ' net amount as a two-decimal currency string in the current culture.
                Me.txtPrezzoNetto.Text = AppUtilities.SubtractAmounts(Decimal.Parse(Me.txtPrezzoIvato.Text, System.Globalization.NumberStyles.Currency), iva.percentuale).ToString("c2")
            Catch ex As Exception
                MsgBox("Impossibile calcolare l'IVA")
            End Try
        End If
    End Sub
    Private Sub ParseMoney(sender As Object, e As ConvertEditValueEventArgs) Handles txtPrezzoIvato.ParseEditValue, txtQta.ParseEditValue, txtPrezzoNetto.ParseEditValue
        ' A null or DBNull value returns without setting Handled, leaving the editor's default
        ' parsing in place.
        If e.Value Is Nothing Or e.Value Is DBNull.Value Then Return
        Dim str As String = e.Value.ToString()
        ' Example with "." as the configured separator: "12,50" has no ".", so the comma is
        ' replaced and "12.50" is parsed. With "," configured and no comma present, the text is
        ' left as typed. The parse itself still follows the current culture, not AppConfiguration.
        If Not str.Contains(AppConfiguration.GetDecimalSeparator()) Then
            If AppConfiguration.GetDecimalSeparator() = "." Then
                str = str.Replace(",", AppConfiguration.GetDecimalSeparator())
            End If
        Else
            str = str.Replace(".", AppConfiguration.GetDecimalSeparator())
        End If
        Try
            e.Value = Decimal.Parse(str, System.Globalization.NumberStyles.Currency)
        Catch ex As Exception
            ' On failure e.Value keeps the raw text, and Handled is still set below, so the editor
            ' holds that text; the warning appears only when the text is not blank.
            If Not String.IsNullOrWhiteSpace(e.Value) Then
                XtraMessageBox.Show("CIFRA non valida!, verificare correttezza e formato del numero" & vbCrLf & "La cifra deve essere numerica e non superiore a 12 cifre", "Errore di conversione", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        End Try
        e.Handled = True
    End Sub
    Private Sub scegli(sender As Object, e As LayoutTabPageChangedEventArgs) Handles TabbedControlGroup1.SelectedPageChanged

        ' Moves focus to the first input of the newly selected tab, posted with BeginInvoke so the
        ' tab switch completes first.
        Select Case Me.TabbedControlGroup1.SelectedTabPageIndex
            Case 0
                Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layDescrizione, True)))
                Exit Select
            Case 1
                Me.BeginInvoke(New MethodInvoker(Sub() Me.LayoutControl1.FocusHelper.FocusElement(Me.layTesto, True)))
                Exit Select
        End Select
    End Sub
    Private Sub OnKeyPressed(tx As String) Handles UcTastierinoNumerico1.KeyPressed
        NumericKeypad.PostEvent(Me.LayoutControl1, tx)
    End Sub
    ''' <summary>
    ''' Enter only calls NumericKeypad.Cancel and does not confirm the dialog; confirmation always
    ''' goes through cmdConferma.
    ''' </summary>
    Private Sub OnEnter() Handles UcTastierinoNumerico1.EnterPressed
        NumericKeypad.Cancel()
    End Sub
    Private Sub OnBackSpace() Handles UcTastierinoNumerico1.BackSpacePressed
        Me.UcTastierinoNumerico1.Minus(Me.LayoutControl1)
    End Sub
    Private Sub OnLeftArrow() Handles UcTastierinoNumerico1.LeftArrowPressed
        NumericKeypad.MoveCursorLeft(Me.LayoutControl1)
    End Sub
    Private Sub OnRightArrow() Handles UcTastierinoNumerico1.RightArrowPressed
        NumericKeypad.MoveCursorRight(Me.LayoutControl1)
    End Sub
End Class
