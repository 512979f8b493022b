' Edits one VAT code record in a dialog whose title and icon show whether the record is new,
' judged by an empty gid. On save, a supplied handler runs first and the base save follows only if
' the flag passed to it ends up true; without a handler the record is inserted directly with a
' fresh gid and timestamps.
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Public NotInheritable Class VatCodeEditForm

    Private vatCode As codiceIVA

    Friend Sub New(ByVal codice As codiceIVA, ByVal saveDelegate As SalonEditForm.RecordStateHandler)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.CurrentSession = codice.Session
        Me.vatCode = codice
        Me.SaveHandler2 = saveDelegate

        ' The collection shares the record's session, so bound controls edit the same object that
        ' is later saved.
        Me.XpCollection1.Session = Me.CurrentSession
        Me.XpCollection1.Add(codice)

        If codice.gid = Guid.Empty Then
            Me.Text = "Nuovo IVA"
            MyBase.ShowDateCaptions(Date.Now, Date.Now)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("dradeTor.window_new.ico", GetType(SalonEditForm).Assembly)
        Else
            Me.Text = "Modifica IVA"
            MyBase.ShowDateCaptions(codice.dataCreazione, codice.dataUltimaModifica)
            Me.Icon = DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("dradeTor.madian.ico", GetType(SalonEditForm).Assembly)
        End If

    End Sub


    Protected Friend Overrides Sub salvaDati()
        If SaveHandler2 IsNot Nothing Then
            Dim ok As Boolean = False
            SaveHandler2.Invoke(Me.vatCode, ok)
            If ok Then
                MyBase.salvaDati()
            End If
        Else
            ' Without a handler only inserts are allowed, so a record that already has a gid
            ' raises an error.
            If vatCode.gid <> Guid.Empty Then
                Throw New Exception("Errore. Esiste già un codice")
            End If
            Try
                With Me.vatCode
                    .gid = Guid.NewGuid()
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                Me.DialogResult = Windows.Forms.DialogResult.OK
            Catch ex As Exception
                ' Clearing gid after a failed save keeps the record marked as new, so a retry
                ' passes the check above.
                vatCode.gid = Guid.Empty
                DevExpress.XtraEditors.XtraMessageBox.Show("Errore durante il salvataggio")
            End Try

        End If
    End Sub


    Private Sub Address_Manager_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        Me.idCodiceIVASpinEdit.Focus()
    End Sub
End Class
