' Wizard form that lets the user choose an import file and allows going on only while that file
' exists on disk. The chosen path is kept in one field, shared by the browse button, page entry
' and Finish. Each of these checks the file through one helper, which also keeps the field and the
' text box in step. On Finish with an existing file, the dialog returns OK and the main menu's
' wait form appears; otherwise an error box is shown.
Imports System.IO
Imports DevExpress.XtraEditors

Public Class frmImportWizard

    ''' <summary>
    ''' Empty until a file is picked; EsisteFileImport fills it from the text box while it is blank.
    ''' </summary>
    Private mPathImport As String = String.Empty

    Private Sub txtNomeFile_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtNomeFile.ButtonClick
        dlgOpen.Filter = ResEnglish.CampoGuidaToUsaFiltro
        dlgOpen.FileName = String.Empty

        If dlgOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            mPathImport = dlgOpen.FileName
            txtNomeFile.EditValue = mPathImport

            Dim lEsisteFileImport As Boolean = EsisteFileImport()
            If lEsisteFileImport = False Then
                XtraMessageBox.Show(ResEnglish.TestoGuidaFileNonTrovato, ResEnglish.AttenzioneApostrofo, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop)
            End If

            ' Next follows the existence check, so a missing file keeps the user on this page.
            wpgChooseFile.AllowNext = lEsisteFileImport
        End If
    End Sub

    ''' <summary>
    ''' Copies whichever side has a value: a blank field takes the typed text, otherwise the field
    ''' overwrites the text box. Any exception from the check counts as a missing file.
    ''' </summary>
    Private Function EsisteFileImport() As Boolean
        If String.IsNullOrWhiteSpace(Me.mPathImport) Then
            Me.mPathImport = txtNomeFile.EditValue
        Else
            txtNomeFile.EditValue = Me.mPathImport
        End If

        Try
            If File.Exists(Me.mPathImport) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


#Region "FORM"

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    Private Sub wpgChooseFile_PageInit(sender As Object, e As EventArgs) Handles wpgChooseFile.PageInit
        txtNomeFile.EditValue = Me.mPathImport
        ' Checked again on each page entry, so Next reflects the file's current existence.
        wpgChooseFile.AllowNext = EsisteFileImport()
    End Sub

    Private Sub WizardControl1_FinishClick(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles WizardControl1.FinishClick
        If EsisteFileImport() = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK

            Startup.GetMainMenu().ShowWaitForm()
            Startup.GetMainMenu().SetWaitCaption(ResEnglish.DatabaseParamSchedaSQLLite)
        Else
            XtraMessageBox.Show(ResEnglish.NonEsisteFileSelezionato, ResEnglish.AttenzioneApostrofo, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Stop)
        End If
    End Sub

    Private Sub WelcomeWizardPage1_Validated(sender As Object, e As EventArgs) Handles WelcomeWizardPage1.Validated

    End Sub


    Private Sub frmImportWizard_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        XtraMessageBox.Show(ResEnglish.NessunaCategoriaSelezionata, ResEnglish.Importazione, Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Information)
    End Sub
#End Region

End Class
