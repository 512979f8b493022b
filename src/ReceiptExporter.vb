' Writes a text file from documents and fixed commands, then starts the command named in settings.
' Every writer overwrites one file, whose path comes from the output folder and file name
' settings. The file holds the store id, the store name, the count of lines that follow, and then
' those lines, so every line must be collected in the list before the count is written.
' PrintReceipt and WriteRowsReport build their lines from the rows of a docTes, while the
' IDocumentHandler members write short fixed sequences. The Get and Set pairs read and write
' single keys of the object returned by SettingsProvider.GetSettings, all in one common section.
Imports synoTro.dradeTor

Friend NotInheritable Class ReceiptExporter
    Implements IDocumentHandler

    ''' <summary>
    ''' Lines are added in this order: two opening lines, one or two lines per row, the optional
    ''' message, a fixed line, the closing line chosen by eStato, and the spacing block. If a row
    ''' throws, an error dialog is shown and the loop moves on to the next row, so the file is still
    ''' written with the rows that succeeded.
    ''' </summary>
    Public Sub PrintReceipt(ByVal aDoc As docTes, ByVal cMsg As String, ByVal eStato As AppConfiguration.DocumentKind, ByVal rOptCorr As Spacing)
        ' With append set to False, any earlier content is truncated. The constructor runs before
        ' the Try, so if it throws for a bad path, nothing is written and the command is not
        ' started.
        Dim f As New IO.StreamWriter(GetOutputPath(GetOutputFileName), False)
        Try
            f.WriteLine(GetStoreId)
            f.WriteLine(GetStoreName)
            Dim linee As New List(Of String)
            linee.Add(StringDecoder.GetString(1379134603))
            linee.Add(StringDecoder.GetString(1379134610))
            For Each r As docRig In aDoc.docRigs
                Try
                    ' A row without an idArticolo becomes a single line holding only its
                    ' description. In that description, parentheses become spaces, slashes become
                    ' hyphens and one further substring is replaced.
                    If r.idArticolo Is Nothing Then
                        linee.Add(String.Format(StringDecoder.GetString(1379134620), r.desCassa.Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c)))
                    ElseIf r.qta > 0 Then
                        ' This branch needs a quantity above zero. When
                        ' AppointmentEditor.onlyDifference() is True and listinoNettoIvato exceeds
                        ' listinoIvato, the item is priced at listinoNettoIvato and a second line
                        ' carries the difference times the quantity. For example, 12.00 against
                        ' 10.00 with qta 3 gives an item amount truncated to 1200 and a second
                        ' amount of 600, each before formatting. Equal prices fall through to
                        ' listinoIvato.
                        If AppointmentEditor.onlyDifference() AndAlso r.listinoNettoIvato - r.listinoIvato > 0 Then
                            ' Commas in the formatted quantity become periods, so the separator
                            ' does not follow the current culture. Apostrophes in the description
                            ' become spaces.
                            linee.Add(String.Format(StringDecoder.GetString(1379134665), r.repartoCassa.idRepartoCassa, FormatAmount(r.listinoNettoIvato), r.qta.ToString(StringDecoder.GetString(1379123512)).Replace(","c, "."c), r.desCassa.Replace("'"c, " "c)))
                            linee.Add(String.Format(StringDecoder.GetString(1379134501), FormatAmount((r.listinoNettoIvato - r.listinoIvato) * r.qta)))
                        Else
                            linee.Add(String.Format(StringDecoder.GetString(1379134665), r.repartoCassa.idRepartoCassa, FormatAmount(r.listinoIvato), r.qta.ToString(StringDecoder.GetString(1379123512)).Replace(","c, "."c), r.desCassa.Replace("'"c, " "c)))
                        End If
                    Else
                        ' Quantities of zero or below land here. A marker line comes first, then
                        ' the item line with the absolute quantity, so a row with qta -2 is
                        ' written with 2. If the item line throws, the marker line stays in the
                        ' list on its own.
                        linee.Add(StringDecoder.GetString(1379134525))
                        linee.Add(String.Format(StringDecoder.GetString(1379134665), r.repartoCassa.idRepartoCassa, FormatAmount(r.listinoIvato), Math.Abs(r.qta).ToString(StringDecoder.GetString(1379123512)).Replace(","c, "."c), r.desCassa.Replace("'"c, " "c)))
                    End If
                Catch ex As Exception
                    ' A failed row adds no item line and is reported through ErrorReporter with
                    ' False, where WriteRowsReport passes True.
                    Dim ocl As New ErrorReporter(StringDecoder.GetString(1379134468), ex, StringDecoder.GetString(1379128200))
                    ocl.ShowErrorDialog(False)
                End Try
            Next
            ' The message line is added only when cMsg is not Nothing, empty or whitespace.
            If Not String.IsNullOrWhiteSpace(cMsg) Then
                linee.Add(String.Format(StringDecoder.GetString(1379134547), cMsg))
            End If
            linee.Add(StringDecoder.GetString(1379135396))
            ' Fattura and any unlisted kind write the same closing line. NotaDiCredito and NotaDiDebito
            ' also append the configured copy count.
            Select Case eStato
                Case AppConfiguration.DocumentKind.Fattura
                    linee.Add(StringDecoder.GetString(1379135407))
                Case AppConfiguration.DocumentKind.NotaDiCredito, AppConfiguration.DocumentKind.NotaDiDebito
                    ' GetCopyCount reads the settings at this point, defaults to 2, and is
                    ' appended as its decimal text.
                    linee.Add(StringDecoder.GetString(1379135417) & GetCopyCount())
                Case Else
                    linee.Add(StringDecoder.GetString(1379135407))
            End Select
            ' The block starts with a header line, then top and right always, bottom and left only
            ' when above zero, then the total and a closing line.
            If Not rOptCorr Is Nothing AndAlso rOptCorr.HasAnySpacing Then
                linee.Add(String.Format(StringDecoder.GetString(1379135360), LoyaltyPoints.GetSettingPrimary.Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c)))
                ' Each label is padded to this length before the character replacements are
                ' applied. A label already longer than dimMax is left unchanged by PadRight.
                Dim dimMax As Integer = LoyaltyPoints.GetMaxKeyLength
                linee.Add(String.Format(StringDecoder.GetString(1379135376), LoyaltyPoints.GetSettingSecondary.PadRight(dimMax).Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), rOptCorr.GetTop))
                linee.Add(String.Format(StringDecoder.GetString(1379135376), LoyaltyPoints.GetSettingTertiary.PadRight(dimMax).Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), rOptCorr.GetRight))
                If rOptCorr.GetBottom > 0 Then
                    linee.Add(String.Format(StringDecoder.GetString(1379135376), LoyaltyPoints.GetSettingQuaternary.PadRight(dimMax).Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), rOptCorr.GetBottom))
                End If
                If rOptCorr.GetLeft > 0 Then
                    linee.Add(String.Format(StringDecoder.GetString(1379135376), LoyaltyPoints.GetSettingQuinary.PadRight(dimMax).Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), rOptCorr.GetLeft))
                End If
                linee.Add(String.Format(StringDecoder.GetString(1379135376), LoyaltyPoints.GetSettingSenary.PadRight(dimMax).Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c), rOptCorr.GetTotal))
                linee.Add(StringDecoder.GetString(1379135465))
            End If
            ' The count goes before the lines, so it must equal the number of lines that follow. A
            ' line written straight to f would not be counted.
            f.WriteLine(linee.Count)
            For Each s As String In linee
                f.WriteLine(s)
            Next
            ' If anything outside the row loop throws, Finally still disposes the writer, the
            ' exception propagates and LaunchViewer is skipped.
            f.Flush()
            f.Close()
        Finally
            f.Dispose()
        End Try
        ' This runs only after the writer is closed, so the started command finds the complete
        ' file.
        LaunchViewer()
    End Sub

    ''' <summary>
    ''' Blocks the calling thread for the duration returned by
    ''' AppointmentEditor.LoadDefaultDiscount, then writes a fixed three-line body. The rows of aDoc
    ''' are not read here.
    ''' </summary>
    Public Sub HandleDocumentOpened(ByVal aDoc As docTes) Implements IDocumentHandler.HandleDocumentOpened
        Call Threading.Thread.Sleep(AppointmentEditor.LoadDefaultDiscount)
        Dim f As New IO.StreamWriter(GetOutputPath(GetOutputFileName), False)
        Try
            f.WriteLine(GetStoreId)
            f.WriteLine(GetStoreName)
            Dim linee As New List(Of String)
            linee.Add(StringDecoder.GetString(1379134603))
            linee.Add(StringDecoder.GetString(1379134610))
            linee.Add(StringDecoder.GetString(1379135472))
            f.WriteLine(linee.Count)
            For Each s As String In linee
                f.WriteLine(s)
            Next
            f.Flush()
            f.Close()
        Finally
            f.Dispose()
        End Try
        LaunchViewer()
    End Sub

    ''' <summary>
    ''' Lists every row of aDoc, with the first line added again at the end. A row without
    ''' idArticolo gives its description alone, and any other row gives its article id and
    ''' description, both with the same character replacements as PrintReceipt.
    ''' </summary>
    Friend Shared Sub WriteRowsReport(ByVal aDoc As docTes)
        Dim f As New IO.StreamWriter(GetOutputPath(GetOutputFileName), False)
        Try
            f.WriteLine(GetStoreId)
            f.WriteLine(GetStoreName)
            Dim linee As New List(Of String)
            linee.Add(StringDecoder.GetString(1379135425))
            linee.Add(StringDecoder.GetString(1379135432))
            For Each rig As docRig In aDoc.docRigs
                Try
                    If rig.idArticolo Is Nothing Then
                        linee.Add(String.Format(StringDecoder.GetString(1379135360), rig.desCassa.Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c)))
                    Else
                        linee.Add(String.Format(StringDecoder.GetString(1379135443), rig.idArticolo.idArticolo, rig.desCassa.Replace(StringDecoder.GetString(1379134705), StringDecoder.GetString(1379134716)).Replace("("c, " "c).Replace(")"c, " "c).Replace("/"c, "-"c)))
                    End If
                Catch eee As Exception
                    ' A failing row is reported with ShowErrorDialog(True) and skipped, and the
                    ' file is still written and the command started.
                    Dim ocl As New ErrorReporter(StringDecoder.GetString(1379135273), eee, StringDecoder.GetString(1379123370))
                    ocl.ShowErrorDialog(True)
                End Try
            Next
            linee.Add(StringDecoder.GetString(1379135425))
            f.WriteLine(linee.Count)
            For Each s As String In linee
                f.WriteLine(s)
            Next
            f.Flush()
            f.Close()
        Finally
            f.Dispose()
        End Try
        LaunchViewer()
    End Sub

    ''' <summary>
    ''' The Using block flushes and closes the writer before LaunchViewer runs, matching the
    ''' explicit Close in the methods above.
    ''' </summary>
    Public Sub Refresh() Implements IDocumentHandler.Refresh
        Using f As New IO.StreamWriter(GetOutputPath(GetOutputFileName), False)
            f.WriteLine(GetStoreId)
            f.WriteLine(GetStoreName)
            Dim linee As New List(Of String)
            linee.Add(StringDecoder.GetString(1379135288))
            f.WriteLine(linee.Count)
            For Each s As String In linee
                f.WriteLine(s)
            Next
        End Using
        LaunchViewer()
    End Sub

    Public Sub Reset() Implements IDocumentHandler.Reset
        Using f As New IO.StreamWriter(GetOutputPath(GetOutputFileName), False)
            f.WriteLine(GetStoreId)
            f.WriteLine(GetStoreName)
            Dim linee As New List(Of String)
            ' Reset and Save differ only in their first body line; the second line is the same
            ' string in both.
            linee.Add(StringDecoder.GetString(1379135237))
            linee.Add(StringDecoder.GetString(1379135247))
            f.WriteLine(linee.Count)
            For Each s As String In linee
                f.WriteLine(s)
            Next
        End Using
        LaunchViewer()
    End Sub

    Public Sub Save() Implements IDocumentHandler.Save
        Using f As New IO.StreamWriter(GetOutputPath(GetOutputFileName), False)
            f.WriteLine(GetStoreId)
            f.WriteLine(GetStoreName)
            Dim linee As New List(Of String)
            linee.Add(StringDecoder.GetString(1379135256))
            linee.Add(StringDecoder.GetString(1379135247))
            f.WriteLine(linee.Count)
            For Each s As String In linee
                f.WriteLine(s)
            Next
        End Using
        LaunchViewer()
    End Sub

    Public Sub HandleDocumentClosed(ByVal aDoc As docTes) Implements IDocumentHandler.HandleDocumentClosed
    End Sub

    ''' <summary>
    ''' Scales to hundredths and truncates toward zero, so 12.345 becomes 1234 and -1.239 becomes
    ''' -123 before the format is applied. Commas then become periods, and one further substring is
    ''' removed from the result.
    ''' </summary>
    Friend Shared Function FormatAmount(ByVal a As Decimal) As String
        Return Math.Truncate(a * 100).ToString(StringDecoder.GetString(1379135330)).Replace(","c, "."c).Replace(StringDecoder.GetString(1379135341), String.Empty)
    End Function

    Private Shared Sub LaunchViewer()
        ' The command is read from settings on every call and defaults to an empty string, which
        ' starts nothing.
        If Not String.IsNullOrWhiteSpace(GetViewerCommand) Then Process.Start(GetViewerCommand)
    End Sub

    ''' <summary>
    ''' Path.Combine returns a unchanged when it is rooted, so an absolute file name setting
    ''' bypasses the output folder.
    ''' </summary>
    Friend Shared Function GetOutputPath(ByVal a As String) As String
        Return IO.Path.Combine(GetOutputFolder, a)
    End Function

    ''' <summary>
    ''' Each accessor fetches the settings object on every call, with no caching here. A getter and
    ''' its setter use the same key and section, and the second argument of getValue is the default,
    ''' 1 for the store id.
    ''' </summary>
    Friend Shared Function GetStoreId() As Integer
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        Dim kn As Integer = ko.getValue(StringDecoder.GetString(1379135349), 1, StringDecoder.GetString(1379135299))
        ' Assigning Nothing only clears the local reference; no method of the settings object is
        ' called.
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetStoreId(ByVal a As Integer)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135349), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

    Friend Shared Function GetStoreName() As String
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        Dim kn As String = ko.getValue(StringDecoder.GetString(1379135317), StringDecoder.GetString(1379135140), StringDecoder.GetString(1379135299))
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetStoreName(ByVal a As String)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135317), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

    Friend Shared Function GetViewerCommand() As String
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        Dim kn As String = ko.getValue(StringDecoder.GetString(1379135159), String.Empty, StringDecoder.GetString(1379135299))
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetViewerCommand(ByVal a As String)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135159), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

    Friend Shared Function GetOutputFolder() As String
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        Dim kn As String = ko.getValue(StringDecoder.GetString(1379135105), StringDecoder.GetString(1379135117), StringDecoder.GetString(1379135299))
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetOutputFolder(ByVal a As String)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135105), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

    Friend Shared Function GetArchiveFolder() As String
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ' The output folder and the archive folder use the same default value.
        Dim kn As String = ko.getValue(StringDecoder.GetString(1379135127), StringDecoder.GetString(1379135117), StringDecoder.GetString(1379135299))
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetArchiveFolder(ByVal a As String)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135127), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

    Friend Shared Function GetOutputFileName() As String
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ' Whatever is stored here is passed to GetOutputPath by every writer, so all operations
        ' overwrite the same file.
        Dim kn As String = ko.getValue(StringDecoder.GetString(1379135202), StringDecoder.GetString(1379135217), StringDecoder.GetString(1379135299))
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetOutputFileName(ByVal a As String)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135202), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

    ''' <summary>
    ''' A string default is passed to getValue here, so the result is a String like the folder and
    ''' file name keys.
    ''' </summary>
    Friend Shared Function GetPrinterName() As String
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        Dim kn As String = ko.getValue(StringDecoder.GetString(1379135173), StringDecoder.GetString(1379135187), StringDecoder.GetString(1379135299))
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetPrinterName(ByVal a As String)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135173), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

    Friend Shared Function GetCopyCount() As Integer
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ' This default of 2 is what PrintReceipt appends for NotaDiCredito and NotaDiDebito when
        ' the key holds no value.
        Dim kn As Integer = ko.getValue(StringDecoder.GetString(1379135015), 2, StringDecoder.GetString(1379135299))
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetCopyCount(ByVal a As Integer)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135015), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

    Friend Shared Function GetLineWidth() As Integer
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ' An Integer key like the store id and the copy count, with a default of 3.
        Dim kn As Integer = ko.getValue(StringDecoder.GetString(1379135027), 3, StringDecoder.GetString(1379135299))
        ko = Nothing
        Return kn
    End Function
    Friend Shared Sub SetLineWidth(ByVal a As Integer)
        Dim ko As caltevex.com.DNSettings = SettingsProvider.GetSettings
        ko.setValue(StringDecoder.GetString(1379135027), a, StringDecoder.GetString(1379135299))
        ko = Nothing
    End Sub

End Class
