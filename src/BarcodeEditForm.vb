' Edits one CodiciABarre object, bound through a one-item XPO collection that shares the object's
' session, with an article lookup limited to primary articles. Saving validates the controls, then
' hands the object to the SaveHandler the caller supplied. The base save runs only if that handler
' sets its ByRef flag to True. An article is chosen by typing its description or through the F8
' search dialog, and both set the lookup's value to the article's gid.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.DXErrorProvider

Public NotInheritable Class BarcodeEditForm
    Inherits SalonEditForm

    Private istanzaCodice As synoTro.dradeTor.CodiciABarre
    Private sessione As DevExpress.Xpo.Session
    Private gestoreSalvataggio As SaveHandler = Nothing

    Friend Sub New(ByVal adecodici As synoTro.dradeTor.CodiciABarre, ByVal wffs As SaveHandler)
        MyBase.New()

        'Non chiamare InitializeComponent all'interno del IF e controllare che resti fuori dal blocco IF, altrimenti si ha una destrutturazione della form con errore delle caratteristiche dei controlli.
        InitializeComponent()

        ' Both collections take the edited object's session, so the grid, the lookup and the
        ' object all work on the same session.
        Me.XpCollection1.Session = adecodici.Session

        ' The parameter is the string "True", so only articles whose articoloPrimario matches it
        ' are offered.
        Me.xpcArticoli.Criteria = DevExpress.Data.Filtering.CriteriaOperator.Parse("articoloPrimario=?", "True")

        Me.xpcArticoli.Session = adecodici.Session
        istanzaCodice = adecodici
        sessione = adecodici.Session
        gestoreSalvataggio = wffs
        ' aggiunge l'oggetto alla collection, in modo da rendere funzionante la grid.
        Me.XpCollection1.Add(adecodici)
    End Sub

    Protected Friend Overrides Sub salvaDati()
        If Not gestoreSalvataggio Is Nothing Then
            ' If validation fails, the handler is never called and nothing is saved.
            If DxValidationProvider1.Validate Then
                Dim ann As Boolean = False
                ' ann starts False, so the handler must set it True for the base save to run;
                ' being ByRef, it may also replace istanzaCodice.
                gestoreSalvataggio.Invoke(istanzaCodice, ann)
                If ann Then MyBase.salvaDati()
            End If
        Else
            ' A missing handler surfaces only when saving, not at construction.
            Throw New Exception("Riferimento non valido all'oggetto Contatto")
        End If
    End Sub

    Private Sub btnSalvaChiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If Me.DxValidationProvider1.Validate Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

#Region "gestione apertura del popup: dimensione e nuovo valore"
    Private Sub GridLookUpEdit1_QueryPopUp(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles LookUpEdit1.QueryPopUp
        Dim cc = CType(sender, GridLookUpEdit)
        Dim ipp = cc.Properties
        ' Width is the editor's minus 4, while the current popup height is kept.
        ipp.PopupFormSize = New Size(cc.Width - 4, ipp.PopupFormSize.Height)
    End Sub

    Private Sub GridLookUpEdit1_ProcessNewValue(sender As Object, e As ProcessNewValueEventArgs) Handles LookUpEdit1.ProcessNewValue
        If String.IsNullOrWhiteSpace(e.DisplayValue) Then Return
        ' Typed text must equal an article's descrizione exactly.
        Dim sede As synoTro.dradeTor.articolo = GetSession().FindObject(Of synoTro.dradeTor.articolo)(DevExpress.Data.Filtering.CriteriaOperator.Parse("[descrizione]=?", e.DisplayValue))
        If sede Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show("impossibile selezionare l'articolo specificato", "Codice Inserito", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            LookUpEdit1.EditValue = sede.gid
        End If
    End Sub
#End Region

    Private Sub Form_CodiceABarre_Edit_Unificato_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F8 Then
            Using FRAR As New synoTro.frmRicercaArticoli
                ' Only an OK result changes the lookup, and Using disposes the dialog either way.
                If FRAR.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    LookUpEdit1.EditValue = FRAR.gid
                End If
            End Using
        End If
    End Sub

    Friend Delegate Sub SaveHandler(ByRef aIstanza As synoTro.dradeTor.CodiciABarre, ByRef init As Boolean)

End Class
