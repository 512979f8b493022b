' Dialog offering an online license check or cancel; the caller reads DialogResult and, after OK,
' the GenuineResult property filled from LicenseChecker.IsGenuine.
Partial Public Class frmInternetError

    Private Sub cmdActivateOnline_Click(sender As Object, e As EventArgs) Handles cmdActivateOnline.Click
        ' Sets the auto-property's backing field before DialogResult closes the modal form, so the
        ' result is ready when the caller resumes.
        _GenuineResult = LicenseChecker.IsGenuine(90, 14, True, False)
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    Public Property GenuineResult() As IsGenuineResult

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' GenuineResult keeps its default value on cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
    End Sub

    Protected Friend Overrides Function getIcon() As System.Drawing.Icon
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmInternetError))
        Return CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)

    End Function
End Class
