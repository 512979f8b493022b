' Lists the available print layouts in a grid and lets the user open the selected one in the
' DevExpress ribbon report designer. The constructor builds the catalog table through ReloadData,
' binds it and hides the rptname column. The modify handler fills the shared fields stampa,
' modello and tipo from the selected row, then calls one of four Apri* methods. Each of them
' builds an empty report of the matching type, loads the saved layout when its file exists, and
' shows the designer modally. Designer_Loaded hands those fields to a save command handler, so
' they must be set before the designer opens; the Apri* methods reset stampa and tipo afterwards.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid
Imports DevExpress.XtraReports.UserDesigner
Imports DevExpress.XtraReports.UI
Imports System.IO


Public Class frmModificaStampe
    ''' <summary>
    ''' Catalog DataSet bound to the grid; ReloadData disposes it and builds a new one.
    ''' </summary>
    Dim data2 As DataSet = Nothing
    ''' <summary>
    ''' Controller of the open designer form, stored by ApriFinestraBlank and then used to open the
    ''' report and close its panel.
    ''' </summary>
    Dim xrDesigner As XRDesignMdiController
    ''' <summary>
    ''' Layout name from the rptname column; with modello it resolves the layout path and goes to
    ''' the save handler. Because it is reset after each session, a row with a null rptname opens
    ''' with an empty name.
    ''' </summary>
    Dim stampa As String = String.Empty
    Dim modello As SettingsStore.DocumentKind

    ''' <summary>
    ''' Set only for ARTICOLI rows and passed to the save handler; empty for the other kinds.
    ''' </summary>
    Dim tipo As String = String.Empty

    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.ReloadData()

        ' ReloadData has just filled data2; binding uses its first table.
        GridControl.DataSource = data2
        GridControl.DataMember = data2.Tables(0).TableName
        ' Creates the grid columns now, so the lookup of rptname on the next line finds the
        ' column.
        GridControl.ForceInitialize()
        ' Hidden from view and from the customization form, yet still read from the row in
        ' cmdModifica_Click.
        Me.GridView.Columns("rptname").Visible = False
        Me.GridView.Columns("rptname").OptionsColumn.ShowInCustomizationForm = False
    End Sub

    Private Sub cmdAnnulla_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disposes the previous DataSet before replacing it; runs in the constructor and after every
    ''' designer session.
    ''' </summary>
    Friend Sub ReloadData()

        If Not (data2 Is Nothing) Then
            data2.Dispose()
            data2 = Nothing
        End If


        data2 = ReportLayoutCatalog.CreateTable()

    End Sub

    Private Sub cmdModifica_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ModifyButton.Click

        ' Zero or several selected rows do nothing.
        If Me.GridView.SelectedRowsCount = 1 Then

            Dim dr As DataRow = Me.GridView.GetDataRow(Me.GridView.GetSelectedRows(0))
            Dim rpt As String = String.Empty

            ' rpt stays empty, so the Apri* methods open the layout at SettingsStore.ResolvePath
            ' with stampa and modello, the path the save writes to.
            If dr("rptname") IsNot DBNull.Value Then
                stampa = dr("rptname")
            End If

            ' Matching ignores case because file and xReport are upper-cased and compared with
            ' upper-case literals. Under ARTICOLI, an xReport other than ARTICOLARE or FRONTALINO
            ' opens nothing.
            Dim s As String = dr("file").ToString.ToUpper

            ' For example, a file value of "Tessera Clienti" becomes "TESSERA CLIENTI" and takes
            ' the CLIENTI branch below.
            If s = "ARTICOLI" Then
                modello = SettingsStore.DocumentKind.ARTICOLI

                Dim s1 As String = dr("xReport").ToString.ToUpper
                If s1 = "ARTICOLARE" Then
                    Me.tipo = StringDecoder.GetString(1379111324)
                    Call ApriFinestraBarCode(rpt)
                ElseIf s1 = "FRONTALINO" Then
                    Me.tipo = StringDecoder.GetString(1379111365)
                    Call ApriFinestraFrontalini(rpt)
                End If
            ElseIf s = "TESSERA CLIENTI" Then
                modello = SettingsStore.DocumentKind.CLIENTI
                Call ApriFinestraClienti(rpt)
            ElseIf s = "INFORMATIVA PRIVACY" Then
                modello = SettingsStore.DocumentKind.INFORMATIVA
                Call ApriFinestraInformativaPrivacy(rpt)
            Else
                ' Any other file value only shows an information message and opens no designer.
                XtraMessageBox.Show(StringDecoder.GetString(1379049092), StringDecoder.GetString(1379049153), MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        End If
    End Sub

    ''' <summary>
    ''' Hides the data source, new report, save file and report unit commands and the ribbon pages
    ''' at index 1 and 2, then stores the controller in xrDesigner. Callers attach Designer_Loaded
    ''' through xrDesigner, so this must run first.
    ''' </summary>
    Private Sub ApriFinestraBlank(ByRef xrDesignRibbonFormEx1 As XRDesignRibbonForm)
        'disabilitati tasti di controllo file
        xrDesignRibbonFormEx1.DesignMdiController.SetCommandVisibility(ReportCommand.ReportDataSource, CommandVisibility.None)
        xrDesignRibbonFormEx1.DesignMdiController.SetCommandVisibility(ReportCommand.NewReport, CommandVisibility.None)
        xrDesignRibbonFormEx1.DesignMdiController.SetCommandVisibility(ReportCommand.SaveFile, CommandVisibility.None)
        xrDesignRibbonFormEx1.DesignMdiController.SetCommandVisibility(ReportCommand.ReportUnit, CommandVisibility.None)
        xrDesignRibbonFormEx1.DesignMdiController.SetCommandVisibility(ReportCommand.ReportUnit, CommandVisibility.None)

        xrDesignRibbonFormEx1.Ribbon.Pages.Item(1).Visible = False
        xrDesignRibbonFormEx1.Ribbon.Pages.Item(2).Visible = False
        xrDesignRibbonFormEx1.Ribbon.Pages.Item(2).Visible = False

        Me.xrDesigner = xrDesignRibbonFormEx1.DesignMdiController

    End Sub
    ''' <summary>
    ''' Runs when a design panel loads and registers a save handler built from modello, stampa and
    ''' tipo as they are at that moment, which is why cmdModifica_Click sets them before calling an
    ''' Apri* method.
    ''' </summary>
    Private Sub Designer_Loaded(ByVal sender As Object, ByVal e As DesignerLoadedEventArgs)
        Dim designer As XRDesignPanel = DirectCast(sender, XRDesignPanel)
        designer.AddCommandHandler(New ReportSaveCommandHandler(designer, Me.modello, Me.stampa, Me.tipo))
    End Sub
    ''' <summary>
    ''' The empty list gives the report a data type without records, so the designer shows only the
    ''' layout. The wait form shown here is closed by SplashHandler once the designer appears, and
    ''' again in Finally.
    ''' </summary>
    Private Sub ApriFinestraBarCode(ByVal percorso As String)
        Dim ldati As List(Of dati.stampaArticoli) = New List(Of dati.stampaArticoli)
        Startup.GetMainMenu().ShowWaitForm()
        Try
            Using printableComponent As New rptBarCode(ldati)
                ' When no path is given, the path comes from stampa and modello; if that file is
                ' missing, the report keeps its built-in layout.
                If String.IsNullOrWhiteSpace(percorso) Then percorso = SettingsStore.ResolvePath(stampa, modello)
                If System.IO.File.Exists(percorso) Then printableComponent.LoadLayout(percorso)
                Using xrDesignRibbonFormEx1 As XRDesignRibbonForm = New XRDesignRibbonForm

                    ApriFinestraBlank(xrDesignRibbonFormEx1)
                    Me.xrDesigner = xrDesignRibbonFormEx1.DesignMdiController

                    AddHandler xrDesignRibbonFormEx1.Shown, AddressOf SplashHandler
                    AddHandler Me.xrDesigner.DesignPanelLoaded, AddressOf Designer_Loaded

                    Me.xrDesigner.OpenReport(printableComponent)

                    ' Blocks until the user closes the designer.
                    xrDesignRibbonFormEx1.ShowDialog(Me)

                    ' Closes the report in the active panel before the form and report are
                    ' disposed.
                    If (Not (xrDesigner.ActiveDesignPanel Is Nothing)) Then xrDesigner.ActiveDesignPanel.CloseReport()

                    ' Runs while the designer form is still in scope, after the layout may have
                    ' been saved.
                    Call Me.ReloadData()
                End Using
            End Using
        Finally
            Startup.GetMainMenu().CloseWaitForm()
        End Try
        stampa = String.Empty
        tipo = String.Empty
    End Sub
    ''' <summary>
    ''' Same flow as ApriFinestraBarCode, but the inner Try catches errors, so the wait form still
    ''' closes and the fields below are still reset.
    ''' </summary>
    Private Sub ApriFinestraFrontalini(ByVal percorso As String)
        Dim ldati As List(Of dati.stampaArticoli) = New List(Of dati.stampaArticoli)
        Startup.GetMainMenu().ShowWaitForm()
        Try
            Try
                Using printableComponent As New rptFrontalini(ldati)
                    If String.IsNullOrWhiteSpace(percorso) Then percorso = SettingsStore.ResolvePath(stampa, modello)
                    If System.IO.File.Exists(percorso) Then printableComponent.LoadLayout(percorso)
                    Using xrDesignRibbonFormEx1 As XRDesignRibbonForm = New XRDesignRibbonForm

                        AddHandler xrDesignRibbonFormEx1.Shown, AddressOf SplashHandler
                        ApriFinestraBlank(xrDesignRibbonFormEx1)
                        AddHandler Me.xrDesigner.DesignPanelLoaded, AddressOf Designer_Loaded
                        Me.xrDesigner.OpenReport(printableComponent)

                        xrDesignRibbonFormEx1.ShowDialog(Me)

                        If (Not (xrDesigner.ActiveDesignPanel Is Nothing)) Then xrDesigner.ActiveDesignPanel.CloseReport()

                        Call Me.ReloadData()
                    End Using
                End Using
            Catch ex As Exception
            End Try
        Finally
            Startup.GetMainMenu().CloseWaitForm()
        End Try
        stampa = String.Empty
        tipo = String.Empty
    End Sub
    Private Sub ApriFinestraClienti(ByVal percorso As String)
        ' rptTesseraClienti is built without arguments, so the empty list is assigned as
        ' DataSource instead.
        Dim ldati As List(Of dradeTor.cliente) = New List(Of dradeTor.cliente)
        Startup.GetMainMenu().ShowWaitForm()
        Try
            Try
                Using printableComponent As New rptTesseraClienti
                    printableComponent.DataSource = ldati
                    If String.IsNullOrWhiteSpace(percorso) Then percorso = SettingsStore.ResolvePath(stampa, modello)
                    If System.IO.File.Exists(percorso) Then printableComponent.LoadLayout(percorso)
                    Using xrDesignRibbonFormEx1 As XRDesignRibbonForm = New XRDesignRibbonForm

                        AddHandler xrDesignRibbonFormEx1.Shown, AddressOf SplashHandler
                        ApriFinestraBlank(xrDesignRibbonFormEx1)
                        AddHandler Me.xrDesigner.DesignPanelLoaded, AddressOf Designer_Loaded
                        Me.xrDesigner.OpenReport(printableComponent)

                        xrDesignRibbonFormEx1.ShowDialog(Me)

                        If (Not (xrDesigner.ActiveDesignPanel Is Nothing)) Then xrDesigner.ActiveDesignPanel.CloseReport()

                        Call Me.ReloadData()
                    End Using
                End Using
            Catch ex As Exception
            End Try
        Finally
            Startup.GetMainMenu().CloseWaitForm()
        End Try
        stampa = String.Empty
        tipo = String.Empty
    End Sub

    Private Sub ApriFinestraInformativaPrivacy(ByVal percorso As String)
        ' Same flow as ApriFinestraClienti, with two report parameters filled before the layout
        ' loads.
        Dim ldati As List(Of dradeTor.cliente) = New List(Of dradeTor.cliente)
        Startup.GetMainMenu().ShowWaitForm()
        Try
            Try
                Using printableComponent As New rptInformativaPrivacy
                    printableComponent.DataSource = ldati
                    ' Errors here are ignored, for example when the report lacks one of the named
                    ' parameters.
                    Try

                        printableComponent.Parameters("Testo").Value = "In base all'articolo 13 del D.Lgs 196/2003, "
                        printableComponent.Parameters("TestoFirma").Value = "Firma per accettazione integrale dell’informativa"
                    Catch ex As Exception
                    End Try

                    If String.IsNullOrWhiteSpace(percorso) Then percorso = SettingsStore.ResolvePath(stampa, modello)
                    If System.IO.File.Exists(percorso) Then printableComponent.LoadLayout(percorso)
                    Using xrDesignRibbonFormEx1 As XRDesignRibbonForm = New XRDesignRibbonForm

                        AddHandler xrDesignRibbonFormEx1.Shown, AddressOf SplashHandler
                        ApriFinestraBlank(xrDesignRibbonFormEx1)
                        AddHandler Me.xrDesigner.DesignPanelLoaded, AddressOf Designer_Loaded
                        Me.xrDesigner.OpenReport(printableComponent)

                        xrDesignRibbonFormEx1.ShowDialog(Me)

                        If (Not (xrDesigner.ActiveDesignPanel Is Nothing)) Then xrDesigner.ActiveDesignPanel.CloseReport()

                        Call Me.ReloadData()
                    End Using
                End Using
            Catch ex As Exception
            End Try
        Finally
            Startup.GetMainMenu().CloseWaitForm()
        End Try
        stampa = String.Empty
        tipo = String.Empty
    End Sub
    ''' <summary>
    ''' Closes the wait form as soon as the designer form is shown, so it does not stay open while
    ''' the user works in the modal designer.
    ''' </summary>
    Private Sub SplashHandler(ByVal sender As Object, ByVal e As EventArgs)

        Startup.GetMainMenu().CloseWaitForm()

    End Sub
End Class
