' A user control whose three buttons each ask AppointmentEditor.selStampa() for the current output
' mode and send the matching action to one of six back ends. In CommandFile mode the penLucc_
' methods build a text command and pass it to scriviOrdine, which overwrites a file and then
' raises eRegistraZ. The other modes create a new exporter, writer or printer object on each click
' and call one method on it. The zeroing button asks for confirmation before it dispatches.
Imports System.IO

Public NotInheritable Class FiscalPrinterControl
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub ExportCompletedHandler()

    ''' <summary>
    ''' Raised only from scriviOrdine after a successful file write, so subscribers hear nothing in
    ''' modes other than CommandFile or when the write throws.
    ''' </summary>
    Public Event eRegistraZ As ExportCompletedHandler


    Private Sub cmdApriCassetto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApriCassetto.Click
        ' A mode matching no Case does nothing; each object is created fresh per click, so no
        ' state carries between clicks.
        Select Case AppointmentEditor.selStampa()
            Case AppointmentEditor.ExportMode.CommandFile : penLucc_Cassetto()
            Case AppointmentEditor.ExportMode.SalonReport : SalesReportWriter.WriteNoDataNotice()
            Case AppointmentEditor.ExportMode.ReceiptExport
                Dim exporter As New ReceiptExporter()
                exporter.Refresh()
            Case AppointmentEditor.ExportMode.ReceiptWriter
                Dim writer As New ReceiptWriter()
                writer.Refresh()
            Case AppointmentEditor.ExportMode.ReceiptPrinter
                Dim printer As New ReceiptPrinter()
                printer.SendPaperFeed()
            Case AppointmentEditor.ExportMode.SaleTicket
                Dim ticket As New SaleTicketWriter()
                ticket.Refresh()
        End Select
    End Sub

    Private Sub cmdLetturaGiornalieraBreve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLetturaGiornalieraBreve.Click
        Select Case AppointmentEditor.selStampa()
            Case AppointmentEditor.ExportMode.CommandFile : penLucc_LetturaBreve()
            Case AppointmentEditor.ExportMode.SalonReport : SalesReportWriter.WriteStopEntry()
            Case AppointmentEditor.ExportMode.ReceiptExport
                Dim exporter As New ReceiptExporter()
                exporter.Reset()
            Case AppointmentEditor.ExportMode.ReceiptWriter
                Dim writer As New ReceiptWriter()
                writer.Reset()
            Case AppointmentEditor.ExportMode.ReceiptPrinter
                Dim printer As New ReceiptPrinter()
                printer.SendReset()
            Case AppointmentEditor.ExportMode.SaleTicket
                Dim ticket As New SaleTicketWriter()
                ticket.Reset()
        End Select
    End Sub

    Private Sub cmdAzzeramentoFiscaleGiornalieroBreve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAzzeramentoFiscaleGiornalieroBreve.Click
        ' Answering No exits before any mode is dispatched, so no back end is touched.
        If DevExpress.XtraEditors.XtraMessageBox.Show(StringDecoder.GetString(1379010467), StringDecoder.GetString(1379010450), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.No Then Exit Sub

        Select Case AppointmentEditor.selStampa()
            Case AppointmentEditor.ExportMode.CommandFile : penLucc_AzzeramentoBreve()
            Case AppointmentEditor.ExportMode.SalonReport : SalesReportWriter.WriteStartEntry()
            Case AppointmentEditor.ExportMode.ReceiptExport
                Dim exporter As New ReceiptExporter()
                exporter.Save()
            Case AppointmentEditor.ExportMode.ReceiptWriter
                Dim writer As New ReceiptWriter()
                writer.Save()
            Case AppointmentEditor.ExportMode.ReceiptPrinter
                Dim printer As New ReceiptPrinter()
                printer.SendCutCommand()
            Case AppointmentEditor.ExportMode.SaleTicket
                Dim ticket As New SaleTicketWriter()
                ticket.Save()
        End Select
    End Sub


#Region "Comandi Brevi"




    Private Sub penLucc_LetturaBreve()
        ' Every command built here has the same shape: a header string, a line break, then the
        ' command line and a closing line.
        Dim s As New System.Text.StringBuilder(StringDecoder.GetString(1379122367))
        s.AppendLine()
        s.AppendLine(StringDecoder.GetString(1379010361)) 'Lettura
        s.AppendLine(StringDecoder.GetString(1379122315))

        Try
            ' Write failures are caught here and shown in a non-fatal dialog, so the click handler
            ' never sees the exception.
            scriviOrdine(s.ToString)
        Catch ex As Exception
            Dim d As New ErrorReporter(StringDecoder.GetString(1379010508), ex, StringDecoder.GetString(1379128200))
            d.ShowErrorDialog(False)
        End Try

    End Sub

    Private Sub penLucc_AzzeramentoBreve()
        Dim s As New System.Text.StringBuilder(StringDecoder.GetString(1379122367))
        s.AppendLine()
        s.AppendLine(StringDecoder.GetString(1379010552)) 'Azzeramento
        s.AppendLine(StringDecoder.GetString(1379122315))

        Try
            scriviOrdine(s.ToString)
        Catch ex As Exception
            Dim d As New ErrorReporter(StringDecoder.GetString(1379010508), ex, StringDecoder.GetString(1379128200))
            d.ShowErrorDialog(False)
        End Try
    End Sub


    Private Sub scriviOrdine(ByVal text As String)
        ' The False argument overwrites rather than appends, so the file holds only the latest
        ' command; the path comes from DataPaths.GetDocumentsFolder().
        Using s As New StreamWriter(DataPaths.GetDocumentsFolder(), False)
            s.Write(text)
            s.Flush()
            s.Close()
        End Using

        ' Reached only if the write succeeded; an exception above skips the event and propagates
        ' to the caller's Catch.
        RaiseEvent eRegistraZ()
    End Sub

    Private Sub penLucc_Cassetto()

        ' Unlike the reading and zeroing commands, no closing line is appended after the command
        ' line.
        Dim s As New System.Text.StringBuilder(StringDecoder.GetString(1379122367))
        s.AppendLine()
        s.AppendLine(StringDecoder.GetString(1379010314)) 'Apri Cassetto

        Try
            scriviOrdine(s.ToString)
        Catch ex As Exception
            Dim d As New ErrorReporter(StringDecoder.GetString(1379010508), ex, StringDecoder.GetString(1379128200))
            d.ShowErrorDialog(False)
        End Try

    End Sub

#End Region

End Class
