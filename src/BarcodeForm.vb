' Manages a grid of barcode records stored through XPO, with create and delete actions driven by
' the grid command bar. The constructor checks the license once. If the license is not accepted or
' its date has expired, it caps the loaded collection at 200 rows and disables adding once the cap
' is reached. Creating a record checks the license again, then opens BarcodeEditForm with
' SaveBarcode as its save callback. The new object is appended to the collection only when the
' dialog returns OK.
Imports DevExpress.Xpo
Imports DevExpress.Xpo.DB.Exceptions
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class BarcodeForm

#Region "Declarations"

    ''' <summary>
    ''' Starts as not genuine, so a failed check falls back to the restricted behaviour.
    ''' </summary>
    Dim userLic As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine
    Dim bLimitedVersion As Boolean = False
    ''' <summary>
    ''' Together with bLimitedVersion, this decides whether the 200-row cap applies. Only an
    ''' accepted license with an unexpired date leaves bLimitedVersion True and bCancella False,
    ''' which skips the cap.
    ''' </summary>
    Dim bCancella As Boolean = True

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Inizializza il controllo dei codici a barre.
    ''' </summary>
    Public Sub New()
        ' Inizializzazione richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Setup della barra standard.
        UcGridCommands1.HideEditItem()
        UcGridCommands1.HideMoreItem()
        UcGridCommands1.SetSearchClient(GridControl1)

        ' Check Versione
        Try
            ' Any exception from the check is handled exactly like a not-genuine result.
            userLic = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            userLic = synoTro.IsGenuineResult.NotGenuine
            bLimitedVersion = False
            bCancella = True
        End Try

        If GenuineChecker.IsAcceptedResult(userLic) = True Then
            bLimitedVersion = True

            If GenuineChecker.IsDateExpired() Then
                bCancella = True
            Else
                bCancella = False
            End If

        Else
            bLimitedVersion = False
            bCancella = True

        End If

        ' The cap applies unless both flags allow skipping it. For example, an accepted but
        ' expired license gives True and True here, so the cap still applies.
        If bLimitedVersion = False OrElse bCancella = True Then
            ' Loads at most 200 objects, so Count never exceeds 200 and reaching it means the cap
            ' is full. With 199 rows, Add stays enabled.
            XpCollection1.TopReturnedObjects = 200
            If XpCollection1.Count >= 200 Then
                Me.UcGridCommands1.SetAddNewEnabled(False)
            End If

        End If


    End Sub

#End Region

    ''' <summary>
    ''' Save callback for the edit form. result is ByRef so the caller learns whether the save
    ''' succeeded, and it stays False on every early exit or error path.
    ''' </summary>
    Friend Sub SaveBarcode(ByRef cb As CodiciABarre, ByRef result As Boolean)

        result = False

        ' Apro un NestedUnitOfWork.
        Using uow As NestedUnitOfWork = Session1.BeginNestedUnitOfWork()

            Try
                ' Exiting here leaves the Using block, so the nested unit of work is disposed
                ' without a commit.
                If cb.idArticolo Is Nothing Then
                    XtraMessageBox.Show("Attenzione è obbligatorio assegnare un articolo associato.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If

                ' Imposto i campi relativi alla creazione e alla modifica.
                cb.gid = Guid.NewGuid
                cb.dataCreazione = DateTime.Now
                cb.dataUltimaModifica = DateTime.Now

                ' Salvo il Campo.
                cb.Save()

                ' Effetto il commit.
                uow.CommitChanges()
                result = True

            Catch ex As ConstraintViolationException
                ' A database constraint violation is reported as a duplicate barcode, and result
                ' stays False.
                XtraMessageBox.Show("Codice A Barra già esistente.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)


            Catch ex As Exception
                ' Ripulisco il GUID.
                cb.gid = Guid.Empty

                ' Other failures reach this point after gid has been reset to empty. The report
                ' carries the exception and an "unsaved barcode" title.
                Dim bm As ErrorReporter = New ErrorReporter("Attenzione si è verificato un problema, si prega di riprovare. Qualora l'errore si dovesse ripetere contattare l'assistenza.", ex, "Codice A Barre non salvato")
                bm.ShowErrorDialog(True)
                result = False

            End Try

        End Using

    End Sub

#Region "Events"

    Private Sub Delete(ByVal sender As Object, ByVal e As EventArgs)

        Dim u As NestedUnitOfWork = Me.XpCollection1.Session.BeginNestedUnitOfWork

        ' Controllo il Click.
        Dim dialogres As DialogResult
        ' Takes the object bound to the focused grid row. The confirmation text then shows its
        ' article and code.
        Dim cb As CodiciABarre = AppUtilities.GetFocusedRowValue(Of CodiciABarre)(GridView1)

        dialogres = MessageBox.Show(String.Format("Confermi di voler eliminare definitivamente il codice à barre {0}?" & Environment.NewLine & Environment.NewLine & " Codice : {1}", cb.idArticolo, cb.codiceABarre), "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If dialogres = Windows.Forms.DialogResult.Yes Then
            Try
                ' Elimino l'oggetto visualizzato nella grid.
                cb.Delete()

                ' Aggiorno i dati dell'entità.
                u.CommitChanges()
                ' Reloads from the data store so the grid drops the deleted row.
                XpCollection1.Reload()

            Catch ex As Exception
                MessageBox.Show("Non è stato possibile eliminare l'Articolo.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs the base behaviour first, then reloads the collection so the grid shows current data.
    ''' </summary>
    Protected Friend Overrides Sub Execute()
        MyBase.Execute()
        XpCollection1.Reload()
    End Sub

