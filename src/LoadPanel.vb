Imports DevExpress.Xpo
Imports synoTro.dradeTor

''' <summary>
''' Marketing page: the clients whose birthday is today, with a message to send them all.
''' </summary>
Public NotInheritable Class LoadPanel
    Inherits DevExpress.XtraEditors.XtraUserControl
    Implements IRunnable

    Private ReadOnly grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
    Private clients As New List(Of cliente)

    Public Sub New()
        Dim send As New DevExpress.XtraEditors.SimpleButton With {.Text = "Invia messaggio", .Dock = DockStyle.Top, .Height = 40}
        AddHandler send.Click, AddressOf SendMessage
        Controls.Add(grid)
        Controls.Add(send)
    End Sub

    Friend Sub Execute() Implements IRunnable.Execute
        ' The match compares day and month only, so the year of birth is ignored. The Where runs
        ' over the loaded collection, so every client is read before matching. The list is kept
        ' for SendMessage.
        clients = New XPCollection(Of cliente)(New Session).Where(Function(c) c.dataNascita.Day = Today.Day AndAlso c.dataNascita.Month = Today.Month).ToList()
        ' The grid gets a projection of a few columns, not the client objects themselves.
        grid.DataSource = clients.Select(Function(c) New With {c.idCliente, c.descrizione, c.descrizione1, c.cellulare, c.dataNascita}).ToList()
    End Sub

    Private Sub SendMessage(sender As Object, e As EventArgs)
        ' When nobody has a birthday today, the button does nothing.
        If clients.Count = 0 Then Return
        Using frmSms As New MarketingMessageForm(False, False)
            For Each c In clients
                Dim sms As New ClientRecord
                ' descrizione1 is used as the name when it has text, otherwise descrizione.
                sms.SetFirstValue(If(String.IsNullOrWhiteSpace(c.descrizione1), c.descrizione, c.descrizione1))
                ' Appending String.Empty turns a Nothing number into an empty string before it is
                ' formatted.
                sms.SetThirdValue(ClientAccountForm.FormatMobileNumber(c.cellulare & String.Empty))
                frmSms.AddRecipientEntry(sms)
            Next
            frmSms.ShowDialog(Me)
        End Using
    End Sub

End Class
