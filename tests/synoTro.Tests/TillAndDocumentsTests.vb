Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.XtraReports.UI
Imports synoTro.dradeTor
Imports synoTro.tmp

Public Class TillAndDocumentsTests

    ' A temp folder that holds the program's settings (XDG_CONFIG_HOME) and its data root, with the server key start-up stores.
    Private NotInheritable Class Sandbox
        Implements IDisposable
        ''' <summary>
        ''' A GUID in the name gives each test its own folder, so settings and files written by one
        ''' test are not seen by the next; Dispose removes it with everything inside.
        ''' </summary>
        Public ReadOnly Dir As String = Path.Combine(Path.GetTempPath(), "synoTro-h21-" & Guid.NewGuid().ToString("N"))
        ''' <summary>
        ''' Read when the instance is created, before New changes the variable, so Dispose can put
        ''' back the caller's value; if the variable was unset this is Nothing, and restoring it
        ''' removes the variable again.
        ''' </summary>
        Private ReadOnly _oldHome As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")

        Public Sub New()
            Directory.CreateDirectory(Dir)
            ' Must come before the settings calls below, so that they write into the sandbox's
            ' config folder and not into the user's real configuration.
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Dir, "config"))
            ' The first stored value is a fresh random GUID on every run.
            ' BuilderWithoutAServerKeyStoresNoFurtherDocument later blanks this same key, and the
            ' builder then throws a FormatException, so building a document depends on this value
            ' parsing.
            SettingsProvider.GetSettings().setValue(StringDecoder.GetString(1379135737), Guid.NewGuid().ToString(), StringDecoder.GetString(1379124731))
            ' The sandbox folder itself becomes the data root. The receipt writer's relative
            ' output path and the ticket file name are later resolved directly against Dir.
            SettingsProvider.GetSettings().setValue(StringDecoder.GetString(1379139318), Dir, StringDecoder.GetString(1379127438))
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            ' Clearing the start-up main menu means no menu from this test stays set for the next
            ' one. Tests do not run in parallel (see the assembly attribute), so resetting shared
            ' state this way holds.
            Startup.SetMainMenu(Nothing)
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", _oldHome)
            Try
                ' Errors are swallowed so that a file still held open does not turn cleanup into a
                ' test failure; the folder may then stay in the temp directory.
                Directory.Delete(Dir, True)
            Catch
            End Try
        End Sub
    End Class

    ''' <summary>
    ''' Calls a method by name whatever its access, to drive private event handlers and helpers of
    ''' forms and controls the way a click or a validation would.
    ''' </summary>
    Private Shared Function Invoke(target As Object, name As String, ParamArray args As Object()) As Object
        Dim t = target.GetType()
        Dim m As MethodInfo = Nothing
        While m Is Nothing AndAlso t IsNot Nothing
            ' DeclaredOnly with a walk up BaseType is needed because GetMethod does not return
            ' private methods declared on a base class. The first level that declares the name
            ' wins, so a derived method hides a base one of the same name.
            m = t.GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly)
            t = t.BaseType
        End While
        ' If no level declares the name, m is still Nothing and this fails with a
        ' NullReferenceException. An exception thrown by the target arrives wrapped in
        ' TargetInvocationException, which is why callers that expect a failure use ThrowsAny.
        Return m.Invoke(target, args)
    End Function

    ''' <summary>
    ''' Saved at once so the client is a stored row that the builder and the payment form can
    ''' reference. The id chooses the case: 1 behaves unlike 100 to 102 in the payment tests.
    ''' </summary>
    Private Shared Function NewClient(s As Session, id As Integer) As cliente
        Dim c As New cliente(s) With {.gid = Guid.NewGuid(), .descrizione = "Rossi", .idCliente = id}
        c.Save()
        Return c
    End Function

    Private Shared Function Row(s As Session, desc As String, listino As Decimal, ivato As Decimal, qta As Decimal, perc As Decimal) As tmpDoc
        ' totRigo is the net line total listino × qta, e.g. 10 × 2 = 20 for the first sale line.
        ' The gross price and the VAT rate are taken as given, not derived, so a test can pass a
        ' zero gross price. Rows are not saved here.
        Return New tmpDoc(s) With {.idArticolo = "A1", .descrizione = desc, .desCassa = desc, .listino = listino, .listinoIvato = ivato, .qta = qta, .percIva = perc, .totRigo = listino * qta, .idDipartimento = 1}
    End Function

    ' A sale of two lines of article A1 (2 x 10.00 at 22%, 1 x 5.00 at 10%) made into a document by the builder, on the workstation start-up records.
    Private Shared Function NewSale(s As Session, Optional docType As String = "Documento Cassa", Optional client As cliente = Nothing) As docTes
        ' The article also marks that set-up already ran in this database, so a second sale reuses
        ' article A1 and its stock counters add up over both sales.
        If s.FindObject(Of articolo)(Nothing) Is Nothing Then
            ' wMachine is private and static on Startup, so it is reached through reflection; if
            ' it is renamed, GetMethod returns Nothing and this line throws.
            GetType(Startup).GetMethod("wMachine", BindingFlags.NonPublic Or BindingFlags.Static).Invoke(Nothing, New Object() {s})
            Dim iva As New codiceIVA(s) With {.gid = Guid.NewGuid(), .percentuale = 22D}
            Dim rep As New repartoCassa(s) With {.gid = Guid.NewGuid(), .idRepartoCassa = 1}
            ' The article's own VAT code is 22%, while each row carries its own rate, so the
            ' second line is still at 10%.
            s.Save(New Object() {iva, rep, New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .movimentaMagazzino = True, .codiceIVA = iva, .repartoCassa = rep}})
        End If
        ' With loading disabled the collection starts empty and queries nothing, so the builder
        ' sees exactly the two rows added below.
        Dim rows As New XPCollection(Of tmpDoc)(s, False)
        rows.Add(Row(s, "Shampoo", 10D, 12.2D, 2D, 22D))
        rows.Add(Row(s, "Taglio", 5D, 5.5D, 1D, 10D))
        ' For these rows the net total is 2 × 10 + 1 × 5 = 25, the gross total is 2 × 12.20 + 5.50
        ' = 29.90, and the quantity moved on A1 is 2 + 1 = 3. These are the figures the builder
        ' tests check.
        Return New SalesDocumentBuilder(s).CreateDocument(rows, AppConfiguration.DocumentKind.Fattura, docType, client, Nothing, Nothing)
    End Function

    Private Shared Function ReportText(f As Form) As String
        ' Any other window, such as a message box, gives Nothing, so callers written as
        ' If(ReportText(d), text) keep the last preview's text while the closer goes through other
        ' dialogs.
        Dim preview = TryCast(f, DevExpress.XtraPrinting.Preview.PrintPreviewFormEx)
        If preview Is Nothing Then Return Nothing
        Dim ps = preview.PrintingSystem
        ' Text lines of all pages are joined by line feeds, so assertions can look for a phrase
        ' anywhere in the report.
        Return String.Join(vbLf, ps.Pages.SelectMany(Function(p) p.TextLines()))
    End Function

    <Fact>
    Public Sub BuilderTurnsASaleIntoANumberedDocumentWithTotalsPerVatRateAndMovesStock()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            Dim doc = NewSale(s, client:=NewClient(s, 100))
            Using s2 = db.NewSession()
                ' A second session reads what was committed, not the objects still held by s, so
                ' each value below is as stored. Single also proves that exactly one document was
                ' written.
                Dim stored = New XPCollection(Of docTes)(s2).Single()
                Assert.Equal(1, stored.numDoc)
                Assert.Equal(25D, stored.totDoc)
                Assert.Equal(29.9D, stored.totDocIvato)
                Assert.Equal(2, stored.docRigs.Count)
                Assert.Equal(100, stored.cliente.idCliente)
                Assert.Equal("Documento Cassa", stored.tipoDoc)
                ' Unloaded stock is the sum of both lines' quantities for A1: 2 + 1 = 3.
                Assert.Equal(3D, s2.FindObject(Of articolo)(Nothing).scarico)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BuilderNumbersDocumentsInTurnLoadsStockForTheLoadingTypeAndRoundsVatOncePerRate()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            Assert.Equal(1, NewSale(s).numDoc)
            ' The second sale uses another document type, read from a decoded string. For it the
            ' builder loads stock instead of unloading, so carico reaches 3 while scarico stays at
            ' the 3 of the first sale.
            Dim second = NewSale(s, StringDecoder.GetString(1379131002))
            Assert.Equal(2, second.numDoc)
            Dim art = s.FindObject(Of articolo)(Nothing)
            Assert.Equal(3D, art.scarico)
            Assert.Equal(3D, art.carico)
            Dim rows As New XPCollection(Of tmpDoc)(s, False)
            rows.Add(Row(s, "a", 1.234D, 0D, 3D, 22D))
            rows.Add(Row(s, "b", 2.5D, 0D, 1D, 22D))
            ' Both rows are at 22% with gross prices of 0, so the sum must come from net totals
            ' and the rate. 1.234 × 3 = 3.702, plus 2.5, gives 6.202; its VAT of 1.36444 rounds to
            ' 1.36, and 6.20 + 1.36 = 7.56, whereas rounding 6.202 × 1.22 in one step would give
            ' 7.57.
            Assert.Equal(7.56D, SalesDocumentBuilder.SumVatWithTax(rows))
        End Using
    End Sub

    <Fact>
    Public Sub BuilderWithoutAServerKeyStoresNoFurtherDocument()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            NewSale(s)
            ' Blanking the key that the sandbox filled makes the next build throw a
            ' FormatException.
            SettingsProvider.GetSettings().setValue(StringDecoder.GetString(1379135737), String.Empty, StringDecoder.GetString(1379124731))
            Assert.Throws(Of FormatException)(Sub() NewSale(s))
            Using s2 = db.NewSession()
                ' After the failed build the database still holds one document and unloaded stock
                ' is still 3, so the failure stores neither a document nor a stock movement.
                Assert.Equal(1, New XPCollection(Of docTes)(s2).Count)
                Assert.Equal(3D, s2.FindObject(Of articolo)(Nothing).scarico)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SalonReportWritesACommandFileAndItsStatusFileInTheStoredFolder()
        ' The storage path is read before the test so that the Finally block can put it back even
        ' when an assertion fails.
        Dim old = SalesReportWriter.GetStoragePath()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            Try
                SalesReportWriter.StoreConfiguredValue(box.Dir)
                SalesReportWriter.WriteSalonReport(NewSale(s), Nothing, AppConfiguration.DocumentKind.Fattura, Nothing)
                ' The command file written for one two-line sale has three lines, and the status
                ' file beside it holds exactly the stored status, ignoring surrounding whitespace.
                Assert.Equal(3, File.ReadAllLines(Path.Combine(box.Dir, SalesReportWriter.GetCurrentLogFileName())).Length)
                Assert.Equal(SalesReportWriter.GetStoredStatus(), File.ReadAllText(Path.Combine(box.Dir, SalesReportWriter.GetStatusFileName())).Trim())
            Finally
                SalesReportWriter.StoreConfiguredValue(old)
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptExportWritesStoreIdNameAndTheLineCountBeforeTheLines()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            ' Folder, store id and name are set through the type itself before an exporter is
            ' made, so the export below picks them up.
            ReceiptExporter.SetOutputFolder(box.Dir)
            ReceiptExporter.SetStoreId(7)
            ReceiptExporter.SetStoreName("Salone Anna")
            Call New ReceiptExporter().PrintReceipt(NewSale(s), Nothing, AppConfiguration.DocumentKind.Fattura, Nothing)
            Dim lines = File.ReadAllLines(Path.Combine(box.Dir, ReceiptExporter.GetOutputFileName()))
            ' The third line counts the lines that follow the three header lines: 9 − 3 = 6 for
            ' this two-line sale.
            Assert.Equal({"7", "Salone Anna", "6"}, lines.Take(3).ToArray())
            Assert.Equal(9, lines.Length)
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptExportAddsAReturnMarkerForNegativeLinesAndTheCopyCountForCreditNotes()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            ReceiptExporter.SetOutputFolder(box.Dir)
            Dim doc = NewSale(s)
            doc.docRigs(0).qta = -2D
            ' Compared with the plain sale above, the first line is now negative, the kind is a
            ' credit note and a text is passed. The count on the third line rises from 6 to 8, and
            ' the file ends with a decoded prefix followed by 2.
            Call New ReceiptExporter().PrintReceipt(doc, "Grazie", AppConfiguration.DocumentKind.NotaDiCredito, Nothing)
            Dim lines = File.ReadAllLines(Path.Combine(box.Dir, ReceiptExporter.GetOutputFileName()))
            Assert.Equal("8", lines(2))
            Assert.Equal(StringDecoder.GetString(1379135417) & "2", lines.Last())
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptWriterAndSaleTicketWriteTheirFilesAtTheDataRoot()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            Dim doc = NewSale(s)
            ' ReadOutputPath gives a path relative to the data root, so combining it with the
            ' sandbox folder names the file the writer produces.
            Dim receipt = Path.Combine(box.Dir, ReceiptWriter.ReadOutputPath())
            Call New ReceiptWriter().WriteReceipt(doc, Nothing, AppConfiguration.DocumentKind.Fattura, Nothing)
            ' Without a code or a spacing the receipt has five lines; the ticket below, given a
            ' closing text, also has five.
            Assert.Equal(5, File.ReadAllLines(receipt).Length)
            SaleTicketWriter.SetLogPath("ticket.txt")
            Call New SaleTicketWriter().WriteSaleTicket(doc, "Grazie", AppConfiguration.DocumentKind.Fattura, Nothing)
            Assert.Equal(5, File.ReadAllLines(Path.Combine(box.Dir, "ticket.txt")).Length)
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptWriterPicksTheBarcodeHeaderByLengthAndPrintsTheLoyaltyBlock()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            Dim doc = NewSale(s)
            Dim receipt = Path.Combine(box.Dir, ReceiptWriter.ReadOutputPath())
            ' A 12-character code and a Spacing grow the receipt from five to twelve lines and add
            ' one decoded header line. The 5-character code below makes a different decoded header
            ' appear instead.
            Call New ReceiptWriter().WriteReceipt(doc, "123456789012", AppConfiguration.DocumentKind.Fattura, New Spacing(10, 5, 0, 0))
            Dim lines = File.ReadAllLines(receipt)
            Assert.Contains(StringDecoder.GetString(1379123437), lines)
            Assert.Equal(12, lines.Length)
            Call New ReceiptWriter().WriteReceipt(doc, "12345", AppConfiguration.DocumentKind.Fattura, Nothing)
            Assert.Contains(StringDecoder.GetString(1379123416), File.ReadAllLines(receipt))
        End Using
    End Sub

    <Fact>
    Public Sub TillCommandFileAndXmlModesWriteTheSaleLines()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            Dim doc = NewSale(s)
            ' The mode is set on the type before each till is built, and each mode writes its own
            ' file: the command file at GetDocumentsFolder and the XML at GetReportsFolder. Both
            ' are read back as files.
            AppointmentEditor.selStampa(AppointmentEditor.ExportMode.CommandFile)
            Using till As New AppointmentEditor()
                Invoke(till, "StampaDocumento", doc, Nothing)
            End Using
            Dim lines = File.ReadAllLines(DataPaths.GetDocumentsFolder())
            ' Each row becomes one [item] line with the quantity, the gross unit price to two
            ' decimals and the description (e.g. 2, 12.20 and Shampoo), between a header and a
            ' closing tag.
            Assert.Equal({"[general]", "id_device=1", "[item]1,2,12.20,Shampoo", "[item]1,1,5.50,Taglio", "[/document]"}, lines)
            AppointmentEditor.selStampa(AppointmentEditor.ExportMode.XmlCommand)
            Using till As New AppointmentEditor()
                Invoke(till, "StampaDocumento", doc, Nothing)
            End Using
            Dim sent = File.ReadAllText(DataPaths.GetReportsFolder())
            Assert.Contains("<scontrino id_device=""0"">", sent)
            ' Splitting on a tag gives one more piece than there are tags, so 3 pieces means the
            ' tag appears twice, once per sale line.
            Assert.Equal(3, sent.Split({"<" & StringDecoder.GetString(1379095526) & ">"}, StringSplitOptions.None).Length)
            ' A line the writer fails on leaves the file closed for the next sale.
            doc.docRigs(0).repartoCassa = Nothing
            Using till As New AppointmentEditor()
                ' With repartoCassa cleared on the first line the writer fails, and ThrowsAny is
                ' needed because the reflective call wraps whatever is thrown.
                Assert.ThrowsAny(Of Exception)(Sub() Invoke(till, "StampaDocumento", doc, Nothing))
            End Using
            ' Opening with FileShare.None succeeds only if no handle on the file is still open, so
            ' this empty block fails the test when the failed write left its stream open.
            Using New FileStream(DataPaths.GetReportsFolder(), FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TillRefusesANegativeTotalAndMarksReturnsAndCancelledReceipts()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            Dim doc = NewSale(s)
            AppointmentEditor.selStampa(AppointmentEditor.ExportMode.CommandFile)
            Using till As New AppointmentEditor(), closer As New DialogCloser(DialogResult.OK)
                ' An unsaved document with a gross total of −5 is refused: exactly one message
                ' appears and no command file is written.
                Invoke(till, "StampaDocumento", New docTes(s) With {.totDocIvato = -5D}, Nothing)
                Assert.Equal(1, closer.Seen.Count)
                Assert.False(File.Exists(DataPaths.GetDocumentsFolder()))
                doc.docRigs(1).qta = -1D
                ' With the second line negated and a Spacing passed, the file marks that line
                ' [RESO] with a positive quantity, adds the cancelled-receipt comment and ends
                ' with the total-amount closing tag.
                Invoke(till, "StampaDocumento", doc, New Spacing(10, 0, 0, 0))
            End Using
            Dim lines = File.ReadAllLines(DataPaths.GetDocumentsFolder())
            Assert.Contains("[item]1,1,5.50,Taglio [RESO]", lines)
            Assert.Contains("[comment]Scontrino annullato", lines)
            Assert.Equal("[/total_amount]", lines.Last())
        End Using
    End Sub

    <Fact>
    Public Sub DrawerReadingAndClosingWriteTheirCommandsAndClosingAsksFirst()
        ' The drawer command and the fiscal readings need only the settings, so no database is
        ' opened here.
        Using box As New Sandbox(), fiscal As New FiscalPrinterControl()
            AppointmentEditor.selStampa(AppointmentEditor.ExportMode.CommandFile)
            Dim file = DataPaths.GetDocumentsFolder()
            Dim closings = 0
            ' Counts every eRegistraZ raised during the four clicks below; only the total of 3 is
            ' checked, at the end.
            AddHandler fiscal.eRegistraZ, Sub() closings += 1
            Invoke(fiscal, "cmdApriCassetto_Click", fiscal, EventArgs.Empty)
            Assert.Contains(StringDecoder.GetString(1379010314), IO.File.ReadAllText(file))
            Invoke(fiscal, "cmdLetturaGiornalieraBreve_Click", fiscal, EventArgs.Empty)
            Assert.Contains(StringDecoder.GetString(1379010361), IO.File.ReadAllText(file))
            Using closer As New DialogCloser(DialogResult.No)
                ' Answering No to the closing question leaves only the reading command from before
                ' in the file; answering Yes below writes the closing command.
                Invoke(fiscal, "cmdAzzeramentoFiscaleGiornalieroBreve_Click", fiscal, EventArgs.Empty)
            End Using
            Assert.Contains(StringDecoder.GetString(1379010361), IO.File.ReadAllText(file))
            Using closer As New DialogCloser(DialogResult.Yes)
                Invoke(fiscal, "cmdAzzeramentoFiscaleGiornalieroBreve_Click", fiscal, EventArgs.Empty)
            End Using
            Assert.Contains(StringDecoder.GetString(1379010552), IO.File.ReadAllText(file))
            Assert.Equal(3, closings)
        End Using
    End Sub

    <Fact>
    Public Sub PayingLessThanDueConfirmsAndBooksTheDebtOnTheClientAccount()
        ' Using disposes in reverse order, so the form and the menu go before the session, the
        ' sandbox and the database.
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession(), menu As New frmMenu(), f As New PaymentChangeForm(NewClient(s, 100))
            f.SetAmountDue(30D)
            f.Show()
            f.txtImportoRicevuto.Text = "20"
            Invoke(f, "txtImportoRicevuto_Validated", f, EventArgs.Empty)
            ' An amount due of 30 against 20 received leaves 30 − 20 = 10 outstanding.
            Assert.Equal(10D, CDec(f.txtSospeso.EditValue))
            Invoke(f, "cmdOK_Click", f, EventArgs.Empty)
            Assert.True(f.GetConfirmed())
            Using s2 = db.NewSession()
                ' The shortfall is booked as a single account row of type DAPAGARE with debito 10.
                Dim debt = New XPCollection(Of clienteConto)(s2).Single()
                Assert.Equal("DAPAGARE", debt.tipo)
                Assert.Equal(10D, debt.debito)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NoDebtForTheDefaultClientNorForChangeAndAnEmptyAmountAsksFirst()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            ' For client 1 the same short payment shows one message instead, and no account row is
            ' booked, as the count at the end shows.
            Using f As New PaymentChangeForm(NewClient(s, 1)), closer As New DialogCloser(DialogResult.OK)
                f.SetAmountDue(30D)
                f.Show()
                f.txtImportoRicevuto.Text = "20"
                Invoke(f, "txtImportoRicevuto_Validated", f, EventArgs.Empty)
                Invoke(f, "cmdOK_Click", f, EventArgs.Empty)
                Assert.Equal(1, closer.Seen.Count)
            End Using
            Using f As New PaymentChangeForm(NewClient(s, 101))
                f.SetAmountDue(30D)
                f.Show()
                f.txtImportoRicevuto.Text = "50"
                Invoke(f, "txtImportoRicevuto_Validated", f, EventArgs.Empty)
                ' Receiving 50 against 30 gives 20 change and confirms without booking a debt.
                Assert.Equal(20D, CDec(f.txtResto.EditValue))
                Invoke(f, "cmdOK_Click", f, EventArgs.Empty)
                Assert.True(f.GetConfirmed())
            End Using
            Using f As New PaymentChangeForm(NewClient(s, 102)), closer As New DialogCloser(DialogResult.No)
                f.SetAmountDue(30D)
                f.Show()
                ' Confirming with no amount typed asks first; answering No leaves the payment
                ' unconfirmed.
                Invoke(f, "cmdOK_Click", f, EventArgs.Empty)
                Assert.Equal(1, closer.Seen.Count)
                Assert.False(f.GetConfirmed())
            End Using
            Using s2 = db.NewSession()
                Assert.Equal(0, New XPCollection(Of clienteConto)(s2).Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ReceiptSpeakerAcceptsOnlyATaxCodeOrVatNumberLength()
        Using box As New Sandbox(), f As New frmScontrinoParlante(), closer As New DialogCloser(DialogResult.OK)
            f.Show()
            f.datiCliente = "12345"
            ' Five characters are refused: one message appears and the dialog result stays None,
            ' so the form stays open.
            Invoke(f, "txtDatiCliente_Validated", f, EventArgs.Empty)
            Assert.Equal(1, closer.Seen.Count)
            Assert.Equal(DialogResult.None, f.DialogResult)
            ' A 16-character and an 11-character value are both accepted. The result is reset
            ' first, so each value is judged on its own.
            For Each ok In {"RSSMRA80A01H501U", "01234567890"}
                f.DialogResult = DialogResult.None
                f.datiCliente = ok
                Invoke(f, "txtDatiCliente_Validated", f, EventArgs.Empty)
                Assert.Equal(DialogResult.OK, f.DialogResult)
            Next
            ' A blank value cancels rather than being refused.
            f.datiCliente = " "
            Invoke(f, "txtDatiCliente_Validated", f, EventArgs.Empty)
            Assert.Equal(DialogResult.Cancel, f.DialogResult)
        End Using
    End Sub

    <Fact>
    Public Sub RowPickerReturnsTheChosenPricedLines()
        Using db As New TestDatabase(), s = db.NewSession()
            Dim rows As New XPCollection(Of tmpDoc)(s, False)
            rows.Add(Row(s, "Shampoo", 10D, 12.2D, 2D, 22D))
            rows.Add(Row(s, "Taglio", 5D, 5.5D, 1D, 10D))
            ' Rows are saved first so that each has a stored Oid the picker can return.
            s.Save(rows.ToList())
            Using f As New DocumentRowPicker(3D, rows)
                f.Show()
                Invoke(f, "cmdConferma_Click", f, EventArgs.Empty)
                ' With all rows priced, confirming returns every Oid in collection order and
                ' closes with OK.
                Assert.Equal(rows.Select(Function(r) r.Oid), f.GetSelectedOids())
                Assert.Equal(DialogResult.OK, f.DialogResult)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub RowPickerLeavesOutUnpricedLinesAndStaysOpenWhenNoneIsLeft()
        Using db As New TestDatabase(), s = db.NewSession()
            Dim rows As New XPCollection(Of tmpDoc)(s, False)
            rows.Add(Row(s, "Shampoo", 10D, 12.2D, 2D, 22D))
            rows.Add(Row(s, "Omaggio", 0D, 0D, 1D, 22D))
            s.Save(rows.ToList())
            Using f As New DocumentRowPicker(3D, rows), closer As New DialogCloser(DialogResult.OK)
                f.Show()
                Invoke(f, "cmdConferma_Click", f, EventArgs.Empty)
                ' The zero-priced row is left out of the result, and one message is shown.
                Assert.Equal({rows(0).Oid}, f.GetSelectedOids())
                Assert.Equal(1, closer.Seen.Count)
            End Using
            rows.Remove(rows(0))
            Using f As New DocumentRowPicker(3D, rows), closer As New DialogCloser(DialogResult.OK)
                f.Show()
                Invoke(f, "cmdConferma_Click", f, EventArgs.Empty)
                Assert.Empty(f.GetSelectedOids())
                ' With only the unpriced row left, the picker returns no Oid, two messages pass
                ' and the form stays open with no dialog result.
                Assert.Equal(2, closer.Seen.Count)
                Assert.Equal(DialogResult.None, f.DialogResult)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TillSpreadsNoShortfallOverChosenLinesWhoseQuantitiesCancelOut()
        Using db As New TestDatabase(), box As New Sandbox(), host As New Form()
            Dim till As AppointmentEditor
            ' Windows the till opens while it is being built and shown are closed with OK by this
            ' closer.
            Using New DialogCloser(DialogResult.OK)
                till = New AppointmentEditor()
                host.Controls.Add(till)
                host.Show()
            End Using
            Dim rs = CType(Invoke(till, "GetReadSession"), Session)
            ' Rows go into the till's own session and its collection is reloaded, so the till
            ' works on them as if they were entered by hand; their quantities of +1 and −1 cancel
            ' out.
            Row(rs, "Shampoo", 10D, 12.2D, 1D, 22D).Save()
            Row(rs, "Reso", 5D, 6.1D, -1D, 22D).Save()
            CType(Invoke(till, "GetTempDocCollection"), XPCollection(Of tmpDoc)).Reload()
            ' The total due and the amount typed as paid, as the till's totals and the user leave them.
            GetType(AppointmentEditor).GetField("_amountValue", BindingFlags.Instance Or BindingFlags.NonPublic).SetValue(till, 6.1D)
            CType(Invoke(till, "GetDescriptionEdit"), DevExpress.XtraEditors.TextEdit).Text = "5"
            ' The picker is confirmed from the closer, so every line is chosen; the closer sees
            ' two windows in all.
            Using closer As New DialogCloser(DialogResult.OK, Sub(f) If TypeOf f Is DocumentRowPicker Then Invoke(f, "cmdConferma_Click", f, EventArgs.Empty))
                Application.DoEvents() ' calls that earlier windows posted run now, not inside the picker
                ' A total due of 6.10 against 5 typed leaves 1.10 to spread. Because the chosen
                ' lines' quantities sum to zero, recalculating must not change either gross price.
                Invoke(till, "OnRecalculateClick", till, EventArgs.Empty)
                Assert.Equal(2, closer.Seen.Count)
            End Using
            ' Sorting in descending order makes the check independent of row order: the prices
            ' stay 12.20 and 6.10.
            Assert.Equal({12.2D, 6.1D}, New XPCollection(Of tmpDoc)(rs).Select(Function(r) r.listinoIvato).OrderByDescending(Function(p) p))
        End Using
    End Sub

    <Fact>
    Public Sub TextPairSplitsBackslashTextAndRefusesAnyOther()
        ' The text must start with a backslash and is split at the second one, so the right part
        ' keeps any later backslash.
        Dim p As New TextPair("\a\b\c")
        Assert.Equal("a", p.GetLeft())
        Assert.Equal("b\c", p.GetRight())
        ' Nothing, a text without a leading backslash and a text with a single backslash all throw
        ' ArticleCodeException.
        For Each bad In {Nothing, "a\b", "\ab"}
            Assert.Throws(Of ArticleCodeException)(Function() New TextPair(bad))
        Next
    End Sub

    <Fact>
    Public Sub DeletingASaleDocumentTakesItsLinesOffTheUnloadedStock()
        Using db As New TestDatabase(), box As New Sandbox()
            Using s = db.NewSession()
                ' The sale is made in its own session, which is disposed before the control opens,
                ' so the control reads it from the database.
                NewSale(s)
            End Using
            Using host As New Form(), docs As New SalesDocumentsControl(), closer As New DialogCloser(DialogResult.Yes)
                host.Controls.Add(docs)
                host.Show()
                docs.GridView1.FocusedRowHandle = 0
                Invoke(docs, "cmdElimina_Click", docs, EventArgs.Empty)
            End Using
            Using s = db.NewSession()
                Assert.Equal(0, New XPCollection(Of docTes)(s).Count)
                ' Row 0 is the only document; answering Yes deletes it and takes its 3 units off
                ' unloaded stock, back to 0.
                Assert.Equal(0D, s.FindObject(Of articolo)(Nothing).scarico)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DeletingACreditNoteTakesItOffTheLoadAndAnsweringNoKeepsTheDocument()
        Using db As New TestDatabase(), box As New Sandbox()
            Using s = db.NewSession()
                Dim doc = NewSale(s)
                doc.tipoDoc = "Nota Credito"
                Dim art = s.FindObject(Of articolo)(Nothing)
                ' Loaded stock is set to 5 so that the change on deletion can be seen.
                art.carico = 5D
                s.Save(New Object() {doc, art})
            End Using
            ' No runs first, so the document still exists when Yes is tried.
            For Each answer In {DialogResult.No, DialogResult.Yes}
                Using host As New Form(), docs As New SalesDocumentsControl(), closer As New DialogCloser(answer)
                    host.Controls.Add(docs)
                    host.Show()
                    docs.GridView1.FocusedRowHandle = 0
                    Invoke(docs, "cmdElimina_Click", docs, EventArgs.Empty)
                End Using
                Using s = db.NewSession()
                    Assert.Equal(If(answer = DialogResult.No, 1, 0), New XPCollection(Of docTes)(s).Count)
                    ' Answering No keeps the document and a load of 5; Yes deletes it and takes
                    ' its 3 units off, giving 5 − 3 = 2.
                    Assert.Equal(If(answer = DialogResult.No, 5D, 2D), s.FindObject(Of articolo)(Nothing).carico)
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub IssuedDocumentsFollowTheDateRangeAndTheClientFilter()
        Using db As New TestDatabase(), box As New Sandbox()
            Using s = db.NewSession()
                NewSale(s, client:=NewClient(s, 100))
                NewSale(s)
            End Using
            Using host As New Form(), docs As New SalesDocumentsControl()
                host.Controls.Add(docs)
                host.Show()
                ' The default filter shows both of today's documents.
                Assert.Equal(2, docs.XpCollection1.Count)
                docs.gueClienti.EditValue = 100
                Invoke(docs, "cmdRefresh_Click", docs, EventArgs.Empty)
                Assert.Equal(100, docs.XpCollection1.Cast(Of docTes)().Single().idCliente)
                docs.gueClienti.EditValue = Nothing
                ' The client filter is cleared first, so only the range from a week ago to
                ' yesterday applies, and today's documents fall outside it.
                docs.dteDaData.EditValue = Today.AddDays(-7)
                docs.dteAData.EditValue = Today.AddDays(-1)
                Invoke(docs, "cmdRefresh_Click", docs, EventArgs.Empty)
                Assert.Equal(0, docs.XpCollection1.Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DailyReportPreviewsTheDocumentsOfThePeriodOrSaysThereAreNone()
        Using db As New TestDatabase(), box As New Sandbox(), f As New frmReportGiornaliero()
            f.Show()
            Dim text As String = Nothing
            Using closer As New DialogCloser(DialogResult.OK)
                Invoke(f, "cmdPrint_Click", f, EventArgs.Empty)
                ' With no documents, a single message appears and it is not a preview.
                Assert.IsNotType(Of DevExpress.XtraPrinting.Preview.PrintPreviewFormEx)(closer.Seen.Single())
            End Using
            Using s = db.NewSession()
                NewSale(s)
            End Using
            ' Each window seen is passed to ReportText, and only a preview changes text.
            Using closer As New DialogCloser(DialogResult.OK, Sub(d) text = If(ReportText(d), text))
                Invoke(f, "cmdPrint_Click", f, EventArgs.Empty)
            End Using
            Assert.Contains("Riepilogo documenti di vendita", text)
            Assert.Contains("Documento Cassa", text)
        End Using
    End Sub

    <Fact>
    Public Sub MonthlyVatRegisterPreviewsTheSoldLinesByRate()
        Using db As New TestDatabase(), box As New Sandbox(), menu As New frmMenu(), f As New frmReportIVAMensile()
            Using s = db.NewSession()
                NewSale(s)
            End Using
            f.Show()
            ' With details on, the register lists lines under each rate; the first sale line is at
            ' 22%.
            f.rdgDettagli.EditValue = True
            Dim text As String = Nothing
            Using closer As New DialogCloser(DialogResult.OK, Sub(d) text = If(ReportText(d), text))
                Invoke(f, "cmdPrint_Click", f, EventArgs.Empty)
            End Using
            Assert.Contains("Aliquota IVA 22%", text)
            Assert.Contains("Shampoo", text)
        End Using
    End Sub

    <Fact>
    Public Sub VatRegisterWithoutVatDetailHidesTheVatColumns()
        Using db As New TestDatabase(), box As New Sandbox(), s = db.NewSession()
            Dim rows = NewSale(s).docRigs.ToList()
            For Each detail In {True, False}
                Using rpt As New InvoiceDetailReport()
                    rpt.DataSource = rows
                    ' SetCancelPrint is called with True and then with False. The header line, the
                    ' first line on page one that starts with Data, ends with Totale only when
                    ' True is passed.
                    rpt.SetCancelPrint(detail)
                    rpt.CreateDocument()
                    Dim header = rpt.PrintingSystem.Pages.First().TextLines().First(Function(l) l.StartsWith("Data"))
                    Assert.Equal(detail, header.EndsWith("Totale"))
                End Using
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AppointmentStatisticsLoadTheAppointmentsOfTheMonth()
        Using db As New TestDatabase(), box As New Sandbox()
            Using s = db.NewSession()
                For Each d In {Today, Today.AddMonths(-2)}
                    ' One appointment falls in this month and one two months back, which can never
                    ' be the same month.
                    Call New appuntamento(s) With {.gid = Guid.NewGuid(), .dataInizio = d.AddHours(9), .inizio = d.AddHours(10)}.Save()
                Next
            End Using
            Using f As New frmStatisticheAppuntamenti()
                f.Show()
                ' Only the current month's appointment is loaded, and the dashboard's single data
                ' source is that same collection.
                Assert.Equal(1, f.xpcAppuntamenti.Count)
                Assert.Same(f.xpcAppuntamenti, f.DashboardViewer1.Dashboard.DataSources.Single().Data)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub GeneralStatisticsLoadTheDocumentsOfTheMonth()
        Using db As New TestDatabase(), box As New Sandbox()
            Using s = db.NewSession()
                For Each d In {Today, Today.AddMonths(-2)}
                    Call New docTes(s) With {.gid = Guid.NewGuid(), .dataDoc = d, .totDocIvato = 10D}.Save()
                Next
            End Using
            Using f As New frmStatisticheGenerali()
                f.Show()
                Assert.Equal(1, f.xpcDocTes.Count)
                ' Same check for documents: one of the two is loaded, and one of the dashboard's
                ' sources is that collection.
                Assert.Contains(f.DashboardViewer1.Dashboard.DataSources, Function(d) d.Data Is f.xpcDocTes)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub TemplateEditorOpensATemplateAndRefusesSaveAndSaveAsInDemoMode()
        Using db As New TestDatabase(), box As New Sandbox(), menu As New frmMenu(), f As New frmModificaStampe()
            f.Show()
            ' Row 2 is the template that opens as rptTesseraClienti, as checked below.
            f.GridView.FocusedRowHandle = 2
            Dim opened As XtraReport = Nothing
            Dim refusals = 0
            Using closer As New DialogCloser(DialogResult.OK,
                    Sub(d)
                        Dim designer = TryCast(d, DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm)
                        If designer Is Nothing Then Return
                        Dim panel = designer.DesignMdiController.ActiveDesignPanel
                        opened = panel.Report
                        ' the closer's own timer does not tick inside its handler, so a second one closes the refusals
                        Using inner As New DialogCloser(DialogResult.OK, Sub(m) If TypeOf m IsNot DevExpress.XtraReports.UserDesigner.XRDesignRibbonForm Then refusals += 1)
                            ' Both save commands are refused in demo mode. The inner closer counts
                            ' each refusal window and skips the designer itself.
                            panel.ExecCommand(DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFile)
                            panel.ExecCommand(DevExpress.XtraReports.UserDesigner.ReportCommand.SaveFileAs)
                        End Using
                    End Sub)
                Invoke(f, "cmdModifica_Click", f, EventArgs.Empty)
            End Using
            Assert.Equal(2, refusals)
            Assert.IsType(Of rptTesseraClienti)(opened)
            ' Besides the two refusals, no template file exists at the path it would be saved to.
            Assert.False(File.Exists(SettingsStore.ResolvePath("TesseraClienti", SettingsStore.DocumentKind.CLIENTI)))
        End Using
    End Sub

    <Fact>
    Public Sub KeypadDigitKeysSendTheirOwnDigit()
        Using k As New NumericKeypad()
            Dim sent As New List(Of String)
            AddHandler k.KeyPressed, Sub(v) sent.Add(v)
            ' Each digit key raises KeyPressed with its own digit, in click order.
            k.cmd0.PerformClick()
            k.cmd7.PerformClick()
            Assert.Equal(New String() {"0", "7"}, sent.ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub ServiceFlyoutOpensInsideTheScreenNextToItsButton()
        Dim wa = Screen.PrimaryScreen.WorkingArea
        ' The host is a 90-pixel strip at the bottom of the working area, so there is no room
        ' below the button, and the flyout must be placed so that its bounds stay on the screen.
        Using host As New Form With {.StartPosition = FormStartPosition.Manual, .Bounds = New System.Drawing.Rectangle(wa.Left, wa.Bottom - 90, wa.Width, 90)}, bar As New ToolbarControl With {.Dock = DockStyle.Fill}
            host.Controls.Add(bar)
            host.Show()
            bar.cmdMore.PerformClick()
            Using flyout = bar.FlyoutPanel1.FindForm()
                Assert.True(wa.Contains(flyout.Bounds))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ServiceFlyoutClosesOnAClickElsewhereOnTheTill()
        ' The closer shuts any window the till opens on start-up, and the host fills the working
        ' area so the click point below lands on the till.
        Using db As New TestDatabase(), box As New Sandbox(), closer As New DialogCloser(DialogResult.OK), host As New Form With {.StartPosition = FormStartPosition.Manual, .Bounds = Screen.PrimaryScreen.WorkingArea}, till As New AppointmentEditor With {.Dock = DockStyle.Fill}
            host.Controls.Add(till)
            host.Show()
            Dim flyout = MarketingAndFidelityTests.AllControls(till).OfType(Of DevExpress.Utils.FlyoutPanel)().Single()
            CType(flyout.OwnerControl, DevExpress.XtraEditors.SimpleButton).PerformClick()
            Assert.True(flyout.IsPopupOpen)
            Dim p = till.PointToScreen(New System.Drawing.Point(10, till.Height - 10))
            ' A real mouse click is sent through an external command at 10 pixels from the till's
            ' lower-left corner, so it reaches the till the way a user's click would.
            Process.Start("xdotool", $"mousemove {p.X} {p.Y} click 1").WaitForExit()
            Dim until = Date.Now.AddSeconds(5)
            ' The click arrives asynchronously, so messages are pumped for up to five seconds
            ' until the flyout closes.
            While flyout.IsPopupOpen AndAlso Date.Now < until
                Application.DoEvents()
            End While
            Assert.False(flyout.IsPopupOpen)
        End Using
    End Sub

End Class
