Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public Class StockAndOrdersTests

    ' A supplier with one article below its minimum stock, one sold out, and an article of no supplier.
    Friend Shared Function Seed(db As TestDatabase) As Guid
        ' Both articles with a supplier point at the same supplier object and are saved in this
        ' one session; only the supplier's gid is returned, so callers read it back through their
        ' own sessions. A1's figures give a suggested order of 5: minimum 10 less stock 4 + 3 − 2
        ' = 5.
        Using s = db.NewSession()
            Dim f As New fornitore(s) With {.gid = Guid.NewGuid(), .idFornitore = 1, .descrizione = "F1"}
            f.Save()
            Dim a As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .descrizione = "uno", .fornitore = f, .codiceFornitore = "X1", .scortaMinima = 10D, .giacenza = 4D, .carico = 3D, .scarico = 2D}
            a.Save()
            Dim b As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "B1", .descrizione = "esaurito", .fornitore = f, .esaurito = Date.Today}
            b.Save()
            Dim c As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "C1", .descrizione = "altro"}
            c.Save()
            Return f.gid
        End Using
    End Function

    ' Runs body with the user's application-data folder in a temp folder: the order screens keep a local store there.
    Friend Shared Sub WithTempAppData(body As Action)
        ' The previous value is kept so it can be put back afterwards; if it was unset this is
        ' Nothing, and setting Nothing removes the variable again.
        Dim xdg = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        ' A new Guid per call gives each run its own folder, so no test sees a local store left by
        ' another.
        Dim appData = Path.Combine(Path.GetTempPath(), "synoTro-appdata-" & Guid.NewGuid().ToString("N"))
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", appData)
        Try
            body()
        Finally
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", xdg)
            ' Deleting is best effort: the folder may never have been created, and a failure here
            ' must not replace an exception thrown by body.
            Try : Directory.Delete(appData, True) : Catch : End Try
        End Try
    End Sub

    <Fact>
    Public Sub SupplierOrderWithSuggestedQuantityRaisesOrderedStockAndDeletingTheOrderLowersIt()
        ' The order screens write to the local store, so the whole test runs inside the temporary
        ' application-data folder.
        WithTempAppData(
            Sub()
            Using db As New TestDatabase(), menu As New frmMenu(), host As New Form()
                Dim supplier = Seed(db)
                Dim ctl As New ArticleOrderControl()
                host.Controls.Add(ctl)
                host.Show()
                ' Picking the supplier fills the article grid; row 0 is then focused so the
                ' suggested-quantity button acts on it.
                ctl.lueFornitore.EditValue = supplier
                ctl.grdArticoli.FocusedRowHandle = 0
                ctl.cmdOrdinaQtaConsigliata.PerformClick()
                ' The DialogCloser answers the confirmation prompt with Yes, so PerformClick
                ' returns instead of waiting on a modal dialog.
                Using New DialogCloser(DialogResult.Yes)
                    ctl.cmdConfermaOrdine.PerformClick()
                End Using
                ' A fresh session reads the saved rows from the store rather than objects cached
                ' by the control's session.
                Using s = db.NewSession()
                    Dim order = New XPCollection(Of ordineTes)(s).Single()
                    Assert.Equal(supplier, order.fornitore.gid)
                    ' The single line carries the suggested 5 from Seed, and A1's ordinato rises
                    ' by the same 5.
                    Assert.Equal(5D, order.ordineRighe.Single().qtaOrdinata)
                    Assert.Equal(5D, s.FindObject(Of articolo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("idArticolo = 'A1'")).ordinato)
                End Using
                ' Deleting the order through the order list must undo its effect on stock, so
                ' ordinato drops from 5 back to 0.
                Dim orders As New OrderDetailView()
                host.Controls.Add(orders)
                orders.Execute()
                orders.GridView1.FocusedRowHandle = 0
                Using New DialogCloser(DialogResult.Yes)
                    orders.cmdEliminaOrdine.PerformClick()
                End Using
                Using s = db.NewSession()
                    Assert.Empty(New XPCollection(Of ordineTes)(s))
                    Assert.Equal(0D, s.FindObject(Of articolo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("idArticolo = 'A1'")).ordinato)
                End Using
            End Using
            End Sub)
    End Sub

    Private Shared Function NewArticle(s As Session, code As String, giacenza As Decimal) As articolo
        ' movimentaMagazzino is set and giacenza is the opening stock; the article is saved in the
        ' caller's session, which the caller disposes.
        Dim a As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = code, .descrizione = code, .movimentaMagazzino = True, .giacenza = giacenza}
        a.Save()
        Return a
    End Function

    Private Shared Function Stored(db As TestDatabase, code As String) As articolo
        Using s = db.NewSession()
            ' The criterion takes the code as a parameter. The object is returned after its
            ' session is disposed, so callers only read its fields, and a missing code gives
            ' Nothing.
            Return s.FindObject(Of articolo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("idArticolo = ?", code))
        End Using
    End Function

    <Fact>
    Public Sub ClosingADeliveredOrderLoadsTheDeliveredStockAndReleasesTheOrderedQuantity()
        Using db As New TestDatabase(), host As New Form()
            Dim orderGid = Guid.NewGuid()
            Using s = db.NewSession()
                Dim a = NewArticle(s, "A1", 0D)
                ' Ordered 4 and delivered 3: closing must load only the 3 delivered and still
                ' clear the whole 4 from ordinato.
                a.ordinato = 4D
                a.Save()
                Dim o As New ordineTes(s) With {.gid = orderGid, .numOrdine = 1, .descrizione = "o1"}
                o.Save()
                Call New ordineRig(s) With {.gid = Guid.NewGuid(), .ordine = o, .articolo = a, .qtaOrdinata = 4D, .qtaConsegnata = 3D}.Save()
            End Using
            Dim ctl As New OrderDeliveryControl()
            host.Controls.Add(ctl)
            host.Show()
            ' Execute runs before the order is chosen so the order lookup already holds the seeded
            ' order when its gid is set.
            ctl.Execute()
            ctl.lueOrdini.EditValue = orderGid
            Using New DialogCloser(DialogResult.Yes)
                ctl.cmdChiudiOrdine.PerformClick()
            End Using
            Dim stock = Stored(db, "A1")
            ' carico follows the delivered 3, not the ordered 4, while ordinato goes to 0 rather
            ' than 4 − 3 = 1.
            Assert.Equal(3D, stock.carico)
            Assert.Equal(0D, stock.ordinato)
            Using s = db.NewSession()
                Assert.True(s.GetObjectByKey(Of ordineTes)(orderGid).chiuso)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StockLoadOutsideOrdersLoadsTheTypedQuantity()
        WithTempAppData(
            Sub()
                Using db As New TestDatabase(), host As New Form()
                    Dim gid As Guid
                    Using s = db.NewSession()
                        gid = NewArticle(s, "A1", 0D).gid
                    End Using
                    Dim ctl As New ExtraOrderLoadForm()
                    host.Controls.Add(ctl)
                    host.Show()
                    ctl.gleIdArticolo.EditValue = gid
                    ' The quantity is given as text, so the form has to turn "5" into the number 5
                    ' it books.
                    ctl.txtQta.EditValue = "5"
                    ctl.cmdCarica.PerformClick()
                    Assert.Equal(5D, Stored(db, "A1").carico)
                    ' The form's collection holds the one load just booked.
                    Assert.Equal(1, ctl.XpCollection1.Count)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub StockLevelChangeUnloadsTheDifferenceToTheNewLevel()
        Using db As New TestDatabase()
            Dim gid As Guid
            Using s = db.NewSession()
                ' Opening stock is 10, so moving to level 7 must book an unload of 10 − 7 = 3.
                gid = NewArticle(s, "A1", 10D).gid
            End Using
            Using f As New frmVariazioneEsistenza()
                f.Show()
                f.lueArticolo.EditValue = gid
                ' A mistyped level is refused with a message and books nothing.
                f.txtNuovaEsistenza.EditValue = "7a"
                Using closer As New DialogCloser(DialogResult.OK)
                    f.cmdApply.PerformClick()
                    ' Exactly one message box was shown and closed for the refused input.
                    Assert.Equal(1, closer.Seen.Count)
                End Using
                ' esistenza is still the opening 10, so the refused input booked nothing.
                Assert.Equal(10D, Stored(db, "A1").esistenza)
                f.txtNuovaEsistenza.EditValue = "7"
                ' No DialogCloser is active here, so this valid apply is expected to finish
                ' without a modal prompt.
                f.cmdApply.PerformClick()
                ' Pending window messages are processed before the form is disposed and the store
                ' is read back.
                Application.DoEvents()
            End Using
            Dim a = Stored(db, "A1")
            Assert.Equal(3D, a.scarico)
            Assert.Equal(7D, a.esistenza)
        End Using
    End Sub

    <Fact>
    Public Sub InventoryConfirmSetsStockToTheCount()
        WithTempAppData(
            Sub()
                Using db As New TestDatabase(), menu As New frmMenu()
                    Using s = db.NewSession()
                        Dim a = NewArticle(s, "A1", 5D)
                        ' A1's stock is 5 + 2 = 7, matching the esi of 7 on its inventory row; the
                        ' count of 4 must bring esistenza down to 4.
                        a.carico = 2D
                        a.Save()
                        Call New inventario(s) With {.gid = Guid.NewGuid(), .gidArticolo = a, .idArticolo = "A1", .esi = 7D, .correzione = 4D}.Save()
                        ' B1's count of 3 equals its stock of 3, so reconciling must leave it
                        ' unchanged and book no load.
                        Call New inventario(s) With {.gid = Guid.NewGuid(), .gidArticolo = NewArticle(s, "B1", 3D), .idArticolo = "B1", .esi = 3D, .correzione = 3D}.Save()
                    End Using
                    Using New DialogCloser(DialogResult.Yes)
                        ' The DialogCloser confirms the prompt with Yes, and ReconcileStock
                        ' reports True once it has applied the counts.
                        Assert.True(InventoryOperations.ReconcileStock())
                    End Using
                    Assert.Equal(4D, Stored(db, "A1").esistenza)
                    Assert.Equal(3D, Stored(db, "B1").esistenza)
                    Assert.Equal(0D, Stored(db, "B1").carico)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub RoundingModesMoveAmountsToFiveCents()
        Assert.Equal(1.02D, MoneyMath.ApplyRounding(1.02D, MoneyMath.RoundingMode.None))
        ' Nearest goes either way: 1.03 is 0.02 below 1.05 and moves up, while 1.02 is 0.02 above
        ' 1.00 and moves down.
        Assert.Equal(1.05D, MoneyMath.ApplyRounding(1.03D, MoneyMath.RoundingMode.NearestFiveCents))
        Assert.Equal(1D, MoneyMath.ApplyRounding(1.02D, MoneyMath.RoundingMode.NearestFiveCents))
        ' Up and Down always move in one direction, even from 1.01 or 1.04, which lie close to the
        ' other multiple.
        Assert.Equal(1.05D, MoneyMath.ApplyRounding(1.01D, MoneyMath.RoundingMode.UpToFiveCents))
        Assert.Equal(1D, MoneyMath.ApplyRounding(1.04D, MoneyMath.RoundingMode.DownToFiveCents))
        ' An amount that is already a multiple of five cents is left unchanged by UpToFiveCents.
        Assert.Equal(1.1D, MoneyMath.ApplyRounding(1.1D, MoneyMath.RoundingMode.UpToFiveCents))
    End Sub

    <Fact>
    Public Sub OrderFileNameHoldsNoCharacterAFileNameMayNotHave()
        Dim folder = AppConfiguration.GetBackupPath()
        ' The walk goes up to the nearest existing ancestor, so the finally block removes only
        ' folders that BuildOrderPath may have created.
        Dim created = folder
        Do While Not Directory.Exists(Path.GetDirectoryName(created))
            created = Path.GetDirectoryName(created)
        Loop
        Dim existed = Directory.Exists(folder)
        Try
            Using db As New TestDatabase(), s = db.NewSession()
                Dim p = OrderStorage.BuildOrderPath(New ordineTes(s) With {.numOrdine = 12, .dataCreazione = #3/4/2026 10:11:12 AM#})
                Assert.Equal(folder, Path.GetDirectoryName(p))
                Assert.Equal(".pdf", Path.GetExtension(p))
                ' ':', '\' and '/' are added because GetInvalidFileNameChars may list fewer
                ' characters on some platforms, and the creation date includes a time of day.
                Assert.True(Path.GetFileName(p).IndexOfAny(Path.GetInvalidFileNameChars().Concat({":"c, "\"c, "/"c}).ToArray()) < 0)
                ' The file name begins with the order number followed by a hyphen.
                Assert.StartsWith("12-", Path.GetFileName(p))
            End Using
        Finally
            ' If the backup folder existed before the test, nothing is deleted.
            If Not existed Then Directory.Delete(created, True)
        End Try
    End Sub

    <Fact>
    Public Sub PurchaseValuationTotalsStockTimesPurchasePrice()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                Dim a = NewArticle(s, "A1", 2D)
                a.prezzoAcquisto = 10D
                ' The valuation is 2 × 10 + 3 × 5.5 = 20 + 16.5 = 36.5.
                a.Save()
                Dim b = NewArticle(s, "B1", 3D)
                b.prezzoAcquisto = 5.5D
                b.Save()
            End Using
            Dim file = Path.Combine(Path.GetTempPath(), "synoTro-valuation-" & Guid.NewGuid().ToString("N") & ".txt")
            Try
                Using report As New PurchaseValueReport()
                    report.ExportToText(file)
                End Using
                Dim text = IO.File.ReadAllText(file)
                ' The total is matched as it is formatted as currency in the current culture, the
                ' same way the report text shows it.
                Assert.Contains(36.5D.ToString("c"), text)
            Finally
                IO.File.Delete(file)
            End Try
        End Using
    End Sub

    ' With no skipped position both labels share the first row; skipping all but the row's last position splits them.
    <Fact>
    Public Sub LabelReportsLeaveTheSkippedPositionsBlank()
        ' The label rows live in their own in-memory store, separate from TestDatabase, with the
        ' schema built from the assembly of stampaArticoli.
        Using mem As New SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore()), s As New Session(mem)
            s.UpdateSchema(GetType(synoTro.dati.stampaArticoli).Assembly)
            Dim labels = {"111", "222"}.Select(Function(c) New synoTro.dati.stampaArticoli(s) With {.idArticolo = c, .descrizione = "art " & c}).ToList()
            ' Each report factory is paired with its positions per row: 4 for rptBarCode and 3 for
            ' rptFrontalini.
            Dim reports As New Dictionary(Of Func(Of DevExpress.XtraReports.UI.XtraReport), Integer) From {{Function() New rptBarCode(labels), 4}, {Function() New rptFrontalini(labels), 3}}
            For Each kv In reports
                ' Skip 0 starts at the first position. Skip n − 1 puts label 111 at the row's last
                ' position, for example position 4 of 4, so label 222 wraps to the next row.
                For Each skip In {0, kv.Value - 1}
                    Dim file = Path.Combine(Path.GetTempPath(), "synoTro-labels-" & Guid.NewGuid().ToString("N") & ".txt")
                    ' Calling the factory builds a fresh report for each export, so no skip
                    ' setting carries over from the previous pass.
                    Using rpt = kv.Key()()
                        rpt.ReportPrintOptions.BlankDetailCount = skip
                        rpt.ExportToText(file)
                    End Using
                    ' Both labels on one text line means they were printed in the same row.
                    Dim together = IO.File.ReadAllLines(file).Any(Function(l) l.Contains("art 111") AndAlso l.Contains("art 222"))
                    IO.File.Delete(file)
                    Assert.Equal(skip = 0, together)
                Next
            Next
        End Using
    End Sub

    <Fact>
    Public Sub OrderPickedInTheDeliveryLookupIsDeliveredInFullAndClosed()
        Using db As New TestDatabase(), host As New Form()
            Dim orderGid = Guid.NewGuid()
            Using s = db.NewSession()
                Dim o As New ordineTes(s) With {.gid = orderGid, .numOrdine = 1, .descrizione = "o1"}
                o.Save()
                Call New ordineRig(s) With {.gid = Guid.NewGuid(), .ordine = o, .articolo = NewArticle(s, "A1", 0D), .qtaOrdinata = 4D}.Save()
            End Using
            Dim ctl As New OrderDeliveryControl()
            host.Controls.Add(ctl)
            host.Show()
            ctl.Execute()
            ' The order is picked by typing its description into the lookup rather than by setting
            ' its gid.
            ctl.lueOrdini.Text = "o1"
            ' This sets every line's delivered quantity to its ordered quantity, so closing loads
            ' the full 4.
            ctl.cmdOrdinatoConsegnato.PerformClick()
            Using New DialogCloser(DialogResult.Yes)
                ctl.cmdChiudiOrdine.PerformClick()
            End Using
            Assert.Equal(4D, Stored(db, "A1").carico)
            Using s = db.NewSession()
                Assert.True(s.GetObjectByKey(Of ordineTes)(orderGid).chiuso)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub OrderManagementShowsEachOrdersLineCount()
        WithTempAppData(
            Sub()
                Using db As New TestDatabase(), host As New Form()
                    Using s = db.NewSession()
                        Dim o As New ordineTes(s) With {.gid = Guid.NewGuid(), .numOrdine = 1, .descrizione = "o1"}
                        o.Save()
                        For Each code In {"A1", "B1"}
                            Call New ordineRig(s) With {.gid = Guid.NewGuid(), .ordine = o, .articolo = NewArticle(s, code, 0D), .qtaOrdinata = 1D}.Save()
                        Next
                    End Using
                    Dim orders As New OrderDetailView()
                    host.Controls.Add(orders)
                    host.Show()
                    orders.Execute()
                    orders.GridView1.FocusedRowHandle = 0
                    ' The grid's colFornitore column is expected to hold the order's line count,
                    ' 2, as text.
                    Assert.Equal("2", orders.GridView1.GetFocusedRowCellValue(orders.colFornitore))
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub OrderMailFormKeepsInviaClearOfTheText()
        Using db As New TestDatabase(), menu As New frmMenu(), f As New RichEditRibbonForm()
            f.Show()
            Dim send = f._sendButton, text = f._richEditControl
            ' The send button must not overlap the editor, and it must lie fully inside its
            ' parent's client area.
            Assert.False(send.Bounds.IntersectsWith(text.Bounds))
            Assert.True(send.Parent.ClientRectangle.Contains(send.Bounds))
        End Using
    End Sub

    <Fact>
    Public Sub InventorySearchBoxFindsAnArticleByItsBarcodeAndTheGridsFilterPanelTakesTheFilterOff()
        WithTempAppData(
            Sub()
                Using db As New TestDatabase(), menu As New frmMenu(), host As New Form()
                    Using s = db.NewSession()
                        NewArticle(s, "B1", 1D)
                        Call New CodiciABarre(s) With {.gid = Guid.NewGuid(), .codiceABarre = "8001234567890", .idArticolo = NewArticle(s, "A1", 2D)}.Save()
                    End Using
                    Dim inv As New InventoryView()
                    host.Controls.Add(inv)
                    host.Show()
                    inv.Execute()
                    ' Searching for the barcode finds A1 through its CodiciABarre row, so the grid
                    ' shrinks to that one inventory row.
                    inv.SearchControl1.EditValue = "8001234567890"
                    Assert.Equal(1, inv.GridView1.RowCount)
                    Assert.Equal("A1", CType(inv.GridView1.GetRow(0), inventario).idArticolo)
                    ' The only visible Button inside the grid control removes the filter, and both
                    ' articles show again.
                    MarketingAndFidelityTests.AllControls(inv.GridControl1).OfType(Of Button)().Single(Function(b) b.Visible).PerformClick()
                    Assert.Equal(2, inv.GridView1.RowCount)
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub StockLoadOutsideOrdersMovesFromThePickedArticleToTheTypedQuantity()
        WithTempAppData(
            Sub()
                Using db As New TestDatabase(), host As New Form()
                    Using s = db.NewSession()
                        Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .descrizione = "Crema mani 50 ml", .movimentaMagazzino = True}.Save()
                    End Using
                    Dim ctl As New ExtraOrderLoadForm()
                    host.Controls.Add(ctl)
                    host.Show()
                    ctl.gleIdArticolo.Focus()
                    ' Choosing index 0 selects the only article; DoEvents then lets the focus move
                    ' before the check.
                    ctl.gleIdArticolo.ItemIndex = 0
                    Application.DoEvents()
                    Assert.True(ctl.txtQta.ContainsFocus)
                    ' The quantity is given as a Decimal rather than as text.
                    ctl.txtQta.EditValue = 5D
                    ' The DialogCloser closes, with OK, the message that the load shows.
                    Using New DialogCloser(DialogResult.OK)
                        ctl.cmdCarica.PerformClick()
                    End Using
                    Assert.Equal(5D, Stored(db, "A1").carico)
                End Using
            End Sub)
    End Sub

End Class
