''' <summary>
''' Confirms a new database folder; the database file itself is not moved.
''' </summary>
Public NotInheritable Class frmCambiaDBPath
    Inherits CenteredForm

    Public Sub New()
        Text = "Percorso database"
        ClientSize = New Size(460, 180)
        ' The message label fills whatever space the two buttons leave.
        Dim msg As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12),
            .Text = "Il database non viene spostato: copiarlo nella nuova cartella prima di riavviare. Confermi il nuovo percorso?"}
        ' Setting DialogResult on each button makes it close a modal ShowDialog with OK or Cancel
        ' without a click handler.
        Dim ok As New DevExpress.XtraEditors.SimpleButton With {.Text = "OK", .DialogResult = DialogResult.OK, .Dock = DockStyle.Bottom, .Height = 36}
        Dim cancel As New DevExpress.XtraEditors.SimpleButton With {.Text = "Annulla", .DialogResult = DialogResult.Cancel, .Dock = DockStyle.Bottom, .Height = 36}
        ' Docking is laid out from the last control added, so Annulla takes the bottom edge, OK
        ' sits just above it and the label fills the rest.
        Controls.AddRange(New Control() {msg, ok, cancel})
        AcceptButton = ok
        CancelButton = cancel
    End Sub

End Class
