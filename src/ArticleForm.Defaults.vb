' On load, restores a stored checkbox and, for an unsaved article, preselects a default VAT code
' and cash department; after showing, focus is posted to the first item.
Imports DevExpress.Xpo
Imports DevExpress.Data.Filtering
Imports synoTro.dradeTor

Partial Public NotInheritable Class ArticleForm
    Inherits SalonEditForm

    Private Sub LoadDefaultSelections(sender As Object, e As EventArgs) Handles MyBase.Load
        CheckEdit1.Checked = ReadStoredBoolSetting()

        ' An empty gid means a new article, so defaults apply only then.
        If _currentArticle.gid = Guid.Empty Then
            TextEdit10.ReadOnly = False

            '''''''''''''''''''''''''''''''''''''''''
            '' LETTURA DEL CODICE IVA DEFAULT
            '''''''''''''''''''''''''''''''''''''''''
            Try
                ' If nothing matches, FindObject returns Nothing, reading gid throws, and the
                ' catch leaves the lookup and article unset.
                Dim _codiceIvaDefault As codiceIVA = CurrentSession.FindObject(GetType(codiceIVA), CriteriaOperator.Parse(StringDecoder.GetString(1379091509), True))
                LookUpEdit3.EditValue = _codiceIvaDefault.gid
                _currentArticle.codiceIVA = _codiceIvaDefault
            Catch ex As Exception

            End Try

            Try
                ' This runs whether or not the VAT step succeeded.
                Dim _repartoDefault As repartoCassa = CurrentSession.FindObject(GetType(repartoCassa), CriteriaOperator.Parse(StringDecoder.GetString(1379091509), True))
                LookUpEdit4.EditValue = _repartoDefault.gid
                _currentArticle.repartoCassa = _repartoDefault
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub InvokeLater(sender As Object, e As EventArgs) Handles Me.Shown
        ' BeginInvoke defers the focusing until the Shown handler has returned.
        Me.BeginInvoke(New MethodInvoker(AddressOf FocusFirstItem))
    End Sub
End Class
