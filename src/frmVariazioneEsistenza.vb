' Lets the user pick an article and set its existing stock to a typed quantity. There are three
' ways to choose the article: the lookup list, typing an id, barcode or part of the description,
' or the F8 search dialog. Each way ends by setting the lookup's EditValue, and its change handler
' then stores the article in rArticolo and refreshes the stock fields. Apply compares the typed
' quantity with the stored existence and books only the difference through
' ArticleStock.AdjustStock, then refreshes the display. rArticolo is the shared state:
' setControlsInfo reads it, and Apply stops while it is Nothing.
Imports DevExpress.Xpo
Imports DevExpress.XtraBars
Imports synoTro.dradeTor
Public Class frmVariazioneEsistenza
    ''' <summary>
    ''' A separate collection on Session1, used only to resolve typed text. It is not the lookup's
    ''' data source, so a match found here may have no row in the lookup list.
    ''' </summary>
    Private xpArtColl As DevExpress.Xpo.XPCollection(Of articolo)
    ''' <summary>
    ''' The currently selected article. It stays Nothing until a lookup row resolves, and goes back
    ''' to Nothing when the lookup is cleared.
    ''' </summary>
    Private rArticolo As articolo = Nothing

    Private Sub frmVariazioneEsistenza_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F8 Then
            Using fR As New frmRicercaArticoli
                If fR.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' Only the Guid is set here; lueArticolo_EditValueChanged loads the article
                    ' and updates the fields.
                    lueArticolo.EditValue = fR.gid
                End If
            End Using
        End If
    End Sub

    Private Sub frmVariazioneEsistenza_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        xpArtColl = New XPCollection(Of articolo)(Me.Session1)
        ' A failed load only reports the error, and the form stays open with whatever the list
        ' holds.
        Try
            XpCollection1.Reload()
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Articoli, errore lettura dati: " & ex.Message)
        End Try
        ' rArticolo is still Nothing at this point, so this call clears all stock fields and hides
        ' their captions.
        setControlsInfo()
    End Sub

    Private Sub cmbArticolo_ProcessNewValue(sender As Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles lueArticolo.ProcessNewValue
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            Exit Sub
        End If
        ' The same text feeds three criteria: an exact id, any of the article's barcodes, or a
        ' description containing it, so "vite" matches "Vite M4".
        xpArtColl.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("[idArticolo] = ? Or [CodiciABarres][codiceABarre = ?] Or [descrizione] Like ?", e.DisplayValue.ToString, e.DisplayValue.ToString, "%" & e.DisplayValue.ToString & "%")
        ' When several articles match, the first one in collection order wins; no match leaves
        ' EditValue unchanged.
        If xpArtColl.Count > 0 Then
            ' EditValue must be a Guid to match the lookup's ValueMember "gid".
            lueArticolo.EditValue = xpArtColl(0).gid
        End If
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills the four stock boxes from rArticolo using the format from ArticleStock.GetProductTag,
    ''' or empties them. It then shows each caption label only when its box has text.
    ''' </summary>
    Private Sub setControlsInfo()
        If Not (rArticolo Is Nothing) Then
            txtEsistenza.Text = rArticolo.esistenza.ToString(ArticleStock.GetProductTag())
            txtGiacenza.Text = rArticolo.giacenza.ToString(ArticleStock.GetProductTag())
            txtScarico.Text = rArticolo.scarico.ToString(ArticleStock.GetProductTag())
            txtCarico.Text = rArticolo.carico.ToString(ArticleStock.GetProductTag())
        Else
            txtEsistenza.Text = String.Empty
            txtGiacenza.Text = String.Empty
            txtScarico.Text = String.Empty
            txtCarico.Text = String.Empty
        End If

        If String.IsNullOrWhiteSpace(txtGiacenza.Text) Then
            lblGiacenza.Visibility = BarItemVisibility.OnlyInCustomizing
        Else
            lblGiacenza.Visibility = BarItemVisibility.Always
            lblGiacenza.Caption = "Giacenza[" & txtGiacenza.Text
        End If
        If String.IsNullOrWhiteSpace(txtScarico.Text) Then
            lblScarico.Visibility = BarItemVisibility.Never
        Else
            lblScarico.Visibility = BarItemVisibility.Always
            lblScarico.Caption = "Scarico[" & txtScarico.Text
        End If
        If String.IsNullOrWhiteSpace(txtCarico.Text) Then
            lblCarico.Visibility = BarItemVisibility.Never
        Else
            lblCarico.Visibility = BarItemVisibility.Always
            lblCarico.Caption = "Carico[" & txtCarico.Text
        End If
    End Sub

    Private Sub lueArticolo_EditValueChanged(sender As Object, e As EventArgs) Handles lueArticolo.EditValueChanged
        If lueArticolo.EditValue Is Nothing Then
            rArticolo = Nothing
            setControlsInfo()
        Else
            Try
                ' The data row comes from XpCollection1, which holds only articles with stock
                ' above zero and no soppressa. An F8 pick outside that list gives no row and shows
                ' the error.
                Dim rArt As articolo = lueArticolo.GetSelectedDataRow()
                If (rArt Is Nothing) Then
                    DevExpress.XtraEditors.XtraMessageBox.Show("Articolo non selezionato", "Articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
                rArticolo = rArt

                setControlsInfo()
                ' BeginInvoke delays the focus move until the current event has finished, so the
                ' lookup's own handling does not take focus back.
                Me.BeginInvoke(New MethodInvoker(Sub() layoutControl1.FocusHelper.FocusElement(layNuovaEsistenza, True)))
                txtNuovaEsistenza.SelectAll()
            Catch ex As Exception
                DevExpress.XtraEditors.XtraMessageBox.Show("Lettura articolo selezionato, errore: ", "Articolo", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    Private Sub cmdApply_Click(sender As Object, e As EventArgs) Handles cmdApply.Click
        If String.IsNullOrWhiteSpace(txtNuovaEsistenza.Text) Then
            Me.BeginInvoke(New MethodInvoker(Sub() layoutControl1.FocusHelper.FocusElement(layNuovaEsistenza, True)))
            Exit Sub
        End If
        If rArticolo Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Nessun articolo selezionato", "Articolo non valido", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        Dim qty As Decimal
        Dim nuova As Decimal
        ' Text that is not a number books nothing and sends focus back to the input.
        If Not Decimal.TryParse(txtNuovaEsistenza.Text, nuova) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Nuova esistenza non valida", "Esistenza", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.BeginInvoke(New MethodInvoker(Sub() layoutControl1.FocusHelper.FocusElement(layNuovaEsistenza, True)))
            Exit Sub
        End If
        ' This is the difference between the stock on record and the target. Existence 10 with new
        ' 7 gives 3, booked as 3 with False; new 12 gives -2, which is negated to 2 and booked
        ' with True.
        qty = rArticolo.esistenza - nuova
        Select Case qty
            Case Is > 0
                ArticleStock.AdjustStock(rArticolo, qty, False)
            Case Is < 0
                ArticleStock.AdjustStock(rArticolo, Decimal.Negate(qty), True)
            ' Equal quantities book nothing and leave the display and focus unchanged.
            Case Is = 0
                DevExpress.XtraEditors.XtraMessageBox.Show("Quantità uguali, non necessaria operazione", "Nessuna operazione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
        End Select
        ' Redisplays after booking so the boxes show the article's values after AdjustStock; focus
        ' then moves to the barcode element for the next article.
        setControlsInfo()
        Me.BeginInvoke(New MethodInvoker(Sub() layoutControl1.FocusHelper.FocusElement(layBarCode, True)))
    End Sub

    Private Sub lueArticolo_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles lueArticolo.QueryPopUp
        Dim sender_control As DevExpress.XtraEditors.LookUpEdit = DirectCast(sender, DevExpress.XtraEditors.LookUpEdit)
        ' The popup width follows the editor's width minus 4 pixels, while its height stays the
        ' same.
        sender_control.Properties.PopupFormSize = New System.Drawing.Size(sender_control.Width - 4, sender_control.Properties.PopupFormSize.Height)
    End Sub

    Private Sub frmVariazioneEsistenza_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MyBase.KeyPress
    End Sub
End Class
