' Drives an inventory count screen. Execute creates inventory records when none exist, then
' reloads the grid's collections. The user narrows the grid through the filter dialog or by
' scanning a barcode into the search box, and can print the rows that match. Confirming reconciles
' stock and then runs the schema script. Abandoning runs only the script. Both return to the
' parent of the main menu's active content container.
Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public NotInheritable Class InventoryView
    Implements IRunnable

#Region "Events handlers"

    ''' <summary>
    ''' The lot id and expiry date columns are hidden and kept out of the customization form and the
    ''' expression editor, so users cannot bring them back or filter on them.
    ''' </summary>
    Private Sub InventoryView_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.colidLotto.Visible = False
        Me.colidLotto.OptionsColumn.ShowInCustomizationForm = False
        Me.colidLotto.OptionsColumn.ShowInExpressionEditor = False
        Me.coldataScadenza.Visible = False
        Me.coldataScadenza.OptionsColumn.ShowInCustomizationForm = False
        Me.coldataScadenza.OptionsColumn.ShowInExpressionEditor = False
    End Sub

    ''' <summary>
    ''' Navigation back happens only when ExecuteSchemaScript returns True, so a failed script
    ''' leaves the user on this view.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SimpleButton1.Click
        If XtraMessageBox.Show("Abbandonare la modifica corrente?", "Esci", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
            If InventoryOperations.ExecuteSchemaScript() Then
                Startup.GetMainMenu().GetWindowsUIView().ActivateContainer(Startup.GetMainMenu().GetWindowsUIView().ActiveContentContainer.Parent)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The schema script runs only after a successful reconciliation, and navigation follows
    ''' whatever the script returns.
    ''' </summary>
    Private Sub cmdConferma_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdConferma.Click
        If InventoryOperations.ReconcileStock() Then
            InventoryOperations.ExecuteSchemaScript()
            Startup.GetMainMenu().GetWindowsUIView().ActivateContainer(Startup.GetMainMenu().GetWindowsUIView().ActiveContentContainer.Parent)
        End If
    End Sub

    ''' <summary>
    ''' The report shares the grid's collection and gets its active filter as text, so the preview
    ''' shows the same rows as the grid, or all rows when no filter is set.
    ''' </summary>
    Private Sub PrintButton_Click(sender As Object, e As EventArgs) Handles cmdStampa.Click
        Using rpt As New InventoryReport
            rpt.DataSource = XpCollection1
            If GridView1.ActiveFilterCriteria IsNot Nothing Then
                rpt.FilterString = GridView1.ActiveFilterCriteria.ToString
            End If
            Using rptTool As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
                rptTool.ShowRibbonPreviewDialog()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' The dialog starts from the current grid filter. The new filter is applied only after OK and
    ''' a passing license check.
    ''' </summary>
    Private Sub cmdFilter_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdFilter.Click
        Using filtri As New frmBASE_Filter
            filtri.SetGridControl(Me.GridControl1)
            filtri.FilterControl1.FilterCriteria = Me.GridView1.ActiveFilterCriteria
            If filtri.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                Dim res As IsGenuineResult = IsGenuineResult.NotGenuine
                ' If IsGenuine throws, res keeps NotGenuine, which leads to the invalid-license
                ' message.
                Try
                    res = LicenseChecker.IsGenuine(20, 14, True, False)
                Catch ex As Exception

                End Try
                If GenuineChecker.IsAcceptedResult(res) Then
                    If GenuineChecker.IsDateExpired() Then
                        MessageBox.Show("Licenza scaduta.", "Errore Licenza", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                        Exit Sub
                    End If
                Else
                    MessageBox.Show("Licenza non valida.", "Errore Licenza", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
                    Exit Sub
                End If
                GridView1.ActiveFilterCriteria = filtri.FilterControl1.FilterCriteria
            End If
        End Using

    End Sub

    ''' <summary>
    ''' When the search text matches no grid rows, it is treated as a barcode. Exactly one matching
    ''' CodiciABarre record swaps the search for a filter on its article. Zero or several matches
    ''' leave the grid empty.
    ''' </summary>
    Private Sub GridView1_ColumnFilterChanged(ByVal sender As Object, ByVal e As EventArgs) _
        Handles GridView1.ColumnFilterChanged
        If Not String.IsNullOrEmpty(Me.SearchControl1.EditValue) AndAlso GridView1.RowCount = 0 Then
            Using Codici As XPCollection(Of synoTro.dradeTor.CodiciABarre) = New XPCollection(Of synoTro.dradeTor.CodiciABarre)(Session1, CriteriaOperator.Parse("codiceABarre = ?", SearchControl1.EditValue))
                If Codici.Count = 1 Then
                    ' The configured delay is saved, set to zero while the text is cleared, then
                    ' restored for later typing.
                    Dim ix As Integer = Me.SearchControl1.Properties.FindDelay
                    Me.SearchControl1.Properties.FindDelay = 0
                    Me.SearchControl1.EditValue = Nothing
                    GridView1.ActiveFilterCriteria = CriteriaOperator.Parse("[idArticolo] = ?", Codici(0).idArticolo.idArticolo)
                    Me.SearchControl1.Properties.FindDelay = ix
                End If
            End Using
        End If
    End Sub


#End Region

    ''' <summary>
    ''' An empty inventory is filled with every stock-tracked article when the view opens; an
    ''' inventory in progress is kept until it is confirmed or cancelled.
    ''' </summary>
    Public Sub Execute() Implements IRunnable.Execute
        Using inv As New XPCollection(Of synoTro.dradeTor.inventario)(Me.Session1)
            If inv.Count = 0 Then InventoryOperations.CreateInventoryRecords(InventoryOperations.InventoryMode.All, Nothing)
        End Using
        Me.GridControl1.BeginUpdate()
        Try
            ' Dropping the identity map makes the reloads fetch fresh objects, including records
            ' just created, rather than cached copies. EndUpdate runs in Finally, so the grid
            ' resumes painting even when a reload fails.
            Me.Session1.DropIdentityMap()
            Me.XpCollection1.Reload()
            Me.xpcProduttori.Reload()
        Finally
            Me.GridControl1.EndUpdate()
        End Try
    End Sub

End Class
