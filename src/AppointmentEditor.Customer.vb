' Handles the customer and output side of the till editor: article, customer and visual search
' dialogs, customer lookup and creation, receipt output in several formats, and shared settings
' accessors. A typed customer code goes through idCliente_Validated, which looks it up in
' CustomerCodes. A match is shown by IdxClienteTrovatoTS, which loads points, suspended amount and
' customer type, and then calls CalcolaDocRef. A miss can lead to CreaCliente, whose form saves
' through salvaClienteFromTouchScreen in a nested unit of work, or back to the default customer
' through RipristinaClienteIniziale. StampaDocumento sends a finished docTes to one writer chosen
' by _exportMode, and the shared functions read or write till options in the settings store.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraLayout.Utils
Imports System.Xml
Imports synoTro.dradeTor


Partial Public NotInheritable Class AppointmentEditor
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable

    ''' <summary>
    ''' Opens the article search and, on OK, copies the chosen code into the title editor and runs
    ''' the same validation a typed code gets; the Cancel flag of the fresh event args is not
    ''' checked here.
    ''' </summary>
    Friend Sub RicercaArticolo()
        Using f As New frmRicercaArticoli
            If f.ShowDialog(ParentForm) = System.Windows.Forms.DialogResult.OK Then
                GetTitleEdit().Text = f.idArticolo
                ValidateArticleCode(GetTitleEdit(), New System.ComponentModel.CancelEventArgs())
                ' BeginInvoke queues SetFocusOnGrid until the current message has been handled, so
                ' the Focus call on the next line runs first and the queued grid call runs after
                ' it.
                BeginInvoke(New MethodInvoker(AddressOf SetFocusOnGrid))
                GetTitleEdit().Focus()
            Else
                GetTitleEdit().Focus()

            End If
        End Using
    End Sub

    ''' <summary>
    ''' Customer search: the chosen id is typed into the client editor and the Validating handler is
    ''' called directly, so the lookup, creation prompt and UI refresh are the same as for a typed
    ''' code.
    ''' </summary>
    Friend Sub RicercaCliente()
        Using f As New frmRicercaClienti
            If f.ShowDialog(ParentForm) = System.Windows.Forms.DialogResult.OK Then
                GetClientIdEdit().Text = f.idCliente
                idCliente_Validated(GetClientIdEdit(), New System.ComponentModel.CancelEventArgs())
                GetTitleEdit().Focus()
            End If
        End Using
    End Sub

    Private Sub uxIIQuantita_Click(sender As Object, e As EventArgs) Handles _searchButton.Click
        IIQuantita()
    End Sub
    ''' <summary>
    ''' Asks for a quantity, with "1" as the form's starting value, and keeps it in PendingQuantity;
    ''' nothing changes when the dialog is cancelled.
    ''' </summary>
    Private Sub IIQuantita()

        Using f As New ArticleQuantityForm(String.Empty, "1")
            If (f.ShowDialog(ParentForm) = System.Windows.Forms.DialogResult.OK) Then
                PendingQuantity = f.GetQuantity()
                GetTitleEdit().Focus()
            End If
        End Using
    End Sub

    Private Sub iVisualSearch_Click(sender As Object, e As EventArgs) Handles _visualSearchButton.Click
        Using frm As New frmVisualSearch
            If frm.ShowDialog(ParentForm) = System.Windows.Forms.DialogResult.OK Then
                ' The selected id is used as an XPO key; if no articolo has that key, nothing is
                ' added.
                Dim art As articolo = GetMainSession().GetObjectByKey(Of articolo)(frm.selectedId)
                If Not IsNothing(art) Then
                    AddArticleToDocument(art, Nothing)
                End If
            End If
        End Using
    End Sub

    Private Sub DeleteRow_Click(sender As Object, e As EventArgs) Handles _deleteRowButton.Click
        DeleteFocusedRow()
    End Sub

    Private Sub RedeemPoints_Click(sender As Object, e As EventArgs) Handles _fidelityButton.Click
        RedeemFidelityPoints()
    End Sub

    ''' <summary>
    ''' Single entry point for printing; the export mode picks exactly one writer, and a mode
    ''' outside the listed cases prints nothing.
    ''' </summary>
    Private Sub StampaDocumento(action As docTes, margini As Spacing)
        ' A document whose VAT-inclusive total is below zero is refused with a message, before any
        ' writer runs.
        If action.totDocIvato < 0 Then
            XtraMessageBox.Show("Documento verticale non stampabile", "Ricevuta", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If

        Select Case _exportMode
            Case ExportMode.CommandFile
                StampaSalone(action, margini)
            Case ExportMode.SalonReport
                SalesReportWriter.WriteSalonReport(action, Memo, DocumentTemplateValue, margini)
            Case ExportMode.ReceiptExport
                Dim f As New ReceiptExporter
                f.PrintReceipt(action, Memo, DocumentTemplateValue, margini)
            Case ExportMode.ReceiptPrinter
                Dim f As New ReceiptPrinter
                f.PrintReceipt(action, Memo, DocumentTemplateValue, margini)
            Case ExportMode.ReceiptWriter
                Dim f As New ReceiptWriter
                f.WriteReceipt(action, Memo, DocumentTemplateValue, margini)
            Case ExportMode.SaleTicket
                Dim f As New SaleTicketWriter
                f.WriteSaleTicket(action, Memo, DocumentTemplateValue, margini)
            Case ExportMode.XmlCommand
                StampaCommander(action)
        End Select
    End Sub

    ''' <summary>
    ''' Writes the document as a plain-text command file: a [general] header, an optional [waiter]
    ''' section from Memo, one [item] or [comment] line per row, [/document], and, when margini
    ''' carries spacing, a [total_amount] block.
    ''' </summary>
    Private Sub StampaSalone(action As docTes, margini As Spacing)
        Dim wrtr As New System.IO.StreamWriter(DataPaths.GetDocumentsFolder(), False)

        Try
            wrtr.WriteLine("[general]")
            wrtr.WriteLine("id_device=1")
            If Not String.IsNullOrWhiteSpace(Memo) Then
                wrtr.WriteLine("[waiter]")
                wrtr.WriteLine(String.Format("name={0}", Memo))
            End If
            ' Each row has its own Try, so a row that throws is reported and skipped while the
            ' remaining rows and the closing tags are still written.
            For Each r As docRig In action.docRigs
                Try
                    ' Rows with no article are free-text lines and become [comment] lines;
                    ' apostrophes in descriptions are turned into spaces on every line type.
                    If r.idArticolo Is Nothing Then
                        wrtr.WriteLine(String.Format("[comment]{0}", r.desCassa.Replace("'"c, " "c)))
                    Else
                        ' With onlyDifference on, a sold row whose net price is above its list
                        ' price is printed at the net price, followed by a comment with the
                        ' difference times the quantity; for example qta 2, net 12.00 and list
                        ' 10.00 give price 12.00 and "Eccezione(4.00".
                        If onlyDifference() AndAlso (r.qta > 0 And (r.listinoNettoIvato - r.listinoIvato) > 0) Then
                            wrtr.WriteLine(String.Format("[item]{0},{1},{2},{3}", r.repartoCassa.idRepartoCassa, r.qta.ToString("g14").Replace(","c, "."c), r.listinoNettoIvato.ToString("f2").Replace(","c, "."c), r.desCassa.Replace("'"c, " "c)))
                            wrtr.WriteLine("[comment]Eccezione(" & ((r.listinoNettoIvato - r.listinoIvato) * r.qta).ToString("f2").Replace(","c, "."c))
                        Else
                            ' Quantities and prices have commas replaced by dots so the file
                            ' always uses a dot separator, whatever the culture; the quantity uses
                            ' "g14" and prices use two decimals.
                            Dim riga As String = String.Format("[item]{0},{1},{2},{3}", r.repartoCassa.idRepartoCassa, Math.Abs(r.qta).ToString("g14").Replace(","c, "."c), r.listinoIvato.ToString("f2").Replace(","c, "."c), r.desCassa.Replace("'"c, " "c))

                            ' Returns are written with the absolute quantity and marked by a
                            ' trailing tag; for example qta -1 at 5.00 gives "...,1,5.00,desc
                            ' [RESO]".
                            If r.qta < 0 Then
                                riga = riga & " [RESO]"
                            End If

                            wrtr.WriteLine(riga)
                        End If
                    End If
                Catch ex As Exception
                    Dim log As New ErrorReporter("Salone", ex, StringDecoder.GetString(1379128200))
                    log.ShowErrorDialog(False)
                End Try
            Next
            Dim daStornare As Boolean = False
            ' Any spacing in margini adds a cancellation comment before [/document] and makes the
            ' [total_amount] block below get written.
            If margini IsNot Nothing AndAlso margini.HasAnySpacing() Then
                wrtr.WriteLine("[comment]Scontrino annullato")
                daStornare = True
            End If
            wrtr.WriteLine("[/document]")
            If daStornare Then
                wrtr.WriteLine(String.Format("[total_amount]{0}", TextUtils.ReplaceToken(LoyaltyPoints.GetSettingPrimary())))
                ' Each label is padded to the longest key length so the values line up in one
                ' column; bottom and left are written only when above zero, while top, right and
                ' total are always written.
                Dim n As Integer = LoyaltyPoints.GetMaxKeyLength()
                wrtr.WriteLine(String.Format("{0}{1}", TextUtils.ReplaceToken(LoyaltyPoints.GetSettingSecondary()).PadRight(n), margini.GetTop()))
                wrtr.WriteLine(String.Format("{0}{1}", TextUtils.ReplaceToken(LoyaltyPoints.GetSettingTertiary()).PadRight(n), margini.GetRight()))
                If margini.GetBottom() > 0 Then
                    wrtr.WriteLine(String.Format("{0}{1}", TextUtils.ReplaceToken(LoyaltyPoints.GetSettingQuaternary()).PadRight(n), margini.GetBottom()))
                End If
                If margini.GetLeft() > 0 Then
                    wrtr.WriteLine(String.Format("{0}{1}", TextUtils.ReplaceToken(LoyaltyPoints.GetSettingQuinary()).PadRight(n), margini.GetLeft()))
                End If
                wrtr.WriteLine(String.Format("{0}{1}", TextUtils.ReplaceToken(LoyaltyPoints.GetSettingSenary()).PadRight(n), margini.GetTotal()))
                wrtr.WriteLine("[/total_amount]")
            End If
            ' Flush and Close run only on the success path; the Finally disposes the writer either
            ' way, so the file is released even if a write throws.
            wrtr.Flush()
            wrtr.Close()
        Finally
            wrtr.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Writes the same rows as XML: a standalone UTF-8 document with a "scontrino" root whose
    ''' id_device comes from DocumentNumber and whose optional id_operatore comes from Memo. The
    ''' signed quantity and list price go into each item record, with no return tag and no
    ''' onlyDifference handling.
    ''' </summary>
    Private Sub StampaCommander(action As docTes)
        Dim wrtr As New XmlTextWriter(DataPaths.GetReportsFolder(), System.Text.Encoding.UTF8)
        Try
            wrtr.WriteStartDocument(True)
            wrtr.Formatting = System.Xml.Formatting.Indented
            wrtr.Indentation = 3

            wrtr.WriteStartElement("scontrino")
            wrtr.WriteAttributeString("id_device", CStr(DocumentNumber))
            If Not String.IsNullOrWhiteSpace(Memo) Then
                wrtr.WriteAttributeString("id_operatore", Memo)
            End If
            For Each r As docRig In action.docRigs
                If r.idArticolo Is Nothing Then
                    TextUtils.WriteTextRecord(wrtr, r.desCassa)
                Else
                    TextUtils.WriteRecord(wrtr, r.repartoCassa.idRepartoCassa, r.qta, r.listinoIvato, r.desCassa)
                End If
            Next
            wrtr.WriteEndElement()
            wrtr.WriteEndDocument()
            wrtr.Close()
            ' Setting wrtr to Nothing after a normal Close makes the Finally skip a second Close;
            ' if anything above throws, the Finally closes it instead.
            wrtr = Nothing
        Finally
            If wrtr IsNot Nothing Then wrtr.Close()
        End Try
    End Sub

#Region "Cliente"

    ''' <summary>
    ''' Validating handler for the customer code: blank text restores the default customer, and a
    ''' known code loads that customer. An unknown code can be turned into a new customer; if
    ''' creation fails, e.Cancel keeps focus in the editor.
    ''' </summary>
    Private Sub idCliente_Validated(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles _clientIdEdit.Validating
        If String.IsNullOrWhiteSpace(GetClientIdEdit().Text) Then
            RipristinaClienteIniziale()
            Exit Sub
        End If
        Customer = Nothing

        ' The code is matched against the barcode of CustomerCodes, and only exactly one match
        ' counts as found; zero matches, or two entries sharing a barcode, fall to the not-found
        ' branch.
        CustomerCodes.Filter = CriteriaOperator.Parse("[barcode] = ?", GetClientIdEdit().Text)
        If CustomerCodes.Count = 1 Then
            Customer = GetMainSession().GetObjectByKey(Of cliente)(CustomerCodes(0).id)
        End If

        If Not IsNothing(Customer) Then
            'il cliente è valorizzato, quindi è attiva tessera cliente
            IdxClienteTrovatoTS()
        Else
            'il cliente è nullo ma può esserci la tessera cliente
            If RequireCodeCheck Then
                ' When RequireCodeCheck is on, the highest idCliente in the session decides
                ' whether creation may go on; above 13 the user is told and the default customer
                ' is restored.
                Dim MaxIdCliente As Integer = Integer.Parse(CStr(GetMainSession().Evaluate(Of cliente)(CriteriaOperator.Parse("Max([idCliente])"), Nothing)))
                If MaxIdCliente > 13 Then
                    XtraMessageBox.Show("E' possibile creare un solo nuovo cliente per operatore. La funzionalità è stata bloccata, attiva il bridge di sicurezza per continuare.", "Creazione Clienti Massiva Bloccata", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    RipristinaClienteIniziale()
                    Exit Sub
                End If
            End If

            ' The question text is built from decoded strings with the typed code; No restores the
            ' default customer.
            If XtraMessageBox.Show(String.Format(StringDecoder.GetString(1379123033), GetClientIdEdit().Text, StringDecoder.GetString(1379127300)), "Cliente Non Trovato", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                If Not CreaCliente() Then
                    e.Cancel = True
                End If
            Else
                RipristinaClienteIniziale()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Creates a customer through ClientAccountForm, which saves through
    ''' salvaClienteFromTouchScreen. It returns False only when the follow-up work after OK throws;
    ''' a cancelled form restores the default customer and still returns True.
    ''' </summary>
    Private Function CreaCliente() As Boolean
        Dim cNew As New cliente(GetMainSession())
        Using f As New ClientAccountForm(cNew, AddressOf salvaClienteFromTouchScreen)
            If f.ShowDialog(ParentForm) = System.Windows.Forms.DialogResult.OK Then
                Try
                    cNew.Save()
                    ' The new idCliente is added to CustomerCodes as a lookup code, so typing that
                    ' number later finds this customer without a reload.
                    CustomerCodes.Add(New testClass(GetMainSession(), cNew.gid, cNew.idCliente.ToString))

                    If Not IsNothing(f.GetPendingPoints()) Then
                        If f.GetPendingPoints().Count > 0 Then
                            ' Each pending record from the form becomes a fidelityPunto linked to
                            ' the new customer, with a fresh gid, the record's timestamp and
                            ' GetSequence as points; the movement type is set only for a non-empty
                            ' id.
                            For Each ss As AuditRecord In f.GetPendingPoints()
                                Dim pF As New fidelityPunto(GetMainSession())
                                With pF
                                    .gid = Guid.NewGuid
                                    .dataCreazione = ss.GetTimestamp()
                                    .dataUltimaModifica = Now
                                    .punti = ss.GetSequence()
                                    If ss.GetUniqueId() <> Guid.Empty Then
                                        Dim ftm As fidelityTipiMovimento = GetMainSession().GetObjectByKey(Of fidelityTipiMovimento)(ss.GetUniqueId())
                                        .tipoMovimento = ftm
                                    End If
                                    .cliente = cNew
                                    .Save()
                                End With
                            Next
                        End If
                    End If


                    ' A non-blank card number is registered as a second code for the same customer
                    ' gid.
                    If Not String.IsNullOrWhiteSpace(cNew.tessera) Then
                        CustomerCodes.Add(New testClass(GetMainSession(), cNew.gid, cNew.tessera))
                    End If

                    GetClientIdEdit().Text = cNew.idCliente.ToString
                    Customer = cNew


                    ' The UI is filled only after Customer is set, because IdxClienteTrovatoTS
                    ' reads Customer.
                    IdxClienteTrovatoTS()
                Catch ex As Exception
                    Dim q As New ErrorReporter(StringDecoder.GetString(1379122880), ex, StringDecoder.GetString(1379128200))

                    q.ShowErrorDialog(True)
                    Return False
                End Try

                ' After a successful save, and only when SystemSettings.LoadOtherFlag is on, the
                ' user may print the privacy notice for the new customer.
                If SystemSettings.LoadOtherFlag() Then
                    If XtraMessageBox.Show(StringDecoder.GetString(1379122693), StringDecoder.GetString(1379122793), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                        SystemSettings.PrintPrivacyNotice(Customer)
                    End If
                End If

            Else
                RipristinaClienteIniziale()
                Return True
            End If


        End Using
        Return True
    End Function

    ''' <summary>
    ''' The client editor's button goes straight to customer creation rather than search; the title
    ''' editor gets focus when CreaCliente returns True.
    ''' </summary>
    Private Sub uxIIRicercaCliente_ButtonClick(sender As Object, e As ButtonPressedEventArgs) Handles _clientIdEdit.ButtonClick
        If CreaCliente() Then
            GetTitleEdit().Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fills the customer panel from Customer, or clears it when Customer is Nothing, and ends with
    ''' CalcolaDocRef in both cases. It also keeps CustomerTypeId and ClientServices in step with
    ''' the selected customer.
    ''' </summary>
    Private Sub IdxClienteTrovatoTS()
        Dim dataRiferimento As Nullable(Of DateTime)
        GetFidelityPointsLabel().Text = StringDecoder.GetString(1379122757)
        ' ClientServices is created on first use and kept afterwards; only its criteria change per
        ' customer.
        If IsNothing(ClientServices) Then ClientServices = New XPCollection(Of clienteServizi)(GetMainSession())
        If Not IsNothing(Customer) Then
            GetClientIdEdit().EditValue = Customer.idCliente
            GetWebLinkEdit().EditValue = String.Concat(Customer.NomeCognome, String.Empty)
            GetRemarksEdit().Text = String.Concat(Customer.note, String.Empty)


            GetLastVisitLabel().Text = "N.D."
            ' Ids of 99 or below show no last visit, suspended amount or points;
            ' idCliente_OpenLink and CalcolaDocRef use the same 100 boundary.
            If Customer.idCliente > 99 Then ' NON AGGIORNO DATA ULTIMA VISITA SE RIPRISTINATO CLIENTE INIZIALE
                If Customer.ultimaVisita.HasValue Then
                    GetLastVisitLabel().Text = CDate(Customer.ultimaVisita).ToShortDateString
                End If
                If Customer.sospeso > 0 Then
                    GetSuspendedLayout().Visibility = LayoutVisibility.Always
                    GetSuspendedLabel().Text = String.Format("{0:C2}", Customer.sospeso)
                Else
                    GetSuspendedLayout().Visibility = LayoutVisibility.Never
                    GetSuspendedLabel().Text = String.Empty

                End If
                Try
                    ' dataRiferimento is passed without having been assigned here; if the balance
                    ' lookup throws, the error is reported and the label keeps the text set at the
                    ' start.
                    AvailablePoints = LoyaltyPoints.GetPointsBalance(Customer, dataRiferimento)
                    GetFidelityPointsLabel().Text = AvailablePoints.ToString
                Catch ex As Exception
                    Dim q As New ErrorReporter(StringDecoder.GetString(1379115427), ex, StringDecoder.GetString(1379115404))
                    q.ShowErrorDialog(True)
                End Try
            Else
                GetSuspendedLayout().Visibility = LayoutVisibility.Never
                GetSuspendedLabel().Text = String.Empty
            End If
            ' Prices are recalculated only when rows already exist, a type was already recorded
            ' and the new type differs. A first customer of type A with an empty cart just records
            ' A, and moving to type B with rows recalculates.
            If Not IsNothing(Customer.tipoCliente) Then
                If GetTempDocCollection().Count <> 0 Then
                    If Not CustomerTypeId = Guid.Empty Then
                        If Not CustomerTypeId = Customer.tipoCliente.gid Then
                            RecalculateCustomerPrices()
                        End If
                    End If
                End If
                CustomerTypeId = Customer.tipoCliente.gid
            Else
                XtraMessageBox.Show("Cliente senza tipologia.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Information)
                ' A customer without a type gets the base guid, and later type changes are
                ' compared against it.
                CustomerTypeId = GuidCatalog.GetBaseGuid()
            End If
            ' Points the services collection at this customer and reloads it, so the list matches
            ' the customer shown.
            ClientServices.Criteria = CriteriaOperator.Parse("cliente = ?", Customer)
            ClientServices.Reload()
        Else
            GetClientIdEdit().EditValue = String.Empty
            GetWebLinkEdit().Text = String.Empty
            GetRemarksEdit().Text = String.Empty
            GetSuspendedLayout().Visibility = LayoutVisibility.Never
        End If
        CalcolaDocRef()

    End Sub


    ''' <summary>
    ''' Loads the customer keyed by SystemSettings.GetPrimaryGuid and shows it; SelectAll lets the
    ''' next keystrokes replace the code. If that key finds nothing, Customer is Nothing and the
    ''' panel is cleared.
    ''' </summary>
    Private Sub RipristinaClienteIniziale()
        Customer = GetMainSession().GetObjectByKey(Of cliente)(SystemSettings.GetPrimaryGuid())
        IdxClienteTrovatoTS()
        GetClientIdEdit().SelectAll()
    End Sub

    ''' <summary>
    ''' Save callback passed to ClientAccountForm: v reports success through ByRef and starts False.
    ''' Each call opens its own nested unit of work if none is open, and the Finally disposes it and
    ''' sets NestedSession to Nothing.
    ''' </summary>
    Friend Sub salvaClienteFromTouchScreen(ByRef r As XPO_BASE, ByRef v As Boolean)
        v = False

        If NestedSession Is Nothing Then NestedSession = GetMainSession().BeginNestedUnitOfWork
        Dim idc As ConstantCounter = Nothing

        Dim nuovo As Boolean = False
        Try
            ' An empty gid marks a new customer: it gets a gid, a creation date and the next
            ' idCliente from a ConstantCounter built on the nested session's data layer.
            If r.gid = Guid.Empty Then
                r.gid = Guid.NewGuid
                r.dataCreazione = Now
                nuovo = True
                idc = New ConstantCounter(NestedSession.DataLayer, StringDecoder.GetString(1379128403), StringDecoder.GetString(1379128413), Guid.Empty)
                DirectCast(r, cliente).idCliente = idc.Increment(False)
            End If
            r.dataUltimaModifica = Now
            r.Save()

            NestedSession.CommitChanges()

            ' The counter is committed only after the nested commit has succeeded, so a failed
            ' save does not reach idc.Commit.
            If Not idc Is Nothing Then idc.Commit()

            v = True
        Catch ex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException
            XtraMessageBox.Show("Cliente già esistente", "Modifica Scheda", MessageBoxButtons.OK, MessageBoxIcon.Error)
            ' On a duplicate-key violation the gid of a new record goes back to empty, so a retry
            ' is treated as new and gets a fresh gid and counter value; v stays False.
            If nuovo Then r.gid = Guid.Empty
            Exit Sub
        Catch ex As Exception
            Dim q As New ErrorReporter("SalesTouchScreen_salvaClienteNested", ex, "[SA102]")
            q.ShowErrorDialog(True)
            If nuovo Then
                r.gid = Guid.Empty
            End If
            v = False
        Finally
            NestedSession.Dispose() : NestedSession = Nothing

            If Not idc Is Nothing Then idc.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Opens the account form for the current customer, with saving done by the same callback;
    ''' Nothing or an id below 100 is refused with a warning, and the dialog result is not used.
    ''' </summary>
    Private Sub idCliente_OpenLink(sender As Object, e As OpenLinkEventArgs) Handles _customerLinkEdit.OpenLink
        If IsNothing(Customer) Then
            XtraMessageBox.Show("Selezionare un cliente.", "Identificativo non utilizzabile", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        If Customer.idCliente < 100 Then
            XtraMessageBox.Show("Il cliente predefinito non può essere modificato.", "Identificativo non utilizzabile", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        Using f As New ClientAccountForm(Customer, AddressOf salvaClienteFromTouchScreen)
            If f.ShowDialog(ParentForm) = System.Windows.Forms.DialogResult.OK Then
            End If
        End Using

    End Sub
#End Region

    ''' <summary>
    ''' Shows the filter flyout when the checkout button is clicked; NascondiPopupVisualSearch hides
    ''' it without an animation flag.
    ''' </summary>
    Private Sub uxVisualSearch_ShowPopup(sender As Object, e As EventArgs) Handles _checkoutButton.Click
        GetFilterFlyout().ShowBeakForm(False)
    End Sub

    Private Sub NascondiPopupVisualSearch()
        GetFilterFlyout().HideBeakForm(False)
    End Sub

#Region "Comuni"
    ''' <summary>
    ''' Puts focus back after a command: the title editor for Article, and the client editor for
    ''' Customer, None or any other value.
    ''' </summary>
    Friend Sub azionePostCommand()
        Select Case _focusTarget
            Case FocusTarget.Article
                GetTitleEdit().Focus()
            Case Else
                GetClientIdEdit().Focus()
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Clears Memo and sets the receipt speaker check from _buttonMode. CustomerDependent ticks it
    ''' only for a customer whose id is above 99. Hidden hides the control but leaves its Checked
    ''' state as it was.
    ''' </summary>
    Friend Sub CalcolaDocRef()
        Memo = String.Empty
        Select Case _buttonMode
            Case ButtonMode.Checked
                GetReceiptSpeakerCheck().Checked = True
            Case ButtonMode.Hidden
                GetReceiptSpeakerCheck().Visible = False
                GetReceiptSpeakerLayout().Visibility = LayoutVisibility.OnlyInCustomization
            Case ButtonMode.Unchecked
                GetReceiptSpeakerCheck().Checked = False
            Case ButtonMode.CustomerDependent
                If Not IsNothing(Customer) AndAlso Customer.idCliente > 99 Then
                    GetReceiptSpeakerCheck().Checked = True
                Else
                    GetReceiptSpeakerCheck().Checked = False
                End If
            Case Else
                GetReceiptSpeakerCheck().Checked = False
        End Select

    End Sub


    ''' <summary>
    ''' True while the temporary document collection holds any row.
    ''' </summary>
    Friend Function checkDocumentiAperti() As Boolean
        Return Not (GetTempDocCollection().Count = 0)
    End Function

    ''' <summary>
    ''' Each setting below is read from or written to the settings store under the same decoded
    ''' section name. A new settings object is fetched on every call, and the getter's default
    ''' applies when the key is missing, here True.
    ''' </summary>
    Friend Shared Function AssociaRapportino() As Boolean
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        Dim assoc As Boolean = True
        assoc = dbImpostazioni.getValue("SalesTouchScreenAssociaRapp", assoc, StringDecoder.GetString(1379123794))
        dbImpostazioni = Nothing
        Return assoc
    End Function

    Friend Shared Sub AssociaRapportino(value As Boolean)
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        ' Booleans are stored as text through CStr and read back through the typed getValue
        ' overload.
        dbImpostazioni.setValue("SalesTouchScreenAssociaRapp", CStr(value), StringDecoder.GetString(1379123794))
    End Sub

    ' Till options; ExportMode follows the order of the settings dialog's combo.
    Public Enum ExportMode
        ''' <summary>
        ''' Modes are saved as their integer value, so reordering these members changes which mode a
        ''' saved setting selects.
        ''' </summary>
        CommandFile
        SalonReport
        ReceiptExport
        ReceiptPrinter
        ReceiptWriter
        SaleTicket
        XmlCommand
    End Enum
    Public Enum FocusTarget
        ''' <summary>
        ''' None is -1, so Article and Customer get 0 and 1; those integers are what initFocus
        ''' stores.
        ''' </summary>
        None = -1
        Article
        Customer
    End Enum
    Public Enum ButtonMode
        ''' <summary>
        ''' Stored by selRef as integers 0 to 3, in this order.
        ''' </summary>
        Checked
        Hidden
        Unchecked
        CustomerDependent
    End Enum

    ''' <summary>
    ''' Defaults to Article when no focus setting is stored; the integer read back is converted to
    ''' FocusTarget.
    ''' </summary>
    Friend Shared Function initFocus() As FocusTarget
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        Dim scelta As FocusTarget = FocusTarget.Article
        scelta = dbImpostazioni.getValue("SalesTouchScreenInitFocus", CInt(scelta), StringDecoder.GetString(1379123794))
        dbImpostazioni = Nothing
        Return scelta
    End Function

    Friend Shared Sub initFocus(value As FocusTarget)
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        dbImpostazioni.setValue("SalesTouchScreenInitFocus", CStr(CInt(value)), StringDecoder.GetString(1379123794))
    End Sub

    ''' <summary>
    ''' Receipt speaker mode used by CalcolaDocRef through _buttonMode; defaults to Unchecked.
    ''' </summary>
    Public Shared Function selRef() As ButtonMode
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        Dim scelta As ButtonMode = ButtonMode.Unchecked
        scelta = dbImpostazioni.getValue("SalesTouchScreenOpzioneRef", CInt(scelta), StringDecoder.GetString(1379123794))
        dbImpostazioni = Nothing
        Return scelta
    End Function

    Public Shared Sub selRef(value As ButtonMode)
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        dbImpostazioni.setValue("SalesTouchScreenOpzioneRef", CStr(CInt(value)), StringDecoder.GetString(1379123794))
    End Sub

    ''' <summary>
    ''' Stored under the plain "SalesTouchScreen" key, with a default of True.
    ''' </summary>
    Public Shared Function salesAutoFocus() As Boolean
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        Dim scelta As Boolean = True
        scelta = dbImpostazioni.getValue("SalesTouchScreen", scelta, StringDecoder.GetString(1379123794))
        dbImpostazioni = Nothing
        Return scelta
    End Function

    Public Shared Sub salesAutoFocus(value As Boolean)
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        dbImpostazioni.setValue("SalesTouchScreen", CStr(value), StringDecoder.GetString(1379123794))
    End Sub

    ''' <summary>
    ''' Defaults to CommandFile, the plain-text writer in StampaSalone.
    ''' </summary>
    Friend Shared Function selStampa() As ExportMode
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        Dim scelta As ExportMode = ExportMode.CommandFile
        scelta = dbImpostazioni.getValue("SalesTouchScreenStampa", CInt(scelta), StringDecoder.GetString(1379123794))
        dbImpostazioni = Nothing
        Return scelta
    End Function

    Friend Shared Sub selStampa(value As ExportMode)
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        dbImpostazioni.setValue("SalesTouchScreenStampa", CStr(CInt(value)), StringDecoder.GetString(1379123794))
    End Sub

    ''' <summary>
    ''' Default Memo text, stored under a decoded key, with an empty default.
    ''' </summary>
    Friend Shared Function memoPredefinito() As String
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        Dim scelta As String = String.Empty
        scelta = dbImpostazioni.getValue(StringDecoder.GetString(1379115092), scelta, StringDecoder.GetString(1379123794))
        dbImpostazioni = Nothing
        Return scelta
    End Function

    Friend Shared Sub memoPredefinito(value As String)
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        dbImpostazioni.setValue(StringDecoder.GetString(1379115092), value, StringDecoder.GetString(1379123794))
    End Sub

    ''' <summary>
    ''' Read by StampaSalone once for each article row; when True, rows sold above list price show
    ''' the net price plus a difference comment.
    ''' </summary>
    Friend Shared Function onlyDifference() As Boolean
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        Dim scelta As Boolean = False
        scelta = dbImpostazioni.getValue("SalesTouchScreenOnlyDifference", scelta, StringDecoder.GetString(1379123794))
        dbImpostazioni = Nothing
        Return scelta
    End Function

    ' The receipt speaker checks the length of the tax code or VAT number while this is on.
    Friend Shared Function _funzionePagoPA() As Boolean
        ' Read-only here, with no setter in this class; the default is True.
        Return SettingsProvider.GetSettings().getValue("SalesTouchScreenPagoPA", True, StringDecoder.GetString(1379123794))
    End Function

    ''' <summary>
    ''' Setter paired with onlyDifference above, using the same key and section.
    ''' </summary>
    Friend Shared Sub onlyDifference(value As Boolean)
        Dim dbImpostazioni = SettingsProvider.GetSettings()
        dbImpostazioni.setValue("SalesTouchScreenOnlyDifference", CStr(value), StringDecoder.GetString(1379123794))
    End Sub


End Class
