' Collects a receipts folder and a yes/no choice through a wizard, and exposes both as properties
' the caller can preset and read back. The second page is only accepted once the folder is
' non-empty, exists and can take a written test file. Finishing closes the dialog with OK, while
' cancelling asks for confirmation first and closes with Cancel only on Yes.
Imports System.ComponentModel
Imports System.IO
Imports DevExpress.XtraEditors

Public Class FirstRunWizard
    Dim chiudiAllaFine As Boolean = True
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub WizardControl1_FinishClick(sender As Object, e As CancelEventArgs) Handles WizardControl1.FinishClick
        Me.DialogResult = DialogResult.OK
    End Sub


    Public Property ArticleSelected() As Boolean
        Get
            ' The radio group's edit value is converted to Boolean on return, so its items must
            ' hold values convertible to Boolean.
            Return rdgidArticolo.EditValue
        End Get
        Set(value As Boolean)
            rdgidArticolo.EditValue = value
        End Set
    End Property

    Public Property scontrinPath() As String
        Get
            ' Reading this needs EditValue to be set, since ToString is called on it directly.
            Return txtScontrinPath.EditValue.ToString
        End Get
        Set(value As String)
            txtScontrinPath.EditValue = value
        End Set
    End Property

    Private Sub WizardControl1_CancelClick(sender As Object, e As CancelEventArgs) Handles WizardControl1.CancelClick
        If XtraMessageBox.Show(My.Resources.Language.ChiusuraWizard, My.Resources.Language.AnnullaWizard, MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            Me.DialogResult = DialogResult.Cancel
        Else
            ' Cancelling the event keeps the wizard open on its current page.
            e.Cancel = True
        End If

    End Sub

    Private Sub txtScontrinPath_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtScontrinPath.ButtonClick
        If dlgChooseFolder.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' The chosen folder is only checked later, when the second page validates.
            txtScontrinPath.Text = dlgChooseFolder.SelectedPath
        End If
    End Sub

    Private Sub WizardPage2_PageValidating(sender As Object, e As DevExpress.XtraWizard.WizardPageValidatingEventArgs) Handles WizardPage2.PageValidating
        ' Checks run in order (empty, missing, not writable), and the first failure shows its
        ' message and blocks leaving the page.
        If txtScontrinPath.Text = String.Empty Then
            XtraMessageBox.Show(My.Resources.Language.InserireCartellaScontrini, My.Resources.Language.Errore, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Valid = False
            Return
        End If

        If Not Directory.Exists(txtScontrinPath.Text) Then
            XtraMessageBox.Show(My.Resources.Language.CartellaScontriniInesistente, My.Resources.Language.Errore, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Valid = False
            Return
        End If
        Dim newFile As String = IO.Path.Combine(txtScontrinPath.Text, My.Resources.Language.percorsoFile)
        Try
            ' Passing False overwrites any existing file of that name instead of appending to it.
            Using sw As New StreamWriter(newFile, False)
                sw.WriteLine(My.Resources.Language.letturaOK)
                sw.Flush()
                sw.Close()
            End Using
            ' A failed delete is ignored, because the write has already shown the folder is
            ' usable.
            Try
                My.Computer.FileSystem.DeleteFile(newFile, FileIO.UIOption.OnlyErrorDialogs, FileIO.RecycleOption.DeletePermanently)
            Catch ex As Exception

            End Try
        Catch ex As Exception
            XtraMessageBox.Show(My.Resources.Language.ErroreCartellaScontrini, My.Resources.Language.ProfiloAgenti, MessageBoxButtons.OK, MessageBoxIcon.Error)
            e.Valid = False
        End Try

    End Sub
End Class
