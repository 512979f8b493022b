' Shows an article description in a dialog and lets the user edit a quantity with an on-screen
' numeric keypad; the caller reads the result through GetQuantity. Keypad keys are posted to the
' layout control, Enter presses the confirm button, the arrows move the caret, and backspace
' clears the whole field.
Imports System.Globalization

Public NotInheritable Class ArticleQuantityForm

    Friend Sub New(ByVal Descrizione As String, ByVal Valuta As String)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.lblArticolo.Text = Descrizione
        Me.txtQta.Text = Valuta

    End Sub

    Private Sub El_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        ' BeginInvoke runs the focus change only after the Shown handling has finished.
        BeginInvoke(New System.Windows.Forms.MethodInvoker(AddressOf Me.NascondiCursore))
        ' Places the caret after the existing text so that keypad input is added at the end.
        txtQta.Select(txtQta.Text.Length, 0)
    End Sub


    Public Function GetQuantity() As Decimal

        ' Parses with the current culture, so currency symbols and group separators are accepted;
        ' an emptied field makes Decimal.Parse throw a FormatException.
        Return Decimal.Parse(txtQta.Text, NumberStyles.Currency)

    End Function

#Region "GESTIONE TASTIERINO"
    Private Sub gestisciClickSuTasto(ByVal text As String) Handles UcTastierinoNumerico1.KeyPressed
        NumericKeypad.PostEvent(Me.LayoutControl1, text)
    End Sub

    Private Sub gestisciTastoEnterPremuto() Handles UcTastierinoNumerico1.EnterPressed
        cmdConferma.PerformClick()
    End Sub

    Private Sub gestisciTastoFrecciaSinistraPremuto() Handles UcTastierinoNumerico1.LeftArrowPressed
        If txtQta.SelectionStart > 0 Then
            txtQta.SelectionStart -= 1
        End If
    End Sub

    Private Sub gestisciTastoFrecciaDestraPremuto() Handles UcTastierinoNumerico1.RightArrowPressed
        txtQta.SelectionStart += 1
    End Sub

    Private Sub gestisciTastoBackspacePremuto() Handles UcTastierinoNumerico1.BackSpacePressed
        txtQta.Text = String.Empty
    End Sub
#End Region

    Private Sub NascondiCursore()
        LayoutControl1.FocusHelper.FocusElement(layQta, True)
    End Sub

End Class
