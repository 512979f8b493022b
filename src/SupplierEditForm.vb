' Edits one supplier object in a form whose editors are bound through an XPO collection holding
' just that supplier. The constructor uses the supplier's session as the form's session. For a new
' supplier it fills in a counter-based number. It then sets the title, date captions and icon
' according to whether the gid is empty. Saving goes to the supplied callback when there is one.
' Otherwise the form stamps a new gid and dates, takes the next counter value, saves, and then
' commits the counter.
Imports synoTro.dradeTor
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Partial Public Class SupplierEditForm
    Private fornitore As synoTro.dradeTor.fornitore
    Friend Sub New(fornitore As synoTro.dradeTor.fornitore, callback As SalonEditForm.RecordStateHandler)
        MyBase.New()
        InitializeComponent()
        Me.CurrentSession = fornitore.Session
        Me.fornitore = fornitore
        Me.SaveHandler2 = callback

        Me.XpCollection1.Session = CurrentSession
        Me.XpCollection1.Add(fornitore)
        Me.idFornitoreTextEdit.Enabled = False

        ' An empty gid marks a supplier not yet stored, while an existing one keeps its number and
        ' dates.
        If fornitore.gid = Guid.Empty Then
            Me.Text = "Nuovo fornitore"
            Using seq As ConstantCounter = New ConstantCounter(CurrentSession.DataLayer, StringResources.GetConstantCode(), StringResources.GetConstantDescription(), Guid.Empty)
                Me.fornitore.idFornitore = seq.ReadNextValue(False)
            End Using
            Me.ShowDateCaptions(Date.Now, Date.Now)
            Me.Icon = Global.DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("dradeTor.ico", GetType(SalonEditForm).Assembly)
        Else
            Me.Text = "Modifica fornitore"
            Me.idFornitoreTextEdit.Enabled = False
            Me.ShowDateCaptions(fornitore.dataCreazione, fornitore.dataUltimaModifica)
            Me.Icon = Global.DevExpress.Utils.ResourceImageHelper.CreateIconFromResourcesEx("dradeTor_edit.ico", GetType(SalonEditForm).Assembly)
        End If

    End Sub

    Private Sub SupplierEditForm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.descrizioneTextEdit.Focus()
    End Sub

    Protected Friend Overrides Sub salvaDati()
        If SaveHandler2 IsNot Nothing Then
            Dim close As Boolean = False
            ' The callback decides through close whether the base save path runs, and in either
            ' case the form's own insert logic is skipped.
            SaveHandler2(fornitore, close)
            If close Then MyBase.salvaDati()
            Return
        End If

        If fornitore.gid <> Guid.Empty Then
            Throw New Exception("Impossibile creare un nuovo fornitore perché associato ad un gid ed è già presente in archivio.")
        End If
        Dim seq As ConstantCounter = Nothing
        Try
            With Me.fornitore
                .gid = Guid.NewGuid
                .dataCreazione = Date.Now
                .dataUltimaModifica = Date.Now

                seq = New ConstantCounter(CurrentSession.DataLayer, StringResources.GetConstantCode(), StringResources.GetConstantDescription(), Guid.Empty)
                .idFornitore = seq.Increment(False)

                .Save()
            End With
            ' The counter is committed only after Save succeeds, so a failed save never reaches
            ' this commit.
            If seq IsNot Nothing Then seq.Commit()
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Catch ex As Exception
            Dim ee As New ErrorReporter("Salvataggio fallito.", ex, "Chiudi")
            ee.ShowErrorDialog(True)
            ' Clearing the gid lets a retry get past the empty-gid guard above.
            Me.fornitore.gid = Guid.Empty
        Finally
            If seq IsNot Nothing Then seq.Dispose()
        End Try
    End Sub

End Class
