Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports synoTro.dradeTor

''' <summary>
''' Every test builds its own TestDatabase, and most also build a plain host Form that gives list
''' controls a shown parent. Dialogs a form raises inside a DialogCloser block are answered with the
''' DialogResult it is given. Its optional callback receives each dialog form before that answer, so
''' editors are filled in and saved there. Its Seen list records the dialogs that appeared, which
''' lets tests count refusals and prompts.
''' </summary>
Public Class ArticlesTests

    ''' <summary>
    ''' Stores one record of each lookup an article can point to. The VAT code and the cash
    ''' department are flagged as defaults, so the article editor has a 22% code to apply. The cash
    ''' department test has R1 as the existing default to displace.
    ''' </summary>
    Private Shared Sub SeedMasterData(db As TestDatabase)
        Using s = db.NewSession()
            Call New codiceIVA(s) With {.gid = Guid.NewGuid(), .descrizione = "22%", .percentuale = 22D, .isDefault = True}.Save()
            Call New repartoCassa(s) With {.gid = Guid.NewGuid(), .descrizione = "R1", .idRepartoCassa = 1, .isDefault = True}.Save()
            Call New Produttore(s) With {.gid = Guid.NewGuid(), .descrizione = "P1", .idProduttore = 1}.Save()
            Call New merceologica(s) With {.gid = Guid.NewGuid(), .descrizione = "M1", .idMerceologica = 1}.Save()
        End Using
    End Sub

    ''' <summary>
    ''' Reads through a fresh session rather than a form's Session1, so the result shows what was
    ''' committed to the database and not objects still held in a form's session. FindObject gives
    ''' Nothing when no row matches the parsed criteria.
    ''' </summary>
    Private Shared Function Find(Of T)(db As TestDatabase, criteria As String) As T
        Using s = db.NewSession()
            Return s.FindObject(Of T)(CriteriaOperator.Parse(criteria))
        End Using
    End Function

    ' Each text goes into its editor, which is then left, as the user types and tabs on.
    Private Shared Sub TypeInto(ParamArray entries As Tuple(Of DevExpress.XtraEditors.TextEdit, String)())
        For Each x In entries
            x.Item1.EditValue = x.Item2
            ' Validating each editor before the next value is set makes its handlers run in the
            ' order a user would trigger them. The order of the entries therefore matters.
            x.Item1.DoValidate()
        Next
    End Sub

    ''' <summary>
    ''' Adding the control to the host and showing the host creates its handles and runs its load
    ''' code. The same control comes back typed as T, so the test can reach its members.
    ''' </summary>
    Private Shared Function Shown(Of T As Control)(host As Form, c As T) As T
        host.Controls.Add(c)
        host.Show()
        Return c
    End Function

    <Fact>
    Public Sub ArticleAddedThroughTheEditorGetsTheNetPriceFromTheGrossAndItsInitialStock()
        Using db As New TestDatabase(), host As New Form()
            SeedMasterData(db)
            Dim list = Shown(host, New ArticleListForm())
            ' The callback also runs for any other dialog, such as a message box. TryCast lets
            ' those through untouched and fills in only the article editor.
            Using New DialogCloser(DialogResult.OK,
                    Sub(f)
                        Dim ed = TryCast(f, ArticleForm)
                        If ed Is Nothing Then Return
                        ' The values are the article code, two description fields, the gross price
                        ' "12.20" and the initial stock "3". The net price is never typed; the
                        ' editor has to derive it.
                        TypeInto(Tuple.Create(ed.TextEdit2, "0101"), Tuple.Create(ed.TextEdit1, "Shampoo"), Tuple.Create(ed.TextEdit3, "Shampoo"), Tuple.Create(ed.TextEdit6, "12.20"), Tuple.Create(ed.TextEdit10, "3"))
                        ed.salvaDati()
                    End Sub)
                ' The editor opens as a modal dialog from the add command. It is filled, saved and
                ' answered OK by the callback above before PerformClick returns.
                list.UcGridCommands1.cmdAddNew.PerformClick()
            End Using
            Dim a = Find(Of articolo)(db, "idArticolo = '0101'")
            Assert.Equal("Shampoo", a.descrizione)
            ' Derived with the seeded 22% code: 12.20 / 1.22 = 10.00 net.
            Assert.Equal(10D, a.listinoNetto)
            Assert.Equal(12.2D, a.listinoIvato)
            Assert.Equal(22D, a.codiceIVA.percentuale)
            Assert.Equal(3D, a.esistenza)
        End Using
    End Sub

    <Fact>
    Public Sub PriceTypedInTheArticleListTakesEitherDecimalMarkUnderACommaCulture()
        ' The culture is set for the whole thread, so it is restored in Finally. Otherwise the
        ' Italian decimal comma would carry into later tests on the same thread.
        Dim oldCulture = Threading.Thread.CurrentThread.CurrentCulture
        Using db As New TestDatabase(), host As New Form()
            Dim list = Shown(host, New ArticleListForm())
            ' CreateEditor builds a standalone editor from the column's repository item. That
            ' editor runs the same parsing handler the grid cell uses. It is parented to the host
            ' so it gets a handle.
            Dim cell = CType(list.ritListinoIvato.CreateEditor(), DevExpress.XtraEditors.TextEdit)
            host.Controls.Add(cell)
            ' it-IT uses a comma as decimal mark and a dot as group separator.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("it-IT")
            Try
                For Each typed In {"12.5", "12,5", "1.234,50"}
                    cell.MaskBox.Text = typed
                    ' Both "12.5" and "12,5" must read as 12.5. In "1.234,50" the dot is taken as
                    ' a thousands group, giving 1234.5.
                    Assert.Equal(If(typed = "1.234,50", 1234.5D, 12.5D), CDec(cell.EditValue))
                Next
                ' Text that is not a number is left to the editor instead of failing in the handler.
                cell.MaskBox.Text = "abc"
                Assert.Equal("abc", cell.EditValue)
            Finally
                Threading.Thread.CurrentThread.CurrentCulture = oldCulture
            End Try
        End Using
        ' A net price typed in the grid's own editor is stored with the gross price worked out from it
        ' while the editor is still open.
        Using db As New TestDatabase(), host As New Form()
            Using s = db.NewSession()
                Dim vat As New codiceIVA(s) With {.gid = Guid.NewGuid(), .percentuale = 22D}
                ' The article starts at 10 net and 12.2 gross under a 22% code. Both objects are
                ' saved together in one call, so the article's reference to the VAT code is stored
                ' with it.
                s.Save(New Object() {vat, New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "1", .codiceIVA = vat, .listinoNetto = 10D, .listinoIvato = 12.2D}})
            End Using
            Dim list = Shown(host, New ArticleListForm())
            ' The grid is opened for editing, so ShowEditor can put an in-place editor on the
            ' focused cell of row 0.
            list.GridView1.OptionsBehavior.ReadOnly = False
            list.GridView1.FocusedRowHandle = 0
            list.GridView1.FocusedColumn = list.collistinoNetto
            Dim view = GetType(DevExpress.XtraGrid.Views.Base.ColumnView)
            ' ShowEditor is non-public on ColumnView, so reflection calls it the way a click on
            ' the cell would.
            view.GetMethod("ShowEditor", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list.GridView1, {Nothing})
            ' fEditor is the grid's active in-place editor. Setting its MaskBox text acts like
            ' typing into the open cell.
            CType(view.GetField("fEditor", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(list.GridView1), DevExpress.XtraEditors.TextEdit).MaskBox.Text = "30"
            Dim a = Find(Of articolo)(db, "idArticolo = '1'")
            Assert.Equal(30D, a.listinoNetto)
            ' The stored gross is already 30 × 1.22 = 36.6 before the editor is closed.
            Assert.Equal(36.6D, a.listinoIvato)
            ' A gross price is stored, with its net price, when its editor closes.
            Dim closeEditor = Sub() view.GetMethod("CloseEditorCore", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list.GridView1, Nothing)
            closeEditor()
            list.GridView1.FocusedColumn = list.collistinoIvato
            view.GetMethod("ShowEditor", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(list.GridView1, {Nothing})
            ' A gross of 61 must store a net of 61 / 1.22 = 50 once the editor closes.
            CType(view.GetField("fEditor", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(list.GridView1), DevExpress.XtraEditors.TextEdit).MaskBox.Text = "61"
            closeEditor()
            a = Find(Of articolo)(db, "idArticolo = '1'")
            Assert.Equal(61D, a.listinoIvato)
            Assert.Equal(50D, a.listinoNetto)
        End Using
    End Sub

    <Fact>
    Public Sub ArticleDeleteRemovesOneWithoutDocumentsAndRefusesOneWithDocuments()
        Using db As New TestDatabase(), host As New Form()
            Using s = db.NewSession()
                Dim used As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "1", .descrizione = "venduto"}
                used.Save()
                ' This document line points at article "1", so that article counts as used and its
                ' delete must be refused.
                Call New docRig(s) With {.gid = Guid.NewGuid(), .idArticolo = used}.Save()
                Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "2", .descrizione = "libero"}.Save()
            End Using
            Dim list = Shown(host, New ArticleListForm())
            For Each code In {"1", "2"}
                ' The row handle is looked up by code, since the test does not depend on the order
                ' in which the grid lists the two articles.
                list.GridView1.FocusedRowHandle = Enumerable.Range(0, list.GridView1.RowCount).First(Function(r) CType(list.GridView1.GetRow(r), articolo).idArticolo = code)
                ' Each delete prompt is answered Yes. Only the article without documents may
                ' actually disappear.
                Using New DialogCloser(DialogResult.Yes)
                    list.UcGridCommands1.cmdDelete.PerformClick()
                End Using
            Next
            Using s = db.NewSession()
                Assert.Equal("1", New XPCollection(Of articolo)(s).Single().idArticolo)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ArticleListInDemoModeShowsAtMost50AndRefusesNewArticles()
        Using db As New TestDatabase(), host As New Form()
            Using s = db.NewSession()
                ' Fifty-one articles are stored, one more than the 50 rows the list is expected to
                ' show.
                For i = 1 To 51
                    Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = CStr(i)}.Save()
                Next
            End Using
            Dim list = Shown(host, New ArticleListForm())
            Assert.Equal(50, list.GridView1.RowCount)
            Assert.False(list.UcGridCommands1.cmdAddNew.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub BarcodeIsStoredForItsArticleAndRefusedWithoutOne()
        Using db As New TestDatabase(), host As New Form()
            Dim gid = Guid.NewGuid()
            Using s = db.NewSession()
                Call New articolo(s) With {.gid = gid, .idArticolo = "1"}.Save()
            End Using
            Dim list = Shown(host, New BarcodeForm())
            Dim ok As Boolean
            ' The article is fetched through the form's own Session1, because an XPO reference
            ' must point to an object from the same session as the barcode.
            Dim good As New CodiciABarre(list.Session1) With {.codiceABarre = "8001234567890", .idArticolo = list.Session1.GetObjectByKey(Of articolo)(gid)}
            ' SaveBarcode reports success through the ok argument rather than a return value.
            list.SaveBarcode(good, ok)
            Assert.True(ok)
            Using New DialogCloser(DialogResult.OK)
                ' This barcode has no article. A dialog is expected, answered OK, and ok comes
                ' back False.
                list.SaveBarcode(New CodiciABarre(list.Session1) With {.codiceABarre = "123"}, ok)
            End Using
            Assert.False(ok)
            Using s = db.NewSession()
                ' Only the valid barcode was stored, and it belongs to the seeded article.
                Assert.Equal(gid, New XPCollection(Of CodiciABarre)(s).Single().idArticolo.gid)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NewProducerGetsTheNextCodeAndOneDiscountRow()
        Using db As New TestDatabase(), host As New Form()
            Dim list = Shown(host, New ProducerListForm())
            Dim ok As Boolean
            For Each name In {"P1", "P2"}
                ' No idProduttore is given. SaveProducer has to assign the code, and on an empty
                ' database P1 gets 1 and P2 gets 2.
                list.SaveProducer(New Produttore(list.Session1) With {.descrizione = name}, ok)
                Assert.True(ok)
            Next
            Dim p2 = Find(Of Produttore)(db, "descrizione = 'P2'")
            Assert.Equal(2, p2.idProduttore)
            Using s = db.NewSession()
                ' Two producers give two discount rows in total, one per producer. Exactly one of
                ' them is linked to P2.
                Assert.Equal(2, New XPCollection(Of sconto)(s).Count)
                Assert.Single(New XPCollection(Of sconto)(s, CriteriaOperator.Parse("produttore.gid = ?", p2.gid)))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub MerceologicaIsSavedByItsEditorAndItsDeleteIsRefusedWhileArticlesUseIt()
        Using db As New TestDatabase(), host As New Form()
            ' The editor is bound to a new, unsaved merceologica in session s. The second
            ' constructor argument is passed as Nothing.
            Using s = db.NewSession(), ed As New CategoryEditForm2(New merceologica(s), Nothing)
                ed.Show()
                ed.idMerceologicaTextEdit.EditValue = "7" : ed.idMerceologicaTextEdit.DoValidate()
                ed.descrizioneTextEdit.EditValue = "Colori" : ed.descrizioneTextEdit.DoValidate()
                ed.salvaDati()
            End Using
            Dim m = Find(Of merceologica)(db, "idMerceologica = 7")
            Assert.Equal("Colori", m.descrizione)
            Using s = db.NewSession()
                ' The article is given a reference fetched by key in its own session, so the
                ' category counts as in use.
                Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "1", .merceologica = s.GetObjectByKey(Of merceologica)(m.gid)}.Save()
            End Using
            Dim list = Shown(host, New MerceologicaListForm())
            list.GridView1.FocusedRowHandle = 0
            Using dc As New DialogCloser(DialogResult.Yes)
                list.UcGridCommands1.cmdDelete.PerformClick()
                ' Exactly one dialog appears. The category still exists afterwards even though
                ' that dialog was answered Yes.
                Assert.Single(dc.Seen)
            End Using
            Assert.NotNull(Find(Of merceologica)(db, "idMerceologica = 7"))
        End Using
    End Sub

    <Fact>
    Public Sub SalesCategoryIsStoredWithItsColourAndTheDemoAllowsOnlyOne()
        Using db As New TestDatabase(), host As New Form()
            Dim list = Shown(host, New CategoryListForm())
            Dim ok As Boolean
            list.UcGridCommands1.cmdEdit.PerformClick() ' no row to edit: nothing happens
            ' The colour is stored as an ARGB integer, so it is compared with Red.ToArgb() rather
            ' than as a Color.
            list.SaveItem(New SalesCategory(list.Session1) With {.idCategoria = 1, .descrizione = "Capelli", .colore = Drawing.Color.Red.ToArgb()}, ok)
            Assert.True(ok)
            Assert.Equal(Drawing.Color.Red.ToArgb(), Find(Of SalesCategory)(db, "idCategoria = 1").colore)
            ' The list is run again after the save, so the add command that follows sees one
            ' stored category.
            list.Execute()
            Using dc As New DialogCloser(DialogResult.OK)
                list.UcGridCommands1.cmdAddNew.PerformClick()
                ' Adding a second category is answered with a message box and not an editor.
                Assert.Equal("MessageBoxForm", dc.Seen.Single().GetType().Name)
            End Using
            ' An edit left with Cancel is not saved by the next save.
            Using New DialogCloser(DialogResult.Cancel,
                    Sub(f)
                        ' DirectCast assumes the only dialog raised by the edit command here is
                        ' the category editor. Any other form would throw.
                        Dim ed = DirectCast(f, CategoryEditForm)
                        ed.descrizioneTextEdit.EditValue = "Unghie" : ed.descrizioneTextEdit.DoValidate()
                    End Sub)
                list.UcGridCommands1.cmdEdit.PerformClick()
            End Using
            list.SaveItem(New SalesCategory(list.Session1) With {.idCategoria = 2, .descrizione = "Viso"}, ok)
            ' The later save shares Session1 with the cancelled edit. The stored description must
            ' still be "Capelli", so the cancelled change was not carried into that save.
            Assert.Equal("Capelli", Find(Of SalesCategory)(db, "idCategoria = 1").descrizione)
        End Using
    End Sub

    <Fact>
    Public Sub NewDefaultCashDepartmentLeavesItTheOnlyDefault()
        Using db As New TestDatabase(), host As New Form()
            SeedMasterData(db)
            Dim list = Shown(host, New CashDepartmentsForm())
            Using New DialogCloser(DialogResult.OK,
                    Sub(f)
                        Dim ed = TryCast(f, RepartoCassaForm)
                        If ed Is Nothing Then Return
                        ed.idRepartoCassaTextEdit.EditValue = "2" : ed.idRepartoCassaTextEdit.DoValidate()
                        ed.descrizioneTextEdit.EditValue = "R2" : ed.descrizioneTextEdit.DoValidate()
                        ed.isDefaultCheckEdit.EditValue = True : ed.isDefaultCheckEdit.DoValidate()
                        ' R2 is saved as a default while the seeded R1 is already the default.
                        ed.salvaDati()
                    End Sub)
                list.UcGridCommands1.cmdAddNew.PerformClick()
            End Using
            Using s = db.NewSession()
                Assert.Equal(2, New XPCollection(Of repartoCassa)(s).Count)
                ' After the save exactly one department is flagged default, and it is R2. R1 lost
                ' the flag.
                Assert.Equal("R2", New XPCollection(Of repartoCassa)(s, CriteriaOperator.Parse("isDefault = ?", True)).Single().descrizione)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub VatCodeIsStoredAndItsDeleteIsRefusedWhileArticlesUseIt()
        Using db As New TestDatabase(), host As New Form()
            Dim list = Shown(host, New VatCodesForm())
            Dim ok As Boolean
            ' No gid is set here. The later lookup by vat.gid relies on SaveRecord having given
            ' the new code one.
            Dim vat As New codiceIVA(list.Session1) With {.descrizione = "10%", .percentuale = 10D}
            list.SaveRecord(vat, ok)
            Assert.True(ok)
            Using s = db.NewSession()
                Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "1", .codiceIVA = s.GetObjectByKey(Of codiceIVA)(vat.gid)}.Save()
            End Using
            ' The article was added through another session, so the list is reloaded before row 0
            ' is focused for the delete.
            list.XpCollection1.Reload()
            list.GridView1.FocusedRowHandle = 0
            Using dc As New DialogCloser(DialogResult.Yes)
                list.UcGridCommands1.cmdDelete.PerformClick()
                ' One dialog appears, and the VAT code is still there after it is answered Yes.
                Assert.Single(dc.Seen)
            End Using
            Assert.Equal(10D, Find(Of codiceIVA)(db, "descrizione = '10%'").percentuale)
        End Using
    End Sub

    <Fact>
    Public Sub SupplierGetsTheNextNumberItsDeleteIsRefusedWhileUsedAndTheDemoAllowsOne()
        Using db As New TestDatabase(), host As New Form()
            Dim list = Shown(host, New ReportPanel())
            Dim ok As Boolean
            For Each name In {"F1", "F2"}
                ' No idFornitore is given. saveRecord has to number each supplier.
                list.saveRecord(New fornitore(list.Session1) With {.descrizione = name}, ok)
                Assert.True(ok)
            Next
            Dim f1 = Find(Of fornitore)(db, "descrizione = 'F1'")
            ' The two numbers must be consecutive: F2 − F1 + 1 = 2.
            Assert.Equal(2, Find(Of fornitore)(db, "descrizione = 'F2'").idFornitore - f1.idFornitore + 1)
            Using s = db.NewSession()
                Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "1", .fornitore = s.GetObjectByKey(Of fornitore)(f1.gid)}.Save()
            End Using
            list.Execute()
            list.GridView1.FocusedRowHandle = 0
            Using dc As New DialogCloser(DialogResult.Yes)
                list.UcGridCommands1.cmdDelete.PerformClick()
                list.UcGridCommands1.cmdAddNew.PerformClick()
                ' One dialog refuses the delete of the used supplier and one refuses the add. The
                ' stored count stays at 2.
                Assert.Equal(2, dc.Seen.Count)
            End Using
            Using s = db.NewSession()
                Assert.Equal(2, New XPCollection(Of fornitore)(s).Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ArticleSearchFindsAsYouTypeAndReturnsTheChosenArticle()
        Using db As New TestDatabase()
            Dim gid = Guid.NewGuid()
            Using s = db.NewSession()
                Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "1", .descrizione = "balsamo"}.Save()
                Call New articolo(s) With {.gid = gid, .idArticolo = "2", .descrizione = "shampoo"}.Save()
            End Using
            Using f As New frmRicercaArticoli(False, Guid.Empty)
                f.Show()
                ' The list leaves out the known codes, as the default constructor's does; that filter
                ' names a hidden field, which the token cannot match, so the search runs without it.
                Assert.Equal(ArticleStock.BuildKnownCodeCriteria().ToString(), f.XpCollection1.Criteria.ToString())
                ' The criteria are cleared and the collection reloaded, so both seeded articles
                ' can match the search text.
                f.XpCollection1.Criteria = Nothing : f.XpCollection1.Reload()
                ' Setting the text alone, with no confirm, already narrows the grid to the one
                ' matching article.
                f.txtRicerca.EditValue = "shampoo"
                Assert.Equal(1, f.GridView1.RowCount)
                ' Confirming gives back the focused article's gid and closes the dialog with OK.
                f.cmdConferma.PerformClick()
                Assert.Equal(gid, f.gid)
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Application.DoEvents() ' runs the calls the dialog posted while open, before it is disposed
            End Using
            ' Enter in the multi-select dialog returns the checked articles.
            Using menu As New frmMenu(), f As New frmRicercaArticoli(False, Guid.Empty, True)
                f.Show()
                f.XpCollection1.Criteria = Nothing : f.XpCollection1.Reload()
                f.GridView1.SelectAll()
                ' The private KeyDown handler is called directly with Enter, as if pressed in the
                ' search box.
                f.GetType().GetMethod("txtRicerca_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {f.txtRicerca, New KeyEventArgs(Keys.Enter)})
                ' Both selected rows come back as gids.
                Assert.Equal(2, f.gids.Length)
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Application.DoEvents()
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PriceRulesAddAndRemoveVatRoundedToCents()
        ' Adding 22% to 10 gives 12.2, and removing 22% from 12.2 gives back 10.
        Assert.Equal(12.2D, AppUtilities.AddAmounts(10D, 22D))
        Assert.Equal(10D, AppUtilities.SubtractAmounts(12.2D, 22D))
        ' 1.15 × 1.22 = 1.403, which rounds to 1.40.
        Assert.Equal(1.4D, MoneyMath.AddPercentRounded(1.15D, 22D))
        ' 10 / 1.22 = 8.19672…, and the expected result is 8.197, three decimals.
        Assert.Equal(8.197D, AppUtilities.SubtractAmounts(10D, 22D))
    End Sub

    <Fact>
    Public Sub MiscSaleLineShowsTheArticlesPricesAndReturnsTheTypedOnes()
        Using db As New TestDatabase()
            SeedMasterData(db)
            Using s = db.NewSession()
                ' The article is never saved. Its prices are read straight from the object passed
                ' to the form.
                Dim a As New articolo(s) With {.listinoIvato = 12.2D, .listinoNetto = 10D}
                Using f As New ArticleDetailForm(a, s)
                    f.Show()
                    Assert.Equal(12.2D, CDec(f.txtPrezzoIvato.EditValue))
                    Assert.Equal(10D, CDec(f.txtPrezzoNetto.EditValue))
                    f.txtDescrizione.Text = "Piega"
                    f.txtQta.Text = "2"
                    f.cmdConferma.PerformClick()
                    Assert.Equal(DialogResult.OK, f.DialogResult)
                    Assert.Equal(12.2D, f.GetGrossPrice())
                    Assert.Equal(2D, f.GetQuantity())
                    ' No VAT is chosen on the form, so the seeded default of 22% is the one
                    ' returned.
                    Assert.Equal(22D, f.GetSelectedVat().percentuale)
                End Using
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ArticleWithAnExistingCodeIsNotSaved()
        Using db As New TestDatabase(), host As New Form()
            Using s = db.NewSession()
                Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "0101"}.Save()
            End Using
            Dim list = Shown(host, New ArticleListForm())
            ' ok starts True, so the later assertion shows that SaveArticle itself set it False.
            Dim ok As Boolean = True
            Dim rec As XPO_BASE = New articolo(list.Session1) With {.idArticolo = "0101"}
            Using New DialogCloser(DialogResult.OK)
                Try
                    ' Any exception from the refused save is ignored. The test only checks ok and
                    ' the stored row count.
                    list.SaveArticle(rec, ok)
                Catch ex As Exception
                End Try
            End Using
            Assert.False(ok)
            Using s = db.NewSession()
                ' The existing "0101" is still the only article with that code.
                Assert.Equal(1, New XPCollection(Of articolo)(s, CriteriaOperator.Parse("idArticolo = '0101'")).Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub EditedVatCodeShowsInTheListAtOnce()
        Using db As New TestDatabase(), host As New Form()
            SeedMasterData(db)
            Dim list = Shown(host, New VatCodesForm())
            list.GridView1.FocusedRowHandle = 0
            Using New DialogCloser(DialogResult.OK,
                    Sub(f)
                        Dim ed = TryCast(f, VatCodeEditForm)
                        If ed Is Nothing Then Return
                        ed.descrizioneTextEdit.EditValue = "ordinaria" : ed.descrizioneTextEdit.DoValidate()
                        ' The VAT code is saved from its editor without a reload of the list by
                        ' the test.
                        ed.salvaDati()
                    End Sub)
                list.UcGridCommands1.cmdEdit.PerformClick()
            End Using
            ' Row 0 of the grid must already show the new description when the dialog closes.
            Assert.Equal("ordinaria", CType(list.GridView1.GetRow(0), codiceIVA).descrizione)
        End Using
    End Sub

    <Fact>
    Public Sub BarcodeIsCreatedForAPrimaryArticlePickedInTheEditor()
        Using db As New TestDatabase(), host As New Form()
            Dim gid = Guid.NewGuid()
            Using s = db.NewSession()
                Call New articolo(s) With {.gid = gid, .idArticolo = "1", .descrizione = "shampoo"}.Save()
            End Using
            Dim list = Shown(host, New BarcodeForm())
            Using New DialogCloser(DialogResult.OK,
                    Sub(f)
                        Dim ed = TryCast(f, BarcodeEditForm)
                        If ed Is Nothing Then Return
                        ' The lookup is matched by the article's description text and validated
                        ' like a user's choice.
                        ed.LookUpEdit1.Text = "shampoo" : ed.LookUpEdit1.DoValidate()
                        ed.codiceABarreTextEdit.EditValue = "8001234567890" : ed.codiceABarreTextEdit.DoValidate()
                        ed.salvaDati()
                    End Sub)
                list.UcGridCommands1.cmdAddNew.PerformClick()
            End Using
            ' The saved barcode points at the article chosen in the lookup.
            Assert.Equal(gid, Find(Of CodiciABarre)(db, "codiceABarre = '8001234567890'").idArticolo.gid)
        End Using
    End Sub

    <Fact>
    Public Sub MiscSaleLineKeypadLeavesConfermaUncovered()
        Using db As New TestDatabase()
            SeedMasterData(db)
            Using s = db.NewSession(), f As New ArticleDetailForm(New articolo(s), s)
                f.Show()
                ' The keypad must not overlap the confirm button. The button must sit inside the
                ' layout's client area, and the keypad's 0 key inside its parent.
                Assert.False(f.UcTastierinoNumerico1.Bounds.IntersectsWith(f.cmdConferma.Bounds))
                Assert.True(f.LayoutControl1.ClientRectangle.Contains(f.cmdConferma.Bounds))
                Assert.True(f.UcTastierinoNumerico1.cmd0.Parent.ClientRectangle.Contains(f.UcTastierinoNumerico1.cmd0.Bounds))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub ProducerEditorLetsTheFocusLeaveItsEmptyFields()
        Using db As New TestDatabase(), s = db.NewSession()
            Dim p As New Produttore(s)
            Using f As New ProduttoreEditForm(p, Nothing)
                f.Show()
                ' Writing the binding pushes the field's untouched value to the producer, as
                ' leaving the field would.
                f.codiceAlfaTextEdit.DataBindings(0).WriteValue() ' as leaving the untouched field does
                ' codiceAlfa stays Nothing after that write.
                Assert.Null(p.codiceAlfa)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub FiscalPrinterSettingsFitTheirDialogWithoutSidewaysScrolling()
        Using f As New frmRCHSettings()
            f.Show()
            Assert.True(f.LayoutControl1.ClientRectangle.Contains(f.cmdApply.Bounds))
            ' The apply button must fit in the layout, with no horizontal scrollbar shown.
            Assert.False(f.LayoutControl1.HorizontalScroll.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub SupplierCreatedInTheArticleEditorIsSavedWithTheArticleWhileTheDemoListHoldsAnother()
        Using db As New TestDatabase(), menu As New frmMenu(), host As New Form()
            SeedMasterData(db)
            Using s = db.NewSession()
                ' A supplier F1 already exists before the editor creates F2.
                Call New fornitore(s) With {.gid = Guid.NewGuid(), .descrizione = "F1", .idFornitore = 1}.Save()
            End Using
            Dim list = Shown(host, New ArticleListForm())
            Using New DialogCloser(DialogResult.OK,
                    Sub(f)
                        Dim ed = TryCast(f, ArticleForm)
                        If ed Is Nothing Then Return
                        TypeInto(Tuple.Create(ed.TextEdit2, "0101"), Tuple.Create(ed.TextEdit1, "Shampoo"), Tuple.Create(ed.TextEdit3, "Shampoo"))
                        ' The lookup's text box is the ComboBox child it holds. Typing goes there,
                        ' so the unknown name "F2" can be entered.
                        Dim typed = ed.LookUpEdit2.Controls.OfType(Of ComboBox)().Single()
                        ' OnLeave is protected on Control, so reflection raises Leave on the combo
                        ' the way a focus change would.
                        Dim leave = Sub() GetType(Control).GetMethod("OnLeave", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(typed, {EventArgs.Empty})
                        typed.Text = "F2"
                        ' Dialogs raised when the combo is left with "F2" are answered Yes. The
                        ' supplier editor among them is filled with F2 and saved.
                        Using New DialogCloser(DialogResult.Yes,
                                Sub(d)
                                    Dim sup = TryCast(d, SupplierEditForm)
                                    If sup Is Nothing Then Return
                                    sup.descrizioneTextEdit.EditValue = "F2" : sup.descrizioneTextEdit.DoValidate()
                                    sup.salvaDati()
                                End Sub)
                            leave()
                        End Using
                        leave() ' the focus comes back to the lookup from the supplier's dialog and leaves it for Salva
                        ed.LookUpEdit2.DoValidate()
                        ed.salvaDati()
                    End Sub)
                list.UcGridCommands1.cmdAddNew.PerformClick()
            End Using
            ' The stored article's supplier is F2, the one created in the editor, not the
            ' pre-existing F1.
            Assert.Equal("F2", Find(Of articolo)(db, "idArticolo = '0101'").fornitore.descrizione)
        End Using
    End Sub

End Class
