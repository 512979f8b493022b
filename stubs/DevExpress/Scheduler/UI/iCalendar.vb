' Stand-in for DevExpress.XtraScheduler.iCalendar: export and import of appointments as iCalendar (.ics) events.
Namespace Global.DevExpress.XtraScheduler.iCalendar

    Public Class iCalendarExporter
        Private ReadOnly storage As SchedulerStorage
        Public Sub New(storage As SchedulerStorage)
            Me.storage = storage
        End Sub
        Public Sub Export(path As String)
            Using w As New StreamWriter(path, False, Text.Encoding.UTF8)
                w.WriteLine("BEGIN:VCALENDAR") : w.WriteLine("VERSION:2.0") : w.WriteLine("PRODID:-//XtraScheduler stand-in//EN")
                For Each a In storage.Appointments.Items
                    w.WriteLine("BEGIN:VEVENT")
                    w.WriteLine("UID:" & If(a.Id, Guid.NewGuid()).ToString())
                    ' Times are written as plain local values, with no TZID and no trailing Z.
                    ' Only start, end, subject, description and location are exported. The
                    ' DevExpress exporter also writes recurrence rules and time zone data.
                    w.WriteLine("DTSTART:" & a.Start.ToString("yyyyMMdd\THHmmss")) : w.WriteLine("DTEND:" & a.End.ToString("yyyyMMdd\THHmmss"))
                    w.WriteLine("SUMMARY:" & Esc(a.Subject)) : w.WriteLine("DESCRIPTION:" & Esc(a.Description)) : w.WriteLine("LOCATION:" & Esc(a.Location))
                    w.WriteLine("END:VEVENT")
                Next
                w.WriteLine("END:VCALENDAR")
            End Using
        End Sub
        Private Shared Function Esc(s As String) As String
            Return If(s, "").Replace("\", "\\").Replace(";", "\;").Replace(",", "\,").Replace(vbCrLf, "\n").Replace(vbLf, "\n")
        End Function
        Friend Shared Sub ExportWithDialog(ctl As SchedulerControl)
            Using d As New SaveFileDialog With {.Filter = "iCalendar files (*.ics)|*.ics", .DefaultExt = "ics"}
                If ctl.Storage IsNot Nothing AndAlso d.ShowDialog(ctl.FindForm()) = DialogResult.OK Then Call New iCalendarExporter(ctl.Storage).Export(d.FileName)
            End Using
        End Sub
    End Class

    ' Each VEVENT becomes a new appointment added through the storage (AppointmentInserting/AppointmentsInserted).
    Public Class iCalendarImporter
        Private ReadOnly storage As SchedulerStorage
        Public Sub New(storage As SchedulerStorage)
            Me.storage = storage
        End Sub
        Public Function Import(path As String) As Integer
            Dim n = 0, apt As Appointment = Nothing
            ' Folded continuation lines of the iCalendar format are not joined here. Properties
            ' other than the five handled below are skipped, unlike the DevExpress importer, which
            ' also reads recurrence rules.
            For Each line In File.ReadAllLines(path)
                Dim i = line.IndexOf(":"c)
                If i < 0 Then Continue For
                Dim key = line.Substring(0, i).Split(";"c)(0).ToUpperInvariant(), v = line.Substring(i + 1).Replace("\n", vbCrLf).Replace("\,", ",").Replace("\;", ";").Replace("\\", "\")
                Select Case key
                    Case "BEGIN" : If v = "VEVENT" Then apt = storage.CreateAppointment(AppointmentType.Normal)
                    Case "DTSTART" : If apt IsNot Nothing Then apt.Start = ParseDate(v)
                    Case "DTEND" : If apt IsNot Nothing Then apt.End = ParseDate(v)
                    Case "SUMMARY" : If apt IsNot Nothing Then apt.Subject = v
                    Case "DESCRIPTION" : If apt IsNot Nothing Then apt.Description = v
                    Case "LOCATION" : If apt IsNot Nothing Then apt.Location = v
                    Case "END"
                        If v = "VEVENT" AndAlso apt IsNot Nothing Then
                            storage.Appointments.Add(apt) : n += 1 : apt = Nothing
                        End If
                End Select
            Next
            Return n
        End Function
        Private Shared Function ParseDate(v As String) As Date
            Dim utc = v.EndsWith("Z"), d = Date.ParseExact(v.TrimEnd("Z"c), {"yyyyMMdd\THHmmss", "yyyyMMdd"}, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None)
            Return If(utc, DateTime.SpecifyKind(d, DateTimeKind.Utc).ToLocalTime(), d)
        End Function
        Friend Shared Sub ImportWithDialog(ctl As SchedulerControl)
            Using d As New OpenFileDialog With {.Filter = "iCalendar files (*.ics)|*.ics"}
                If ctl.Storage IsNot Nothing AndAlso d.ShowDialog(ctl.FindForm()) = DialogResult.OK Then Call New iCalendarImporter(ctl.Storage).Import(d.FileName)
            End Using
        End Sub
    End Class
End Namespace
