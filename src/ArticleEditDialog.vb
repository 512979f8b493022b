Imports DevExpress.XtraEditors

''' <summary>
''' Touch dialog of the till for one number of a sale line (discount, price or quantity).
''' </summary>
Public NotInheritable Class ArticleEditDialog
    Inherits XtraForm

    ''' <summary>
    ''' Friend so the caller can read Checked after the dialog closes; whether it shows depends on
    ''' the prezzoFisso argument.
    ''' </summary>
    Friend ReadOnly PrezzoFinaleIvatoFisso As New CheckEdit
    Private ReadOnly txtValore As New TextEdit
    Private WithEvents tastierino As New NumericKeypad

    Friend Sub New(ByVal idArticolo As String, ByVal descrizione As String, ByVal caption As String, ByVal valore As Decimal?, ByVal prezzoFisso As Boolean)
        Text = caption
        StartPosition = FormStartPosition.CenterParent
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        ClientSize = New Size(495, 420)
        Dim articolo As New LabelControl With {.Text = String.Format("{0} - {1}", idArticolo, descrizione), .Location = New Point(10, 10)}
        txtValore.SetBounds(10, 34, 475, 26)
        ' A null value starts the field at "0"; ToString uses the current culture, the same
        ' culture value parses with.
        txtValore.Text = If(valore.HasValue, valore.Value.ToString(), "0")
        ' Shown only for the price, where it keeps the new final price instead of a new discount.
        PrezzoFinaleIvatoFisso.Properties.Caption = "Prezzo finale ivato fisso"
        PrezzoFinaleIvatoFisso.SetBounds(10, 66, 475, 20)
        PrezzoFinaleIvatoFisso.Visible = prezzoFisso
        tastierino.SetBounds(10, 92, 475, 271)
        Dim conferma As New SimpleButton With {.Text = "Conferma", .DialogResult = DialogResult.OK, .Bounds = New Rectangle(250, 372, 235, 40)}
        Dim annulla As New SimpleButton With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Bounds = New Rectangle(10, 372, 235, 40)}
        AcceptButton = conferma
        CancelButton = annulla
        Controls.AddRange(New Control() {articolo, txtValore, PrezzoFinaleIvatoFisso, tastierino, annulla, conferma})
    End Sub

    ''' <summary>
    ''' Parses with currency style in the current culture, so empty or non-numeric text, such as
    ''' after backspacing every digit, throws when read.
    ''' </summary>
    Friend ReadOnly Property value As Decimal
        Get
            Return Decimal.Parse(txtValore.Text, Globalization.NumberStyles.Currency)
        End Get
    End Property

    Private Sub Tastierino_KeyPressed(ByVal valore As String) Handles tastierino.KeyPressed
        ' SelectedText replaces the current selection, so after Shown selects everything the first
        ' key replaces the starting value, e.g. "12.5" selected then "3" gives "3".
        txtValore.SelectedText = valore
    End Sub

    Private Sub Tastierino_BackSpacePressed() Handles tastierino.BackSpacePressed
        ' Removes the last character wherever the caret is; the length check keeps Substring from
        ' running on empty text.
        If txtValore.Text.Length > 0 Then txtValore.Text = txtValore.Text.Substring(0, txtValore.Text.Length - 1)
    End Sub

    Private Sub Tastierino_EnterPressed() Handles tastierino.EnterPressed
        ' Setting DialogResult closes the modal dialog with OK, the same result as the Conferma
        ' button.
        DialogResult = DialogResult.OK
    End Sub

    Private Sub ArticleEditDialog_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        txtValore.Focus()
        txtValore.SelectAll()
    End Sub

End Class
