''' <summary>
''' Home page of the main menu: one button for each page and tile container under the home page, and the calendar.
''' </summary>
Public NotInheritable Class SalesPanel
    Inherits DevExpress.XtraEditors.XtraUserControl

    Protected Overrides Sub OnHandleCreated(e As EventArgs)
        MyBase.OnHandleCreated(e)
        If Controls.Count > 0 Then Return
        Dim menu As frmMenu = Startup.GetMainMenu()
        Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .Padding = New Padding(12)}
        For Each c In menu.WindowsUIView1.ContentContainers.Where(Function(x) x.Parent Is menu.pgeMain)
            Dim target = c
            Dim b As New DevExpress.XtraEditors.SimpleButton With {.Text = c.Caption, .Name = c.Name, .Size = New Size(200, 120)}
            AddHandler b.Click, Sub() menu.WindowsUIView1.ActivateContainer(target)
            flow.Controls.Add(b)
        Next
        Dim cal As New DevExpress.XtraEditors.SimpleButton With {.Text = "Calendario", .Name = "btnCalendario", .Size = New Size(200, 120)}
        AddHandler cal.Click, Sub() menu.ShowNotificationForm()
        flow.Controls.Add(cal)
        Controls.Add(flow)
    End Sub

End Class
