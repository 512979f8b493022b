' Lets the user pick a label layout and print a list of articles as barcode labels or shelf
' labels. The constructor binds the article collection to the upper grid and a filtered layout
' catalog to the lower grid, then runs a licence check that sets bGenuine. When cmdStampa is
' clicked, the selected layout row decides whether stampaEtichetteArticoli or stampaFrontalini
' runs. Both expand the collection through mappaArticoli, choose a layout file only while bGenuine
' is False, and show a ribbon print preview under a wait form. Rows can be added through
' AddArticle or deleted with the Delete key before printing.
Imports System.IO
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Xpo
Imports DevExpress.XtraGrid.Columns
Imports System.Collections.Generic
Imports synoTro.dati

Public NotInheritable Class ArticleLabelPrintForm

    ''' <summary>
    ''' The collection passed to the constructor is the grid's data source, so adds and removes here
    ''' show in the grid and feed mappaArticoli.
    ''' </summary>
    Private articoli As XPCollection(Of stampaArticoli)
    Private Sub ArticleLabelPrintForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Friend Sub New(ByVal stamp As XPCollection(Of stampaArticoli))
        InitializeComponent()

        ' The designer's own session is dropped and the form adopts the collection's session, so
        ' xpcArticoli and the label copies made in mappaArticoli live in the same session as the
        ' articles.
        Session1.Dispose()
        Session1 = Nothing
        Session1 = stamp.Session
        articoli = stamp
        Me.xpcArticoli.Session = Session1
        GridControl1.DataSource = stamp

        dsLayout = ReportLayoutCatalog.CreateTable()
        ' Only the article layouts (barcode labels and shelf labels) are listed for selection.
        dsLayout.Tables(0).DefaultView.RowFilter = "rowType IN ('Articoli', 'Frontalini')"
        GridControl2.DataSource = dsLayout.Tables(0).DefaultView
        GridControl2.ForceInitialize()
        ' The id columns are hidden and kept out of the customization form so the user cannot
        ' bring them back; idLayout is still read from the DataRow when printing.
        grvReports.Columns("idRowType").Visible = False
        grvReports.Columns("idRowType").OptionsColumn.ShowInCustomizationForm = False
        grvReports.Columns("idLayout").Visible = False
        grvReports.Columns("idLayout").OptionsColumn.ShowInCustomizationForm = False
        ' Shows the price with two decimals and a euro sign, e.g. 3.5 as 3.50€.
        GridView1.Columns("listinoIvato").DisplayFormat.FormatType = DevExpress.Utils.FormatType.Numeric
        GridView1.Columns("listinoIvato").DisplayFormat.FormatString = "0.00€"

        ' Any exception from the check counts as NotGenuine.
        Try
            genuine = LicenseChecker.IsGenuine(20UI, 14UI, True, False)

        Catch ex As Exception
            genuine = IsGenuineResult.NotGenuine
        End Try

        ' bGenuine becomes False only when the result is accepted and the date check reports not
        ' expired; every other outcome keeps its initial True.
        If GenuineChecker.IsAcceptedResult(genuine) Then
            If Not GenuineChecker.IsDateExpired() Then
                bGenuine = False
            Else
                bGenuine = True
            End If
        End If

    End Sub

    Private dsLayout As DataSet
    Private genuine As IsGenuineResult = IsGenuineResult.NotGenuine
    ''' <summary>
    ''' Starts True, so a failed or refused check leaves it True and the reports keep their built-in
    ''' layout.
    ''' </summary>
    Private bGenuine As Boolean = True

    Private Sub cmdReports_Click(sender As Object, e As EventArgs) Handles cmdStampa.Click
        ' Exactly one layout row must be selected; the rowType of that row picks the report.
        If grvReports.SelectedRowsCount <> 1 Then
            XtraMessageBox.Show("frmStampaCodiceABarreControl_cmdStampa", "frmStampaCodiceABarreControl_cmdStampa_msg", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return
        End If
        Dim row As DataRow = grvReports.GetDataRow(grvReports.GetSelectedRows()(0))
        If row IsNot Nothing Then
            Dim rowType As String = row.Item("rowType").ToString()
            If rowType = "Articoli" Then

                ' Concatenating with String.Empty yields "" when idLayout is DBNull, which the
                ' print methods then treat as no layout file.
                stampaEtichetteArticoli(CStr(row.Item("idLayout") & String.Empty))
            ElseIf rowType = "Frontalini" Then

                stampaFrontalini(CStr(row.Item("idLayout") & String.Empty))

            End If
        Else
            XtraMessageBox.Show("frmStampaCodiceABarreControl_strSelRow_msg", "frmStampaCodiceABarreControl_strSelRow", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End If
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Builds one new stampaArticoli per label: an article with nEtichette 3 gives three identical
    ''' entries, and one with 0 or a negative count gives none. Only the description, prices,
    ''' promotion and article id are copied.
    ''' </summary>
    Private Function mappaArticoli() As List(Of stampaArticoli)
        Dim lstFinal As New List(Of stampaArticoli)
        For Each Articolo As stampaArticoli In articoli
            For i As Integer = 0 To Articolo.nEtichette - 1
                Dim newART As New stampaArticoli(Session1)
                newART.descrizione = Articolo.descrizione
                newART.listinoIvato = Articolo.listinoIvato
                newART.listinoNetto = Articolo.listinoNetto
                newART.promozione = Articolo.promozione
                newART.idArticolo = Articolo.idArticolo
                lstFinal.Add(newART)
            Next
        Next

        Return lstFinal
    End Function

    Private Sub stampaEtichetteArticoli(ByVal nameLayout As String)

        Dim lst As List(Of stampaArticoli) = mappaArticoli()

        Using rpt As New rptBarCode(lst)
            ' With bGenuine False, the selected layout file is loaded if it exists, else the
            ' stored "Articoli" layout if that file exists. Otherwise, and whenever bGenuine is
            ' True, the report keeps its own layout.
            If Not bGenuine Then
                If Not String.IsNullOrWhiteSpace(nameLayout) AndAlso File.Exists(nameLayout) Then
                    rpt.LoadLayout(nameLayout)
                Else
                    If File.Exists(SettingsStore.ResolvePath("Articoli", SettingsStore.DocumentKind.ARTICOLI)) Then
                        rpt.LoadLayout(SettingsStore.ResolvePath("Articoli", SettingsStore.DocumentKind.ARTICOLI))
                    End If
                End If
            End If
            ' Leaves that many label positions blank before the first label, e.g. 2 starts
            ' printing on the third label of the sheet.
            rpt.ReportPrintOptions.BlankDetailCount = CInt(txtSkip.EditValue)
            Using printTool As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)

                ' The wait form is closed by PreviewRibbonForm_Shown once the preview appears, and
                ' again in Finally after the dialog returns.
                Startup.GetMainMenu().ShowWaitForm()
                AddHandler printTool.PreviewRibbonForm.Shown, AddressOf PreviewRibbonForm_Shown
                Try
                    printTool.ShowRibbonPreviewDialog()
                Finally
                    Startup.GetMainMenu().CloseWaitForm()
                End Try
            End Using
        End Using
    End Sub

    Private Sub stampaFrontalini(ByVal nameLayout As String)

        Dim lst As List(Of stampaArticoli) = mappaArticoli()
        Using rpt As New rptFrontalini(lst)
            ' Same layout choice as for barcode labels, but the fallback is the stored
            ' "Frontalini" layout.
            If Not bGenuine Then
                If Not String.IsNullOrWhiteSpace(nameLayout) AndAlso File.Exists(nameLayout) Then
                    rpt.LoadLayout(nameLayout)
                Else
                    If File.Exists(SettingsStore.ResolvePath("Frontalini", SettingsStore.DocumentKind.ARTICOLI)) Then
                        rpt.LoadLayout(SettingsStore.ResolvePath("Frontalini", SettingsStore.DocumentKind.ARTICOLI))
                    End If
                End If
            End If
            rpt.ReportPrintOptions.BlankDetailCount = CInt(txtSkip.EditValue)
            Using printTool As New DevExpress.XtraReports.UI.ReportPrintTool(rpt)
                Startup.GetMainMenu().ShowWaitForm()
                AddHandler printTool.PreviewRibbonForm.Shown, AddressOf PreviewRibbonForm_Shown
                Try
                    printTool.ShowRibbonPreviewDialog()
                Finally
                    Startup.GetMainMenu().CloseWaitForm()
                End Try
            End Using
        End Using
    End Sub


    ''' <summary>
    ''' The added article shows in the grid and is printed with the others.
    ''' </summary>
    Friend Sub AddArticle(ByVal art As stampaArticoli)
        articoli.Add(art)
    End Sub

    Private Sub gridView1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.PreviewKeyDownEventArgs) Handles GridControl1.PreviewKeyDown
        If e.KeyCode = Keys.Delete Then
            ' After confirmation, the focused article is taken out of the collection and deleted
            ' from its session; with no focused row nothing changes.
            If XtraMessageBox.Show("frmStampaCodiceABarreControl_delRow", "Stampa Articoli ed Layout", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
                Dim gC As GridControl = CType(sender, GridControl)
                Dim gV As GridView = CType(gC.MainView, GridView)
                Dim L1 As stampaArticoli = CType(gV.GetFocusedRow(), stampaArticoli)
                If L1 Is Nothing Then
                    Return
                End If

                articoli.Remove(CType(gV.GetFocusedRow(), stampaArticoli))
                articoli.Remove(L1)

                L1.Delete()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Closes the wait form as soon as the preview window is visible, rather than when the modal
    ''' dialog ends.
    ''' </summary>
    Private Sub PreviewRibbonForm_Shown(ByVal sender As Object, ByVal e As EventArgs)
        Startup.GetMainMenu().CloseWaitForm()
    End Sub
End Class
