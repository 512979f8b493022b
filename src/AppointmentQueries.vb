' Counts a client's appointments, and separately its no-shows, that start after a cutoff a number
' of months before today, with the month count taken from DataHelper.GetMaxAttempts(). A client
' with no appointments at all yields -1 rather than 0.
Imports synoTro.dradeTor

Friend Module AppointmentQueries

    Public Function CountRecentAppointments(aCliente As cliente) As Integer

        If aCliente.appuntamenti.Count > 0 Then
            Dim aData = DateAdd(DateInterval.Month, -DataHelper.GetMaxAttempts(), Today)
            Return (From a In aCliente.appuntamenti.AsQueryable() Where a.dataInizio > aData Select a).Count
        Else
            Return -1
        End If

    End Function

    Public Function CountRecentNoShows(aCliente As cliente) As Integer

        If aCliente.appuntamenti.Count > 0 Then
            Dim aData = DateAdd(DateInterval.Month, -DataHelper.GetMaxAttempts(), Today)
            Return (From a In aCliente.appuntamenti.AsQueryable() Where a.dataInizio > aData AndAlso a.noShow = True Select a).Count
        Else
            Return -1
        End If

    End Function

End Module
