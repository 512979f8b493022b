' Shows modified article records in a grid, grouped by description with the gid column hidden,
' loaded either from an XPO collection or from a plain list. The import button walks the
' collection given to LoadArticles and copies description and price values onto the stored
' articolo records through one unit of work. It commits in batches, then closes the form with an
' OK result.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports synoTro.memMaps
Imports synoTro.dradeTor

Public Class frmArticoliModificati

    Private ArtModCode As Integer

    Private ArtModDesc As String

    Private ArtMods As XPCollection(Of modArt)

    Private ArtModsList As Generic.List(Of modArt)

    Private _RefreshArt As Boolean = True

    Private Sub frmArticoliModificati_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.GridControl1.ForceInitialize()

        Me.GridView1.Columns("gid").Visible = False

    End Sub

    ''' <summary>
    ''' Keeps the collection in ArtMods because the import step iterates that field rather than the
    ''' grid's data source.
    ''' </summary>
    Friend Sub LoadArticles(ByVal mods As XPCollection(Of modArt))
        Try
            Me.ArtMods = mods

            Me.GridControl1.DataSource = mods

            Me.Text = "Articoli Modificati"

        Catch ex As Exception

        End Try

        GridViewLoaded()

    End Sub
    Friend Sub LoadArticleList(ByVal mods As Generic.List(Of modArt))

        Me.GridControl1.DataSource = mods
        Me.Text = "Articoli In Manutenzione"
        _RefreshArt = False

        GridViewLoaded()

    End Sub

    ''' <summary>
    ''' ForceInitialize builds the grid columns from the data source so they can be looked up by
    ''' name; an error here, such as a missing gid or descrizione column, is caught and shown as a
    ''' message instead.
    ''' </summary>
    Private Sub GridViewLoaded()
        Try
            Me.GridControl1.ForceInitialize()

            Me.GridView1.Columns("gid").Visible = False
            ' Group index 0 makes description the top grouping level, and expanding all groups
            ' keeps every row visible.
            Me.GridView1.Columns("descrizione").GroupIndex = 0
            Me.GridView1.ExpandAllGroups()

        Catch ex As Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Si è verificato un errore durante il Caricoamento degli articoli." & vbCrLf & _
                               vbCrLf & "Contattare l'Assistenza.", "ERRORE", MessageBoxButtons.OK, MessageBoxIcon.Error)

            Exit Sub
        End Try
    End Sub

    Private Sub GridView1_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles GridView1.KeyDown

        If e.KeyCode <> Keys.Delete Then Exit Sub

        ' Delete on a group row deletes the focused group after confirmation; on a data row it
        ' only shows a hint.
        If Me.GridView1.IsGroupRow(Me.GridView1.FocusedRowHandle) Then
            If DevExpress.XtraEditors.XtraMessageBox.Show("Confermare eliminazione del gruppo?", "Elimina?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Me.GridView1.DeleteRow(Me.GridView1.FocusedRowHandle)
            End If
        Else
            DevExpress.XtraEditors.XtraMessageBox.Show("Per eliminare un intero gruppo selezionare eliminazione gruppo.")
        End If
    End Sub

    Private Sub cmdImporta_Click(sender As System.Object, e As System.EventArgs) Handles cmdImporta.Click

        Startup.GetMainMenu().ShowWaitForm()
        Startup.GetMainMenu().SetWaitCaption("Aggiornamento articoli in corso...")

        ' One unit of work serves the whole loop, with each modArt matched to its articolo by gid.
        Using S1 As New UnitOfWork
            Dim mod_ As Boolean = False
            Dim count As Integer = 0, cMax As Integer = Me.ArtMods.Count
            For Each art In Me.ArtMods
                Dim a As articolo = S1.GetObjectByKey(Of articolo)(art.gid)
                If Not a Is Nothing Then
                    ' With the option unchecked, the description is always copied and the record
                    ' is marked changed, even when the text is the same.
                    If Me.chkSoloListino.Checked = False Then
                        a.descrizione = art.descrizione
                        mod_ = True
                    End If
                    ' Only the net price decides a price change; the VAT-inclusive price is copied
                    ' with it.
                    If a.listinoNetto <> art.listino Then
                        a.listinoNetto = art.listino
                        a.listinoIvato = art.listinoIvato
                        mod_ = True
                    End If
                    If mod_ = True Then
                        a.dataUltimaModifica = Date.Now
                        a.Save()
                    End If
                    count += 1
                    mod_ = False
                    ' Only found articles are counted, so 250 found articles commit at 100 and
                    ' 200, and the final commit writes the last 50.
                    If count Mod 100 = 0 Then S1.CommitChanges()
                Else

                    ' Articles not found are skipped and do not advance the progress count.
                    If AppConfiguration.IsTestMode() Then System.Diagnostics.Debugger.Break()

                End If

                Startup.GetMainMenu().SetWaitDescription(String.Format("Aggiornamento articoli in corso...{0} di {1}", count, cMax))

            Next

            S1.CommitChanges()
        End Using

        Startup.GetMainMenu().CloseWaitForm()
        Me.ArtMods.Filter = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

    ''' <summary>
    ''' Rounds a price to a 5-cent step. For 1.21, up gives 24.2 ceiled to 25, divided by 20, so
    ''' 1.25. For 1.24, down gives 124 \ 5 = 24, divided by 20, so 1.20. Nearest rounds the quotient
    ''' by 0.05 in Double, with halves going away from zero.
    ''' </summary>
    Private Function gry(ByVal prezzo As Decimal, ByVal rou As MoneyMath.RoundingMode) As Decimal
        Select Case rou
            Case MoneyMath.RoundingMode.None
                Return prezzo
            Case MoneyMath.RoundingMode.UpToFiveCents
                'get 0,05 euro
                Return Math.Ceiling(prezzo * 20) / 20
            Case MoneyMath.RoundingMode.NearestFiveCents
                Return Math.Round(Convert.ToDouble(prezzo) / 0.05, MidpointRounding.AwayFromZero) * 0.05
            Case MoneyMath.RoundingMode.DownToFiveCents
                Return Convert.ToInt64(prezzo * 100) \ 5 / 20
        End Select
    End Function

    Private Sub SimpleButton1_Click(sender As System.Object, e As System.EventArgs) Handles SimpleButton1.Click
        ' Opens the ribbon print preview only when the grid reports printing as available.
        If Me.GridControl1.IsPrintingAvailable Then

            Me.GridControl1.ShowRibbonPrintPreview()
        End If
    End Sub
End Class
