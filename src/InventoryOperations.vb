' Builds and applies stock-count records through XPO. CreateInventoryRecords fills inventario rows
' from articolo data, optionally limited to one producer, and seeds each counted value with the
' computed stock. ReconcileStock later reads every inventario row and passes the difference
' between counted and current stock to ArticleStock.AdjustStock. Both open the main menu's wait
' form before the work, close it in Finally, and commit their unit of work in batches of 100 plus
' once at the end. ExecuteSchemaScript runs a single SQL statement on a new session.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports synoTro.dradeTor

#Region "DRADETOR"
''' <summary>
''' metodi di utility per la gestione del db
''' </summary>
Partial Public NotInheritable Class InventoryOperations

    ''' <summary>
    ''' Chooses the article filter in CreateInventoryRecords: All leaves the criteria Nothing, so
    ''' every articolo is read, and Producer filters by the Produttore whose key is gid.
    ''' </summary>
    Public Enum InventoryMode
        All
        Producer
    End Enum

    Public Shared Sub CreateInventoryRecords(ByVal mode As InventoryMode, ByVal gid As Nullable(Of Guid))
        Using uow As New UnitOfWork

            Dim criteria As CriteriaOperator = Nothing
            If mode = InventoryMode.Producer Then
                criteria = CriteriaOperator.Parse(StringDecoder.GetString(1379138272), uow.GetObjectByKey(Of Produttore)(gid))
            End If

            Startup.GetMainMenu().ShowWaitForm()
            Startup.GetMainMenu().SetWaitCaption(StringDecoder.GetString(1379138293))

            Try
                Using mCollection As XPCollection(Of articolo) = New XPCollection(Of articolo)(uow, criteria)
                    Dim cnt As Integer = mCollection.Count
                    Dim pos As Integer = 0

                    For Each art As articolo In mCollection
                        ' Articles that do not move stock, and codes that ArticleStock already
                        ' knows, get no inventario row and do not advance pos.
                        If art.movimentaMagazzino = False Then
                            Continue For
                        End If

                        If ArticleStock.IsKnownCode(art.idArticolo) = True Then
                            Continue For
                        End If

                        Dim inv As inventario = New inventario(uow)
                        inv.gid = Guid.NewGuid
                        inv.gidArticolo = art
                        inv.idArticolo = art.idArticolo
                        inv.idProduttore = art.produttore
                        inv.descrizione = art.descrizione
                        ' Computed stock is load plus stored quantity minus unload. For example,
                        ' carico 50, giacenza 10 and scarico 20 give esi 40. correzione starts at
                        ' the same figure, so a row nobody edits keeps it.
                        inv.esi = art.carico + art.giacenza - art.scarico
                        inv.correzione = inv.esi
                        inv.Save()

                        ' The check runs before pos is incremented, so it commits after the 1st,
                        ' 101st, 201st created record, and the final CommitChanges saves the rest.
                        ' pos counts only created rows, while cnt counts every fetched article.
                        If pos Mod 100 = 0 Then
                            uow.CommitChanges()
                        End If
                        pos += 1
                        Startup.GetMainMenu().SetWaitDescription(String.Format(StringDecoder.GetString(1379138263), pos, cnt))
                    Next
                    uow.CommitChanges()
                End Using
            Catch ex As Exception
                ' Errors are reported rather than rethrown, and batches already committed stay in
                ' the database.
                Dim _err As New ErrorReporter(StringDecoder.GetString(1379138095), ex, StringDecoder.GetString(1379128200))
                _err.ShowErrorDialog(False)
            Finally
                Startup.GetMainMenu().CloseWaitForm()
            End Try
        End Using
    End Sub

    ''' <summary>
    ''' Runs the decoded SQL text on a new Session. Any database error propagates to the caller, and
    ''' the result is True whenever the statement returns.
    ''' </summary>
    Friend Shared Function ExecuteSchemaScript() As Boolean
        Using s As Session = New Session
            Dim sSQL As String = StringDecoder.GetString(1379138158)
            s.ExecuteNonQuery(sSQL)
        End Using

        Return True
    End Function

    Public Shared Function ReconcileStock() As Boolean
        ' A No answer is the only path that returns False. Errors inside the loop are reported and
        ' the function still returns True.
        If XtraMessageBox.Show(StringDecoder.GetString(1379138125), StringDecoder.GetString(1379139006), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.No Then
            Return False
        End If

        Startup.GetMainMenu().ShowWaitForm()
        Try
            Using _uow As New UnitOfWork
                Using collection As New XPCollection(Of inventario)(_uow)
                    Dim ccnt As Integer = collection.Count
                    Dim pos As Integer = 0
                    Dim affected As Integer = 0

                    For Each inv As inventario In collection
                        ' Only counts that differ from the current esistenza are written to stock, as a
                        ' load of the difference (negative when the count is lower).
                        If inv.gidArticolo.esistenza <> inv.correzione Then
                            ' For example, esistenza 12 and correzione 9 pass -3, and correzione
                            ' 15 passes +3.
                            ArticleStock.AdjustStock(inv.gidArticolo, inv.correzione - inv.gidArticolo.esistenza, True)
                            affected += 1
                        End If
                        pos += 1
                        Startup.GetMainMenu().SetWaitDescription(String.Format(StringDecoder.GetString(1379138263), pos, ccnt))

                        ' The test uses affected, not pos, so it also holds while affected is
                        ' still 0, not just at every 100th adjustment.
                        If affected Mod 100 = 0 Then
                            _uow.CommitChanges()
                        End If
                    Next
                    _uow.CommitChanges()
                End Using
            End Using
        Catch ex As Exception
            Dim _err As New ErrorReporter(StringDecoder.GetString(1379138968), ex, StringDecoder.GetString(1379128200))
            _err.ShowErrorDialog(False)
        Finally
            Startup.GetMainMenu().CloseWaitForm()
        End Try

        Return True
    End Function
End Class
#End Region
