Imports DevExpress.Data.Filtering
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

''' <summary>
''' Reception page: one AppointmentPanel for each of today's appointments. Waiting and no-show are
''' stored at once; Details brings the client into the salon and takes the appointment to the till.
''' </summary>
Public NotInheritable Class ProductPanel
    Inherits XtraUserControl
    Implements IRunnable

    Private ReadOnly _session As New Session()
    Private ReadOnly _cards As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}

    Public Sub New()
        Controls.Add(_cards)
    End Sub

    Public Shared Function GetTrayFlag() As Boolean
        Return SettingsProvider.GetSettings().getValue("TrayIcon", False, "Appuntamenti")
    End Function

    Public Shared Sub SetTrayIconFlag(ByVal value As Boolean)
        SettingsProvider.GetSettings().setValue("TrayIcon", CStr(value), "Appuntamenti")
    End Sub

    Private Sub OnPanelLoad(sender As Object, e As EventArgs) Handles MyBase.Load
        Execute()
    End Sub

    ''' <summary>
    ''' Rebuilds the cards from the database, in start order.
    ''' </summary>
    Public Sub Execute() Implements IRunnable.Execute
        _session.DropIdentityMap()
        For Each c As Control In _cards.Controls.Cast(Of Control).ToList()
            c.Dispose()
        Next
        Using apps As New XPCollection(Of appuntamento)(_session, CriteriaOperator.Parse("dataInizio >= ? And dataInizio < ?", Today, Today.AddDays(1)), New SortProperty("dataInizio", DevExpress.Xpo.DB.SortingDirection.Ascending))
            For Each app As appuntamento In apps
                Dim card As New AppointmentPanel()
                card.SetAppointment(app)
                card.SetNoteText(If(app.cliente Is Nothing, String.Empty, app.cliente.note))
                AddHandler card.ApriAppuntamento, AddressOf TakeToTill
                AddHandler card.InAttesa, AddressOf SetWaiting
                AddHandler card.NoShow, AddressOf SetNoShow
                Dim box As New GroupBox With {.Width = card.Width + 12, .Height = card.Height + 24, .Text = String.Format("{0:t}  {1}  ({2})", app.dataInizio, If(app.cliente Is Nothing, app.ragsoc, app.cliente.NomeCognome), If(app.resource Is Nothing, String.Empty, app.resource.nomeVisualizzato))}
                card.Dock = DockStyle.Fill
                box.Controls.Add(card)
                _cards.Controls.Add(box)
            Next
        End Using
    End Sub

    Private Sub SetWaiting(ByVal idApp As Guid)
        Dim app As appuntamento = _session.GetObjectByKey(Of appuntamento)(idApp)
        app.inAttesa = Date.Now
        app.Save()
        Execute()
    End Sub

    Private Sub SetNoShow(ByVal idApp As Guid)
        If XtraMessageBox.Show("Segnare l'appuntamento come non presentato?", "No Show", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> DialogResult.Yes Then Return
        Dim app As appuntamento = _session.GetObjectByKey(Of appuntamento)(idApp)
        app.noShow = True
        app.Save()
        Execute()
    End Sub

    ''' <summary>
    ''' The till (AppointmentEditor.Execute) rebuilds its document from the current appointment and
    ''' closes it when the sale is saved. A closed or no-show appointment is not taken again.
    ''' </summary>
    Private Sub TakeToTill(ByVal idApp As Guid)
        Dim app As appuntamento = _session.GetObjectByKey(Of appuntamento)(idApp)
        If app.outSalone.HasValue OrElse app.noShow Then
            XtraMessageBox.Show("L'appuntamento è già chiuso.", "Reception", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        If Not app.inSalone.HasValue Then
            app.inSalone = Date.Now
            app.Save()
        End If
        Startup.SetCurrentAppointment(app)
        Startup.GetMainMenu().GetWindowsUIView().ActivateContainer(Startup.GetMainMenu().GetPage4())
    End Sub

End Class
