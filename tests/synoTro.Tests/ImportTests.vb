Imports System.Windows.Forms
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public Class ImportTests

    ''' <summary>
    ''' Each inner array becomes one worksheet row. Strings are written as text, and every other
    ''' value goes through CDbl, so Decimals become numeric cells. The GUID in the temp name keeps
    ''' runs apart, and callers delete the file.
    ''' </summary>
    Private Shared Function Sheet(ParamArray rows As Object()()) As String
        Dim xlsx = Path.Combine(Path.GetTempPath(), "synoTro-import-" & Guid.NewGuid().ToString("N") & ".xlsx")
        Using wb As New DevExpress.Spreadsheet.Workbook()
            For r = 0 To rows.Length - 1
                For c = 0 To rows(r).Length - 1
                    If TypeOf rows(r)(c) Is String Then wb.Worksheets(0)(r, c).Value = CStr(rows(r)(c)) Else wb.Worksheets(0)(r, c).Value = CDbl(rows(r)(c))
                Next
            Next
            wb.SaveDocument(xlsx, DevExpress.Spreadsheet.DocumentFormat.OpenXml)
        End Using
        Return xlsx
    End Function

    ' Points the map row named importaIn at the sheet column with that index, as the user does in the mapping grid.
    Private Shared Sub MapColumn(maps As XPCollection, columns As XPCollection, importaIn As String, indice As Integer, Optional valoreFisso As String = Nothing)
        ' First throws when no map row has that name. The value -9 is used by the price test below
        ' for the no-column choice, together with valoreFisso.
        Dim m = maps.Cast(Of memMaps.map)().First(Function(x) x.importaIn = importaIn)
        m.da = columns.Cast(Of memMaps.campiDaImportare)().First(Function(x) x.indice = indice)
        m.valoreFisso = valoreFisso
        ' The map row is saved so the import reads the new mapping.
        m.Save()
    End Sub

    ' Confirms a review window (new producers, categories, suppliers, articles, changed prices) with its import button.
    Private Shared Sub ClickImportButton(f As Form)
        ' The import buttons are private fields whose names start with _cmdImporta, so they are
        ' found and clicked by reflection. Windows without such a field, such as message boxes,
        ' are left for the closer's own result.
        For Each b In f.GetType().GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.Name.StartsWith("_cmdImporta"))
            DirectCast(b.GetValue(f), DevExpress.XtraEditors.SimpleButton).PerformClick()
        Next
    End Sub

    ' Runs the import screen on a one-column sheet: the importer's map lookups are hidden criteria that match the first
    ' map row, so that row carries the column; the rows the screen checks by name (VAT, net list price, department) too.
    Private Shared Sub ImportOneColumn(db As TestDatabase, text As String)
        ' The sheet has a header row and one data row, so column 0 holds the given text.
        Dim xlsx = Sheet({"descrizione"}, {text})
        Try
            Using s = db.NewSession()
                ' A 22% VAT code and department 1 are stored first, because the screen checks for
                ' them.
                s.Save(New Object() {New codiceIVA(s) With {.gid = Guid.NewGuid(), .percentuale = 22D}, New repartoCassa(s) With {.gid = Guid.NewGuid(), .descrizione = "R1", .idRepartoCassa = 1}})
            End Using
            Using f As New MemMapImportForm(xlsx)
                f.Show()
                ' MapColumn throws if any of these names has no map row.
                For Each name In {"", StringDecoder.GetString(1379137041), StringDecoder.GetString(1379137502), StringDecoder.GetString(1379137941)}
                    MapColumn(f.XpCollection1, f.xpDestCols, name, 0)
                Next
                f.cboArrotondamento.SelectedIndex = 1
                f.txtMoltiplicatore.EditValue = "1"
                ' Yes answers every question, and each review window is confirmed by its button.
                ' Because the windows are modal, the click returns only after the whole import has
                ' run.
                Using New DialogCloser(DialogResult.Yes, AddressOf ClickImportButton)
                    f.cmdImporta.PerformClick()
                End Using
            End Using
        Finally
            ' The sheet is deleted in Finally, so it goes even when an assertion fails.
            File.Delete(xlsx)
        End Try
    End Sub

    <Fact>
    Public Sub ExcelImportCreatesProducerCategorySupplierAndArticle()
        Using db As New TestDatabase(), menu As New frmMenu()
            ' Every mapped row points at the one column, so producer, category, supplier and
            ' article all take the same text. The article links to the producer and supplier just
            ' created.
            ImportOneColumn(db, "Shampoo")
            Using s = db.NewSession()
                Assert.Equal("Shampoo", New XPCollection(Of Produttore)(s).Single().descrizione)
                Assert.Equal("Shampoo", New XPCollection(Of merceologica)(s).Single().descrizione)
                Assert.Equal("Shampoo", New XPCollection(Of fornitore)(s).Single().descrizione)
                Dim a = New XPCollection(Of articolo)(s).Single()
                Assert.Equal("Shampoo", a.descrizione)
                Assert.Equal("Shampoo", a.produttore.descrizione)
                Assert.Equal("Shampoo", a.fornitore.descrizione)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PriceListUpdateChangesTheArticleMatchedBySupplierCode()
        ' One data row holds code X1, description "nuova" and a net price of 11.
        Dim xlsx = Sheet({"codice", "descrizione", "netto"}, {"X1", "nuova", 11D})
        Try
            Using db As New TestDatabase(), menu As New frmMenu()
                Dim producer = Guid.NewGuid()
                Using s = db.NewSession()
                    Dim p As New Produttore(s) With {.gid = producer, .descrizione = "P1", .idProduttore = 1}
                    Dim vat As New codiceIVA(s) With {.gid = Guid.NewGuid(), .percentuale = 22D}
                    ' The article belongs to the producer, carries supplier code X1, and is priced
                    ' at net 10 and gross 12.2, which is 10 with 22% VAT.
                    s.Save(New Object() {p, vat, New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .descrizione = "vecchia", .produttore = p, .codiceFornitore = "X1", .codiceIVA = vat, .listinoNetto = 10D, .listinoIvato = 12.2D}})
                End Using
                ' The form is given the sheet and the producer's gid before it is shown.
                Using f As New frmAggiornaDaXLS With {.fileName = xlsx, .idProduttore = producer}
                    f.Show()
                    ' The row named by the decoded string takes column 0, which holds X1. The
                    ' description takes column 1.
                    MapColumn(f.XpCollection1, f.xpDestCols, StringDecoder.GetString(1379138011), 0)
                    MapColumn(f.XpCollection1, f.xpDestCols, "descrizione", 1)
                    ' A multiplier that is not a number is refused with a message, as is a missing price
                    ' column; the form stays open.
                    f.txtMoltiplicatore.MaskBox.Text = "x"
                    ' Each refusal must show exactly one window.
                    Using closer As New DialogCloser(DialogResult.OK)
                        f.cmdImport.PerformClick()
                        Assert.Equal(1, closer.Seen.Count)
                    End Using
                    f.txtMoltiplicatore.MaskBox.Text = "1"
                    Using closer As New DialogCloser(DialogResult.OK)
                        f.cmdImport.PerformClick()
                        Assert.Equal(1, closer.Seen.Count)
                    End Using
                    ' After both refusals DialogResult is still None, so the form did not close.
                    Assert.Equal(DialogResult.None, f.DialogResult)
                    ' The price row named by the decoded string now takes column 2, which holds
                    ' 11.
                    MapColumn(f.XpCollection1, f.xpDestCols, StringDecoder.GetString(1379137502), 2)
                    ' Cancel only answers windows that have no import button. The review window is
                    ' confirmed by its button, and the form then ends with OK.
                    Using New DialogCloser(DialogResult.Cancel, AddressOf ClickImportButton)
                        f.cmdImport.PerformClick()
                    End Using
                    Assert.Equal(DialogResult.OK, f.DialogResult)
                End Using
                Using s = db.NewSession()
                    Dim a = s.FindObject(Of articolo)(CriteriaOperator.Parse("idArticolo = 'A1'"))
                    ' Net 11 at 22% VAT gives gross 11 × 1.22 = 13.42, and the description comes
                    ' from column 1.
                    Assert.Equal(11D, a.listinoNetto)
                    Assert.Equal(13.42D, a.listinoIvato)
                    Assert.Equal("nuova", a.descrizione)
                End Using
                ' A description and a gross price mapped to the no-column choice take their fixed values.
                Using f As New frmAggiornaDaXLS With {.fileName = xlsx, .idProduttore = producer}
                    f.Show()
                    ' Column 0 is still mapped, so the article is found again. The description and
                    ' the row named by the decoded string use -9 with fixed values.
                    MapColumn(f.XpCollection1, f.xpDestCols, StringDecoder.GetString(1379138011), 0)
                    MapColumn(f.XpCollection1, f.xpDestCols, "descrizione", -9, "fissa")
                    MapColumn(f.XpCollection1, f.xpDestCols, StringDecoder.GetString(1379137330), -9, "24")
                    Using New DialogCloser(DialogResult.Cancel, AddressOf ClickImportButton)
                        f.cmdImport.PerformClick()
                    End Using
                End Using
                Using s = db.NewSession()
                    Dim a = s.FindObject(Of articolo)(CriteriaOperator.Parse("idArticolo = 'A1'"))
                    ' The fixed 24 is stored as the gross price as given, and the fixed text
                    ' replaces the description.
                    Assert.Equal(24D, a.listinoIvato)
                    Assert.Equal("fissa", a.descrizione)
                End Using
            End Using
        Finally
            ' The shared sheet is deleted once both forms are done, even after a failure.
            File.Delete(xlsx)
        End Try
    End Sub
End Class
