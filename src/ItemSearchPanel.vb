' Applies the layout control's best-fit sizing once, when the panel loads.
Imports DevExpress.XtraEditors

Public NotInheritable Class ItemSearchPanel

    Private Sub ItemSearchPanel_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Me.LayoutControl1.BestFit()

    End Sub

End Class
