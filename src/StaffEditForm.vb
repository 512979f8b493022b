Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class StaffEditForm
    Private campo As staff = Nothing
    Friend Sub New(ByVal oggetto As staff, ByVal saveCallback As SalonEditForm.RecordStateHandler)
        ' La chiamata è richiesta da Progettazione Windows Form.
        InitializeComponent()
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        ' associa l'oggetto all'editor 
        CurrentSession = oggetto.Session
        campo = oggetto
        SaveHandler2 = saveCallback
        '**************************
        ' NOTA: il metodo corretto è passare SEMPRE gli oggetti persistenti, E MAI i loro clone
        XpCollection1.Session = CurrentSession
        XpCollection1.Add(oggetto)
        ' The colour editor is not data-bound: the value is copied here as a Win32 colour and
        ' written back on every change. For example, pure red is stored as 255 (0x0000FF, red in
        ' the lowest byte).
        colorPicker.Color = System.Drawing.ColorTranslator.FromWin32(campo.colore)

        If oggetto.gid = Guid.Empty Then
            Text = "Nuovo utente"
            ShowDateCaptions(Date.Now, Date.Now)
            Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("synoTro.dradeTor.tick_new.ico", GetType(SalonEditForm).Assembly)
        Else
            Text = "Dettagli utente"
            ShowDateCaptions(oggetto.dataCreazione, oggetto.dataUltimaModifica)
            Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("synoTro.dradeTor.tick_edit.ico", GetType(SalonEditForm).Assembly)
        End If
    End Sub


    Private Sub StaffEditForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        descrizioneTextEdit.Focus()
    End Sub

    Protected Friend Overrides Sub salvaDati()
        If DxValidationProvider1.Validate = False Then Return
        ' invoca le funzioni personalizzate del chiamante e ottiene la conferma del salvataggio da effettuare
        ' oppure è lui stesso a gestire tutto il processo di salvataggio
        If SaveHandler2 IsNot Nothing Then
            ' The callback must set this to True for the form to close.
            Dim bb As Boolean = False
            SaveHandler2(campo, bb)
            ' Imposta la proprietà DialogResult che chiude la finestra dopo la notifica
            If bb = True Then MyBase.salvaDati()
        Else
            ' il salvataggio viene eseguito qui, come nelle versioni precedenti
            If campo.gid <> Guid.Empty Then Throw New Exception("IMPOSSIBILE SALVARE. IL GID NON è NULLO")
            Try
                With campo
                    ' gid is assigned before Save; an empty gid is what marks the record as new.
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                DialogResult = System.Windows.Forms.DialogResult.OK
            Catch ex As Exception
                XtraMessageBox.Show("Impossibile salvare il record")
                ' Resetting gid to Guid.Empty lets the user retry, since a non-empty gid makes the
                ' next save throw.
                campo.gid = Guid.Empty
            End Try
        End If

    End Sub

    Protected Friend Overrides Sub __na946c59c7eabecd03684f8c1()
        MyBase.__na946c59c7eabecd03684f8c1()
    End Sub

    Private Sub colorPicker_EditValueChanged(sender As Object, e As EventArgs) Handles colorPicker.EditValueChanged
        campo.colore = System.Drawing.ColorTranslator.ToWin32(colorPicker.Color)
    End Sub

    Private Sub txtNome_Validated(sender As Object, e As EventArgs) Handles nomeTextEdit.Validated
        ' Fills the field only when blank, so a typed display name is never overwritten.
        If String.IsNullOrWhiteSpace(txtNomeVisualizzato.Text) = True Then
            Try
                ' Builds the name plus the first letter of descrizione, e.g. "Luca" and "Verdi"
                ' give "Luca V". An empty descrizione makes Substring throw, which is swallowed,
                ' so the field stays blank.
                txtNomeVisualizzato.Text = String.Format("{0} {1}", nomeTextEdit.Text, descrizioneTextEdit.Text.Substring(0, 1))
            Catch ex As Exception

            End Try
        End If
    End Sub
End Class