#End Region

#Region "Barra Standard"


    Private Sub BarraStandard_ClickNuovo() Handles UcGridCommands1.ClickbtnNew

        xpcArticoli.Reload()

        ' Check Versione  ___________________________________________________
        Dim userLic2 As synoTro.IsGenuineResult = synoTro.IsGenuineResult.NotGenuine

        ' The license is checked again when the button is clicked, instead of reusing the flags
        ' set in the constructor.
        Try
            userLic2 = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
        Catch ex As Exception
            userLic2 = synoTro.IsGenuineResult.NotGenuine
        End Try


        ' An accepted license blocks creation only when it has expired and 200 rows are present. A
        ' license that is not accepted blocks at 200 rows with a rights message.
        If GenuineChecker.IsAcceptedResult(userLic2) = True Then

            If GenuineChecker.IsDateExpired() Then
                If XpCollection1.Count >= 200 Then
                    MessageBox.Show("Modulo non estendibile, contattare l'assistenza", "Limite raggiunto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If

            End If
        Else
            If XpCollection1.Count >= 200 Then
                MessageBox.Show("Non hai i diritti per variare più di 200 Codici a Barre", "Limite raggiunto", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If

        End If

        ' ___________________________________________________________________


        Dim newCb As New synoTro.dradeTor.CodiciABarre(Session1)


        ' The new object belongs to Session1 and goes to the editor, which calls SaveBarcode to
        ' validate and persist it.
        Using f As New BarcodeEditForm(newCb, AddressOf SaveBarcode)
            If f.ShowDialog(Me) = DialogResult.OK Then
                ' Appended to the grid's collection only on OK. On cancel it is never added.
                XpCollection1.Add(newCb)

            End If
        End Using
    End Sub

    Private Sub BarraStandard_ClickElimina() Handles UcGridCommands1.ClickbtnDelete
        Dim oggetto As CodiciABarre = AppUtilities.GetFocusedRowValue(Of CodiciABarre)(GridView1)

        ' If no row has focus, no prompt is shown and nothing is deleted.
        If Not oggetto Is Nothing Then
            ' Controllo il Click.
            Dim dialogres As DialogResult
            dialogres = XtraMessageBox.Show("Confermi di voler eliminare definitivamente il codice a barre?", "Attenzione", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

            If dialogres = Windows.Forms.DialogResult.Yes Then
                ' Elimino l'oggetto visualizzato nella grid.
                oggetto.Delete()
                ' Removing the object from the collection drops the row from the grid straight
                ' away, without a reload.
                XpCollection1.Remove(oggetto)

            End If
        End If
    End Sub

#End Region


End Class
