' Shows the receipt export settings held by ReceiptExporter in this dialog's editors and writes
' them back on Apply. Loading copies each getter into an editor. Apply copies each editor back
' through the matching setter, then closes the dialog with OK. The two browse buttons only change
' editor contents, so a chosen folder or executable reaches ReceiptExporter only through Apply.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Public Class frmRCHSettings

    Private Sub frmInpPos_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SincronizzaLayout()
    End Sub

    Private Sub SincronizzaLayout()
        ' Editor names don't match what they hold (spnComPort holds the store id), so this mapping
        ' and SincronizzaVariabili must stay paired.
        spnComPort.EditValue = ReceiptExporter.GetStoreId()
        txtConfString.EditValue = ReceiptExporter.GetStoreName()
        txtInputPath.EditValue = ReceiptExporter.GetOutputFolder()
        txtInFile.EditValue = ReceiptExporter.GetOutputFileName()
        txtExePath.EditValue = ReceiptExporter.GetViewerCommand()
        spnTenderCard.EditValue = ReceiptExporter.GetCopyCount()
        spnTenderCredito.EditValue = ReceiptExporter.GetLineWidth()
    End Sub

    Private Sub SincronizzaVariabili()
        ' CInt rounds a fractional EditValue to even (2.5 becomes 2, 3.5 becomes 4) and throws on
        ' non-numeric values.
        ReceiptExporter.SetStoreId(CInt(spnComPort.EditValue))
        ReceiptExporter.SetStoreName(CStr(txtConfString.EditValue))
        ReceiptExporter.SetOutputFolder(CStr(txtInputPath.EditValue))
        ReceiptExporter.SetOutputFileName(CStr(txtInFile.EditValue))
        ReceiptExporter.SetViewerCommand(CStr(txtExePath.EditValue))
        ReceiptExporter.SetCopyCount(CInt(spnTenderCard.EditValue))
        ReceiptExporter.SetLineWidth(CInt(spnTenderCredito.EditValue))
    End Sub

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        SincronizzaVariabili()
        ' Setting DialogResult closes a modal form and returns OK to the caller.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub txtInputPath_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtInputPath.ButtonClick
        Dim objSelector As New PathSelectionDialog
        Try

            ' The selector opens at the saved folder, not at unsaved text typed into txtInputPath.
            objSelector.SetSelectedPath(ReceiptExporter.GetOutputFolder())
            If objSelector.ShowSelection(Me) = Windows.Forms.DialogResult.OK Then
                txtInputPath.EditValue = objSelector.GetSelectedPath()
            End If

        Finally
            ' Disposing in Finally releases the selector even if ShowSelection throws.
            objSelector.Dispose()
        End Try
    End Sub

    Private Sub txtExePath_ButtonClick(ByVal sender As Object, ByVal e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles txtExePath.ButtonClick
        dlgOpen.Filter = "Eseguibili (*.exe)|*.exe"
        If dlgOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            txtExePath.EditValue = dlgOpen.FileName
            txtExePath.Text = dlgOpen.FileName
        End If
    End Sub

End Class
