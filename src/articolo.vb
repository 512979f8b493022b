' Builds an article code for the form from the selected producer's alphabetic code and the
' selected category's number, then appends a two-digit sequence number from
' ArticleStock.NextArticleNumber. Generation runs when the code box is left empty, or when it
' holds a rejected four-character value. In both cases it needs the stored boolean setting, which
' the check box writes, to be true. The finished code is written to the code box and to the form's
' article object.
Imports DevExpress.XtraEditors
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XPO
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraPivotGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports synoTro.dradeTor

Partial Public NotInheritable Class ArticleForm
    Inherits SalonEditForm

    Private ReadOnly _currentArticle As articolo

    ''' <summary>
    ''' Leaves the code untouched unless both lookups hold a value. A lookup that fails to resolve
    ''' is skipped, and only a combined prefix of exactly four characters receives a number.
    ''' </summary>
    Private Sub GenerateArticleCode()
        If Me.ReadStoredBoolSetting() Then
            If Me.LookUpEdit5.EditValue Is DBNull.Value Then Exit Sub
            If Not Me.LookUpEdit1.EditValue Is Nothing Then
                If Me.LookUpEdit1.EditValue Is DBNull.Value Then Exit Sub
                Dim lineaCodeAlpha As String = String.Empty
                Try
                    lineaCodeAlpha = CType(Me.LookUpEdit1.Properties.GetDataSourceRowByKeyValue(Me.LookUpEdit1.EditValue), Produttore).codiceAlfa
                Catch ex As Exception
                End Try
                Try
                    lineaCodeAlpha += CType(Me.LookUpEdit5.Properties.GetDataSourceRowByKeyValue(Me.LookUpEdit5.EditValue), merceologica).idMerceologica.ToString(StringDecoder.GetString(1379111550))
                Catch ex As Exception
                End Try
                Dim IDArticolo As String

                If lineaCodeAlpha.Length = 4 Then
                    ' With prefix AB12 and a next number of 7, the code becomes AB1207, because
                    ' the format pads the number to two digits.
                    IDArticolo = lineaCodeAlpha + ArticleStock.NextArticleNumber(lineaCodeAlpha, CurrentSession).ToString("00")
                    Me.TextEdit2.Text = IDArticolo
                    Me.TextEdit2.EditValue = IDArticolo
                    Me._currentArticle.idArticolo = IDArticolo

                    ' When TextEdit1 is empty, focus moves to it and then, once pending messages
                    ' have run, to the second layout item.
                    If Me.TextEdit1.Text = String.Empty Then
                        Me.TextEdit1.Focus()
                        Me.BeginInvoke(New MethodInvoker(AddressOf Me.FocusSecondItem))
                    End If
                End If
            End If
        End If
    End Sub
    Private Sub OnCodeBoxLeave(sender As Object, e As EventArgs) Handles TextEdit2.Leave
        ' Generates a code only when the startup flag is set and the box is empty, so a code the
        ' user typed is not replaced.
        If AppConfiguration.GetStartupFlag() AndAlso String.IsNullOrEmpty(Me.TextEdit2.Text) Then Me.GenerateArticleCode()
    End Sub
    Private Sub OnInvalidCodeValue(sender As Object, e As InvalidValueExceptionEventArgs) Handles TextEdit2.InvalidValue
        If Me.ReadStoredBoolSetting() AndAlso Me.TextEdit2.EditValue.ToString.Length = 4 Then
            ' A four-character entry is treated as a prefix and gets the next sequence number.
            ' Clearing the error text and using NoAction makes the editor accept the new value
            ' instead of reporting it.
            Me.TextEdit2.Text = Me.TextEdit2.EditValue.ToString & ArticleStock.NextArticleNumber(Me.TextEdit2.EditValue.ToString, CurrentSession).ToString("00")
            e.ErrorText = String.Empty
            e.ExceptionMode = DevExpress.XtraEditors.Controls.ExceptionMode.NoAction
            Me.TextEdit1.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Both code-generation paths check ReadStoredBoolSetting, so this check box turns automatic
    ''' codes on or off.
    ''' </summary>
    Private Sub OnAutoCodeCheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckEdit1.CheckedChanged
        Me.WriteStoredBoolSetting(Me.CheckEdit1.Checked)
    End Sub

    Private Sub FocusFirstItem()
        Me.DataLayoutControl1.FocusHelper.FocusElement(Me.LayoutControlItem13, True)
    End Sub

    Private Sub FocusSecondItem()
        Me.DataLayoutControl1.FocusHelper.FocusElement(Me.LayoutControlItem1, True)
    End Sub

End Class

Friend NotInheritable Class ArticleCodeException
    Inherits Exception

    Public Sub New(ByVal message As String)
        MyBase.New(message)
    End Sub

    Public Sub New()
        MyBase.New("")
    End Sub

    Public Sub New(ByVal message As String, ByVal inner As Exception)
        MyBase.New(message, inner)
    End Sub

End Class
