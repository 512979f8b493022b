Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public Class DataLayerTests

    <Fact>
    Public Sub SeedingMovementTypesWritesTheFileOnceAndASecondRunAddsNone()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                FidelityTypeSeeder.SeedMovementTypes(s)
            End Using
            Dim first As Integer
            Using s = db.NewSession()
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

    <Fact>
    Public Sub CounterHandsOutIncreasingNumbersThatANewCounterContinues()
        Using db As New TestDatabase()
            Using c As New ConstantCounter(db.Layer, "n", "numbers", Guid.Empty)
                Assert.Equal(1, c.Increment(False))
                Assert.Equal(2, c.Increment(False))
                c.Commit()
            End Using
            Using c As New ConstantCounter(db.Layer, "n", "numbers", Guid.Empty)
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
                Dim a As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .movimentaMagazzino = True}
                Dim b As New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "B1", .movimentaMagazzino = False}
                gid = a.gid
                ArticleStock.AdjustStock(a, 5D, True)
                ArticleStock.AdjustStock(a, 2D, False)
                ArticleStock.ApplyStockMovement(a, 3D, True, True)
                ArticleStock.AdjustStock(b, 4D, True)
                Assert.Equal(0D, b.carico)
            End Using
            Using s = db.NewSession()
                Dim a = s.GetObjectByKey(Of articolo)(gid)
                Assert.Equal(8D, a.carico)
                Assert.Equal(2D, a.scarico)
                Assert.Equal(3D, a.scortaMinima)
            End Using
        End Using
    End Sub

End Class
