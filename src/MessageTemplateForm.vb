' Edit form for one message template. The constructor puts the template in the form's collection
' under the template's own session, then picks the title and date captions by whether its gid is
' empty. Saving goes through the supplied handler when there is one; otherwise it inserts the
' template directly.
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraEditors
Imports DevExpress.Xpo
Imports synoTro.dradeTor

Public NotInheritable Class MessageTemplateForm
    Inherits SalonEditForm

    Private ReadOnly oTmpl As msgTemplate

    Friend Sub New(oTmpl As msgTemplate, formHandler As SalonEditForm.RecordStateHandler)

        InitializeComponent()

        XpCollection1.Session = oTmpl.Session

        Me.oTmpl = oTmpl

        CurrentSession = oTmpl.Session
        SaveHandler2 = formHandler

        XpCollection1.Add(oTmpl)


        ' An empty gid marks a template not yet saved, so both date captions show the current
        ' time.
        If oTmpl.gid = Guid.Empty Then
            Me.Text = "Inserimento nuovo modello messaggio"
            ShowDateCaptions(Date.Now, Date.Now)
        Else
            ShowDateCaptions(oTmpl.dataCreazione, oTmpl.dataUltimaModifica)
            Me.Text = "Modifica modello messaggio"
        End If

    End Sub

    Protected Friend Overrides Sub salvaDati()
        Dim esito As Boolean

        If SaveHandler2 IsNot Nothing Then
            ' Because esito starts False, the base save runs only if the handler sets it to True.
            esito = False
            SaveHandler2(oTmpl, esito)
            If esito Then
                MyBase.salvaDati()
            End If
        Else
            ' Without a handler, only new templates can be saved.
            If oTmpl.gid <> Guid.Empty Then
                Throw New System.Exception("Identificativo ad istanza inseribile non valido")
            End If

            Try
                With oTmpl
                    .gid = Guid.NewGuid
                    .dataCreazione = Date.Now
                    .dataUltimaModifica = Date.Now
                    .Save()
                End With
                Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Catch ex As System.Exception
                ' Clearing gid again lets a later save attempt pass the empty-gid check above.
                oTmpl.gid = Guid.Empty
                XtraMessageBox.Show("Errore nel salvataggio del modello del messaggio: " & ex.Message)
            End Try
        End If
    End Sub

End Class
