Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports synoTro.dradeTor

Public Class DataLayerTests

    ''' <summary>
    ''' Three sessions in turn: the first seeds, the second counts the rows and seeds again, and the
    ''' third checks. The count must be above zero and unchanged, so a repeated seed adds no rows.
    ''' The key from GetPrimaryTypeKey must also name a stored type.
    ''' </summary>
    <Fact>
    Public Sub SeedingMovementTypesWritesTheFileOnceAndASecondRunAddsNone()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                FidelityTypeSeeder.SeedMovementTypes(s)
            End Using
            Dim first As Integer
            Using s = db.NewSession()
                ' The count is taken before the second seed, in the same session that then seeds
                ' again.
                first = New XPCollection(Of fidelityTipiMovimento)(s).Count
                FidelityTypeSeeder.SeedMovementTypes(s)
            End Using
            Using s = db.NewSession()
                Assert.True(first > 0)
                Assert.Equal(first, New XPCollection(Of fidelityTipiMovimento)(s).Count)
                Assert.NotNull(s.GetObjectByKey(Of fidelityTipiMovimento)(FidelityTypeSeeder.GetPrimaryTypeKey()))
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Two increments give 1 and 2. After Commit, a new counter over the same layer and names reads
    ''' 2 without advancing and then gives 3, so the committed value carries over to later
    ''' instances.
    ''' </summary>
    <Fact>
    Public Sub CounterHandsOutIncreasingNumbersThatANewCounterContinues()
        Using db As New TestDatabase()
            Using c As New ConstantCounter(db.Layer, "n", "numbers", Guid.Empty)
                Assert.Equal(1, c.Increment(False))
                Assert.Equal(2, c.Increment(False))
                c.Commit()
            End Using
            Using c As New ConstantCounter(db.Layer, "n", "numbers", Guid.Empty)
                ' ReadValue returns the current value without moving it, unlike Increment.
                Assert.Equal(2, c.ReadValue(False))
                Assert.Equal(3, c.Increment(False))
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub StockMovementLoadsOrUnloadsOnlyArticlesThatMoveStock()
        Using db As New TestDatabase()
            Dim gid As Guid
            Using s = db.NewSession()
                ' Article b does not move stock, so the load adjustment below must leave its
                ' carico at 0.
                Dim a As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .movimentaMagazzino = True}
                Dim b As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "B1", .movimentaMagazzino = False}
                gid = a.gid
                ' Trace for a: load 5, unload 2, then ApplyStockMovement loads 3 more. That gives
                ' carico 5+3=8 and scarico 2. With its last argument True, the expected
                ' scortaMinima also becomes 3.
                ArticleStock.AdjustStock(a, 5D, True)
                ArticleStock.AdjustStock(a, 2D, False)
                ArticleStock.ApplyStockMovement(a, 3D, True, True)
                ArticleStock.AdjustStock(b, 4D, True)
                Assert.Equal(0D, b.carico)
            End Using
            ' Article a is never saved explicitly, yet a new session finds it with those totals,
            ' so the stock calls themselves store the article.
            Using s = db.NewSession()
                Dim a = s.GetObjectByKey(Of articolo)(gid)
                Assert.Equal(8D, a.carico)
                Assert.Equal(2D, a.scarico)
                Assert.Equal(3D, a.scortaMinima)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub SupplierOrderCriterionListsTheSuppliersArticlesInStockOrWithoutOneTheUncodedOnes()
        ' Seed and WithTempAppData come from StockAndOrdersTests. The grid follows the supplier
        ' lookup: with the seeded supplier it holds only A1, and with the lookup cleared it holds
        ' only C1.
        StockAndOrdersTests.WithTempAppData(
            Sub()
                Using db As New TestDatabase()
                    Dim supplier = StockAndOrdersTests.Seed(db)
                    Using ctl As New ArticleOrderControl()
                        ctl.lueFornitore.EditValue = supplier
                        Assert.Equal("A1", CType(ctl.grdArticoli.GetRow(0), articolo).idArticolo)
                        Assert.Equal(1, ctl.grdArticoli.RowCount)
                        ctl.lueFornitore.EditValue = Nothing
                        Assert.Equal("C1", CType(ctl.grdArticoli.GetRow(0), articolo).idArticolo)
                        Assert.Equal(1, ctl.grdArticoli.RowCount)
                    End Using
                End Using
            End Sub)
    End Sub

    <Fact>
    Public Sub ArticleEditInANestedUnitOfWorkIsStoredOnSaveAndLeavesNothingOnCancel()
        ' The article list is hosted in a shown form so its grid and command buttons are live
        ' while the editor opens modally.
        Using db As New TestDatabase(), host As New Form()
            Using s = db.NewSession()
                Dim vat As New codiceIVA(s) With {.gid = Guid.NewGuid(), .percentuale = 22D}
                Dim dept As New repartoCassa(s) With {.gid = Guid.NewGuid(), .descrizione = "R1"}
                Call New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "1", .descrizione = "prima", .descrizioneCassa = "prima", .codiceIVA = vat, .repartoCassa = dept}.Save()
            End Using
            Dim list As New ArticleListForm()
            host.Controls.Add(list)
            host.Show()
            ' Cancel runs first, so its round can check that "prima" survives before the save
            ' round replaces it.
            For Each save In {False, True}
                list.GridView1.FocusedRowHandle = 0
                ' The closer acts only on the ArticleForm. DoValidate pushes the typed text into
                ' the edited article before the window closes, so a cancelled round really had a
                ' change to discard. On a save, salvaDati stores it before OK closes the window.
                Using New DialogCloser(If(save, DialogResult.OK, DialogResult.Cancel),
                        Sub(f)
                            Dim ed = TryCast(f, ArticleForm)
                            If ed Is Nothing Then Return
                            ed.TextEdit1.EditValue = If(save, "salvata", "annullata")
                            ed.TextEdit1.DoValidate()
                            If save Then ed.salvaDati()
                        End Sub)
                    list.UcGridCommands1.cmdEdit.PerformClick()
                End Using
                Using s = db.NewSession()
                    ' A fresh session reads the database, so a cancelled edit must leave no trace
                    ' there.
                    Assert.Equal(If(save, "salvata", "prima"), New XPCollection(Of articolo)(s).Single().descrizione)
                End Using
                ' The list's own row object must agree with the database after both rounds, so the
                ' cancelled edit did not leak into it either.
                Assert.Equal(If(save, "salvata", "prima"), CType(list.GridView1.GetRow(0), articolo).descrizione)
            Next
        End Using
    End Sub

End Class
