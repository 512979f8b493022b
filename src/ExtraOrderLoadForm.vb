' Records extra stock loads that happen outside an order. The user picks an article by typing its
' code or scanning a barcode, enters a quantity, and confirms. The article's stock is then
' adjusted, and a copy of the load is saved to a local temporary table that the grid shows.
' Articles are read through Session1. The load records live in SessionTmp, which sits on a
' separate data layer created at startup. Label printing and clearing both work from those
' temporary records.
Imports System.ComponentModel
Imports dn_crypt.Crypter
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.Data
Imports DevExpress.Data.Filtering

Public NotInheritable Class ExtraOrderLoadForm
    Inherits XtraUserControl

    Private Shared DataLayer As IDataLayer
    Private id As Guid = Guid.Empty
    Private nestedUow As NestedUnitOfWork = Nothing
    Private XPCollection2 As DevExpress.Xpo.XPCollection(Of dradeTor.articolo)
    Private genuine As IsGenuineResult = IsGenuineResult.NotGenuine
    Private scriptMode As Boolean = True

    ''' <summary>
    ''' InitializeComponent has to run first, because InizializeDatabase replaces the
    ''' designer-created SessionTmp and rebinds XpCollection1.
    ''' </summary>
    Friend Sub New()
        InitializeComponent()
        Me.InizializeDatabase()

        Try
            ' An exception from the check counts as not genuine.
            genuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)

        Catch ex As Exception
            genuine = IsGenuineResult.NotGenuine
        End Try

        ' scriptMode becomes False only when the result is accepted and the date has not expired.
        ' In every other case it stays True.
        If GenuineChecker.IsAcceptedResult(genuine) Then
            If Not GenuineChecker.IsDateExpired() Then
                scriptMode = False
            Else
                scriptMode = True
            End If
        End If

        XPCollection2 = New DevExpress.Xpo.XPCollection(Of dradeTor.articolo)(Me.Session1)
        Try
            xpcArticoli.Reload()
        Catch ex As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Si  verificato un errore: " + ex.Message)
        End Try

        ' pulisco il campo dell'articolo (assegno valore nullo)
        Me.gleIdArticolo.EditValue = Nothing
        Me.gleIdArticolo.Properties.TextEditStyle = TextEditStyles.Standard
        ' The regex mask limits typed text to word characters, so only codes and barcodes can be
        ' entered.
        Me.gleIdArticolo.Properties.Mask.MaskType = MaskType.RegEx
        Me.gleIdArticolo.Properties.Mask.EditMask = "(\w+)"
    End Sub

    Private Sub InizializeDatabase()

        ' The dictionary holds only caricoExtraOrdine, so that is the only class this data layer
        ' maps.
        Dim xpoDict As Metadata.XPDictionary = New Metadata.ReflectionDictionary()
        xpoDict.CollectClassInfos(GetType(tmp.caricoExtraOrdine))

        If Not IO.Directory.Exists(DataPaths.GetAppDataFolder()) Then
            IO.Directory.CreateDirectory(DataPaths.GetAppDataFolder())
        End If
        ' DatabaseAndSchema creates the database and the table when they are missing. DataLayer is
        ' Shared, so each new instance replaces the one used by earlier instances.
        DataLayer = DevExpress.Xpo.XpoDefault.GetDataLayer(OrderStorage.GetAccessConnectionString(), xpoDict, DevExpress.Xpo.DB.AutoCreateOption.DatabaseAndSchema)
        ' The designer session is disposed and replaced so that XpCollection1 reads from the new
        ' data layer.
        Me.SessionTmp.Dispose()
        Me.SessionTmp = Nothing
        Me.SessionTmp = New Session(DataLayer)
        Me.SessionTmp.Connect()
        Me.XpCollection1.Session = Me.SessionTmp
        Me.XpCollection1.Reload()
    End Sub

    Private Sub cmdCarica_Click(sender As System.Object, e As System.EventArgs) Handles cmdCarica.Click
        Dim art As synoTro.dradeTor.articolo
        Dim qta As Decimal = Nothing

        Try
            ' AllowTrailingSign alone accepts only digits with an optional trailing sign. For
            ' example, "5-" gives -5, while "-5" or "2.5" throws and lands in the Catch below.
            qta = Decimal.Parse(txtQta.Text, Globalization.NumberStyles.AllowTrailingSign)

        Catch ex As System.Exception
            XtraMessageBox.Show("Inserire una quantit valida!", "Dati non corretti", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            ' la Focus() la eseguo in asincrono usando il metodo BeginInvoke
            BeginInvoke(New MethodInvoker(Sub() LayoutControl1.FocusHelper.FocusElement(layQta, True)))
            Exit Sub
        End Try

        ' A zero quantity is rejected, but negative quantities such as "3-" pass on to
        ' AdjustStock.
        If Convert.ToDouble(qta) = 0 Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Valore non corretto(0)", "Carica articolo", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

            BeginInvoke(New MethodInvoker(Sub() LayoutControl1.FocusHelper.FocusElement(layQta, True)))
            Exit Sub
        End If

        ' EditValue holds the article gid set by the lookup handlers.
        art = Me.Session1.GetObjectByKey(Of dradeTor.articolo)(Me.gleIdArticolo.EditValue)
        If Not art Is Nothing Then
            ArticleStock.AdjustStock(art, qta, True)

            ' The record copies the code and description, so the grid can show them without going
            ' back to Session1.
            Dim extra As New tmp.caricoExtraOrdine(Me.SessionTmp)
            extra.gidArticolo = art.gid
            extra.idArticolo = art.idArticolo
            extra.descrizione = art.descrizione
            extra.qta = qta
            extra.Save()

            ' Adding the saved record to XpCollection1 makes it appear in the grid.
            Me.XpCollection1.Add(extra)

            ' The fields are reset and focus returns to the barcode box, ready for the next scan.
            Me.gleIdArticolo.EditValue = Nothing
            Me.txtBarCode.Text = String.Empty

            Me.txtBarCode.Focus()
        Else
            XtraMessageBox.Show("Prodotto non trovato. Controllare il codice a barre.", "Errore caricamento", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If
    End Sub

    ''' <summary>
    ''' Runs when typed text is not in the lookup list.
    ''' </summary>
    Private Sub gleIdArticolo_ProcessNewValue(sender As System.Object, e As DevExpress.XtraEditors.Controls.ProcessNewValueEventArgs) Handles gleIdArticolo.ProcessNewValue
        If String.IsNullOrWhiteSpace(e.DisplayValue.ToString) Then
            Return
        End If

        ' The same text is matched against the article code or any barcode in the article's
        ' CodiciABarres collection.
        XPCollection2.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("[idArticolo] = ? Or [CodiciABarres][codiceABarre = ?]", e.DisplayValue.ToString, e.DisplayValue.ToString)
        If XPCollection2.Count > 0 Then
            ' The first match's gid becomes EditValue, which fires EditValueChanged. If nothing
            ' matches, EditValue is left unchanged.
            Me.gleIdArticolo.EditValue = XPCollection2(0).gid
        End If
    End Sub

    Private Sub gleIdArticolo_EditValueChanged(sender As System.Object, e As System.EventArgs) Handles gleIdArticolo.EditValueChanged
        If Me.gleIdArticolo.EditValue Is Nothing Then
            Return
        End If

        Try
            ' A blank string means the field was cleared, so no lookup is made. In test mode, a
            ' failure of this check stops in the debugger.
            If Me.gleIdArticolo.EditValue.GetType Is GetType(String) AndAlso String.IsNullOrWhiteSpace(Me.gleIdArticolo.EditValue) Then
                Return
            End If
        Catch ex As Exception
            If AppConfiguration.IsTestMode() Then
                Debugger.Break()
            End If
        End Try

        Try
            Dim art As dradeTor.articolo
            art = Me.Session1.GetObjectByKey(Of dradeTor.articolo)(Me.gleIdArticolo.EditValue)
            If art Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Articolo non trovato.", "RIEPILOGO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                ' A found article moves focus to the quantity field, and its text is selected so
                ' it can be overwritten.
                BeginInvoke(New MethodInvoker(Sub() LayoutControl1.FocusHelper.FocusElement(layQta, True)))
                Me.txtQta.SelectAll()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Si  verificato un errore (Err. n. 55644516489): ", "RIEPILOGO", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub gleIdArticolo_QueryPopUp(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles gleIdArticolo.QueryPopUp
        Dim lk As LookUpEdit = CType(sender, LookUpEdit)
        ' The popup is kept 4 pixels narrower than the editor, and its height is kept as it was.
        lk.Properties.PopupFormSize = New Drawing.Size(lk.Width - 4, lk.Properties.PopupFormSize.Height)
    End Sub

    Private Sub cmdStampaEtichette_Click(sender As System.Object, e As System.EventArgs) Handles cmdStampaEtichette.Click
        ' creo una collezione temporanea dove infilare i dati

        Using dl As New SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore)
            Using sessione As New DevExpress.Xpo.Session(dl)
                Using coll As New DevExpress.Xpo.XPCollection(Of dati.stampaArticoli)(sessione)
                    Dim tipi() As Type = New Type() {GetType(dati.stampaArticoli), GetType(dati.reports)}
                    ' UpdateSchema creates tables for the persistent classes in the assembly that
                    ' holds stampaArticoli.
                    sessione.UpdateSchema(GetType(dati.stampaArticoli).Assembly)
                    sessione.CreateObjectTypeRecords()

                    ' leggo tutti gli articoli che ho caricato (ovvero la collezzione XpCollection1 associata al datasource della griglia)
                    For Each extra As tmp.caricoExtraOrdine In Me.XpCollection1
                        Dim articolo As dradeTor.articolo

                        ' Each article is read again from Session1 to get its current
                        ' listinoIvato. Loads whose article is no longer found are skipped.
                        articolo = Me.Session1.GetObjectByKey(Of dradeTor.articolo)(extra.gidArticolo)
                        If Not articolo Is Nothing Then
                            Dim datoStampa As New dati.stampaArticoli(sessione)

                            datoStampa.idArticolo = articolo.idArticolo
                            datoStampa.descrizione = articolo.descrizione
                            datoStampa.listinoIvato = articolo.listinoIvato
                            ' The loaded quantity becomes the label count. For example, a load of
                            ' 3 gives nEtichette = 3.
                            datoStampa.nEtichette = extra.qta
                            datoStampa.Save()

                            coll.Add(datoStampa)
                        End If
                    Next

                    ' The dialog is modal, so the in-memory session and data layer stay alive
                    ' while it uses coll. Exit Sub still disposes all the Using blocks.
                    Using frm As New ArticleLabelPrintForm(coll)
                        frm.ShowDialog(Startup.GetMainMenu())
                        Exit Sub
                    End Using

                End Using
            End Using
        End Using
    End Sub

    Private Sub cmdPulisci_Click(sender As System.Object, e As System.EventArgs) Handles cmdPulisci.Click
        If DevExpress.XtraEditors.XtraMessageBox.Show("Confermi lo svuotamento della tabella temporanea?", "CONFERMARE", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            ' After a Yes, every caricoExtraOrdine record in SessionTmp is deleted.
            Me.SessionTmp.Delete(New DevExpress.Xpo.XPCollection(Of tmp.caricoExtraOrdine)(Me.SessionTmp))
        End If
    End Sub

    ''' <summary>
    ''' Fires when focus leaves the barcode box after validation. A blank box does nothing.
    ''' </summary>
    Private Sub txtBarCode_Validated(sender As Object, e As System.EventArgs) Handles txtBarCode.Validated
        Try
            If String.IsNullOrWhiteSpace(Me.txtBarCode.Text) Then
                Return
            End If
        Catch ex As Exception
            If AppConfiguration.IsTestMode() Then
                Debugger.Break()
            End If
        End Try

        ' The same code-or-barcode filter is used as in ProcessNewValue.
        XPCollection2.Filter = DevExpress.Data.Filtering.CriteriaOperator.Parse("[idArticolo] = ? Or [CodiciABarres][codiceABarre = ?]", Me.txtBarCode.Text, Me.txtBarCode.Text)
        If XPCollection2.Count > 0 Then
            Me.gleIdArticolo.EditValue = XPCollection2(0).gid
            Me.txtQta.Focus()
        End If

        ' If there was no match, this lookup uses whatever EditValue already held.
        Try
            Dim art As dradeTor.articolo
            art = Me.Session1.GetObjectByKey(Of dradeTor.articolo)(Me.gleIdArticolo.EditValue)
            If art Is Nothing Then
                DevExpress.XtraEditors.XtraMessageBox.Show("Articolo non trovato.", "RIEPILOGO", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
            Else
                BeginInvoke(New MethodInvoker(Sub() LayoutControl1.FocusHelper.FocusElement(layQta, True)))
                Me.txtQta.SelectAll()
            End If
        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Si  verificato un errore (Err. n. 55644516489): ", "RIEPILOGO", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
