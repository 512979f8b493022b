' Writes text files into a storage folder whose path is kept in the registry, falling back to a
' folder under CommonApplicationData. WriteSalonReport, WriteNoDataNotice, WriteStartEntry and
' WriteStopEntry each overwrite the current log file and then call WriteStatusFile, which
' overwrites the status file with the stored status text. Both file names end in a suffix
' formatted from the stored counter, so SetStoredCounter decides which files later writes replace.
' The storage path is read again from the registry every time a file path is built, so
' StoreConfiguredValue takes effect on the next write.
Imports synoTro.dradeTor

Public NotInheritable Class SalesReportWriter

    ''' <summary>
    ''' Writes the given folder under the same registry path and key that GetStoragePath reads.
    ''' </summary>
    Friend Shared Sub StoreConfiguredValue(ByVal _path As String)
        With New caltevex.com.DNSettings(caltevex.com.DNSettings.eTipoStorage.registry)
            .percorso = StringDecoder.GetString(1379113802)
            .scrivi(StringDecoder.GetString(1379113646), _path, StringDecoder.GetString(1379113606))
        End With
    End Sub
    Friend Shared Function GetStoragePath() As String
        Dim _path As String = String.Empty
        With New caltevex.com.DNSettings(caltevex.com.DNSettings.eTipoStorage.registry)
            .percorso = StringDecoder.GetString(1379113802)
            ' _path is still empty when passed here, and a blank result is caught by the check
            ' below.
            _path = .getValue(StringDecoder.GetString(1379113646), _path, StringDecoder.GetString(1379113606))
        End With
        If String.IsNullOrWhiteSpace(_path) Then
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "FiscalePrinter")
        End If
        Return _path
    End Function

#Region "PRINTER CHIUSURE"
    ''' <summary>
    ''' Overwrites the log file with one line per document row, then an optional predocu block, an
    ''' optional spacing block and a trailer chosen by document kind, and finally refreshes the
    ''' status file.
    ''' </summary>
    Friend Shared Sub WriteSalonReport(ByVal docu As docTes, ByVal predocu As String, ByVal predocupunti As AppConfiguration.DocumentKind, ByVal postdocu As Spacing)
        Dim docuriga As docRig
        Dim linea As String
        Dim _ex As ErrorReporter
        Using writer As New IO.StreamWriter(CombineWithStoragePath(GetCurrentLogFileName()), False)
            For Each docuriga In docu.docRigs
                ' Each row has its own Try, so a row that throws shows an error dialog and the
                ' remaining rows are still written.
                Try
                    ' Rows without an article write only the description, with semicolons and
                    ' commas turned into spaces.
                    If docuriga.idArticolo Is Nothing Then
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379113700), docuriga.desCassa.Replace(";"c, " "c).Replace(","c, " "c)))
                    Else
                        ' When onlyDifference() is true, the quantity is positive and the net price exceeds
                        ' the list price, the line goes out at the net price followed by a line
                        ' for the difference. Net 12.00, list 10.00 and quantity 3 give a
                        ' difference of 6.00, written as "600". Because this uses And, both
                        ' comparisons are evaluated.
                        If (AppointmentEditor.onlyDifference()) AndAlso (docuriga.qta > 0 And (docuriga.listinoNettoIvato - docuriga.listinoIvato) > 0) Then
                            writer.WriteLine(String.Format(StringDecoder.GetString(1379113719), docuriga.repartoCassa.idRepartoCassa, docuriga.qta.ToString("###0").Replace(","c, "."c), docuriga.listinoNettoIvato.ToString("####0.00").Replace(","c, "."c).Replace(".", String.Empty), docuriga.desCassa.Replace("'"c, " "c)))
                            writer.WriteLine(StringDecoder.GetString(1379113506) & ((docuriga.listinoNettoIvato - docuriga.listinoIvato) * docuriga.qta).ToString("####0.00").Replace(","c, "."c).Replace(".", String.Empty))
                        Else
                            ' Formatting with "####0.00" and then removing both "," and "." gives
                            ' the same digits whichever decimal separator the culture uses. For
                            ' example, 10.00 or 10,00 both become "1000". The quantity is written
                            ' as its absolute value, and the suffix chosen below carries the sign.
                            ' This branch also handles rows where onlyDifference() is false or the
                            ' net price is not above the list price.
                            linea = String.Format(StringDecoder.GetString(1379113521), docuriga.repartoCassa.idRepartoCassa, Math.Abs(docuriga.qta).ToString("###0").Replace(","c, "."c), docuriga.listinoIvato.ToString("####0.00").Replace(","c, "."c).Replace(".", String.Empty), docuriga.desCassa.Replace("'"c, " "c))
                            If docuriga.qta < 0 Then
                                linea &= StringDecoder.GetString(1379113491)
                            Else
                                linea &= StringDecoder.GetString(1379113501)
                            End If
                            writer.WriteLine(linea)
                        End If
                    End If
                Catch ex As Exception
                    _ex = New ErrorReporter(StringDecoder.GetString(1379123370), ex, StringDecoder.GetString(1379128200))
                    _ex.ShowErrorDialog(False)
                End Try
            Next
            ' predocu uses the same format as the description-only rows and is followed by one
            ' fixed line.
            If Not String.IsNullOrWhiteSpace(predocu) Then
                writer.WriteLine(String.Format(StringDecoder.GetString(1379113700), predocu))
                writer.WriteLine(StringDecoder.GetString(1379113573))
            End If
            If postdocu IsNot Nothing Then
                If postdocu.HasAnySpacing() Then
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379113589), LoyaltyPoints.GetSettingPrimary()))
                    ' Labels are padded to the longest key length, so the values line up in one
                    ' column.
                    Dim l As Integer = LoyaltyPoints.GetMaxKeyLength()
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379113545), LoyaltyPoints.GetSettingSecondary().PadRight(l), postdocu.GetTop()))
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379114403), LoyaltyPoints.GetSettingTertiary().PadRight(l), postdocu.GetRight()))
                    Dim xxc As Integer = 4
                    If postdocu.GetBottom() > 0 Then
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379114429), LoyaltyPoints.GetSettingQuaternary().PadRight(l), postdocu.GetBottom()))
                        xxc = 5
                    End If
                    If postdocu.GetLeft() > 0 Then
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379114391), LoyaltyPoints.GetSettingQuinary().PadRight(l), postdocu.GetLeft(), xxc))
                        xxc += 1
                    End If
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379114391), LoyaltyPoints.GetSettingSenary().PadRight(l), postdocu.GetTotal(), xxc))
                End If
            End If
            ' Document kinds other than these three add no trailer line.
            Select Case predocupunti
                Case AppConfiguration.DocumentKind.Fattura
                    writer.WriteLine(StringDecoder.GetString(1379114483))
                Case AppConfiguration.DocumentKind.NotaDiCredito, AppConfiguration.DocumentKind.NotaDiDebito
                    writer.WriteLine(StringDecoder.GetString(1379114492))
            End Select
            writer.Flush()
            writer.Close()
        End Using
        ' The status file is written only after the report file has been closed.
        WriteStatusFile()
    End Sub
    ''' <summary>
    ''' Replaces the whole log file with a single fixed line.
    ''' </summary>
    Public Shared Sub WriteNoDataNotice()
        Using writer As New IO.StreamWriter(CombineWithStoragePath(GetCurrentLogFileName()), False)
            writer.WriteLine(StringDecoder.GetString(1379114441))
            writer.Flush()
            writer.Close()
        End Using
        WriteStatusFile()
    End Sub
    ''' <summary>
    ''' WriteStartEntry and WriteStopEntry differ only in their first line and share the same
    ''' closing line.
    ''' </summary>
    Friend Shared Sub WriteStartEntry()
        Using writer As New IO.StreamWriter(CombineWithStoragePath(GetCurrentLogFileName()), False)
            writer.WriteLine(StringDecoder.GetString(1379114454))
            writer.WriteLine(StringDecoder.GetString(1379114274))
            writer.Flush()
            writer.Close()
        End Using
        WriteStatusFile()
    End Sub
    Friend Shared Sub WriteStopEntry()
        Using writer As New IO.StreamWriter(CombineWithStoragePath(GetCurrentLogFileName()), False)
            writer.WriteLine(StringDecoder.GetString(1379114291))
            writer.WriteLine(StringDecoder.GetString(1379114274))
            writer.Flush()
            writer.Close()
        End Using
        WriteStatusFile()
    End Sub
    Friend Shared Sub WriteStatusFile()
        Using writer As New IO.StreamWriter(CombineWithStoragePath(GetStatusFileName()), False)
            writer.WriteLine(GetStoredStatus())
            writer.Flush()
            writer.Close()
        End Using
    End Sub
    ''' <summary>
    ''' GetStoragePath is called on every use, so each file path reflects the current registry
    ''' value.
    ''' </summary>
    Friend Shared Function CombineWithStoragePath(ByVal fileName As String) As String
        Return IO.Path.Combine(GetStoragePath(), fileName)
    End Function

    ''' <summary>
    ''' Reads from the store returned by SettingsProvider, not the registry DNSettings used for the
    ''' path, with 1 passed alongside the key and section.
    ''' </summary>
    Friend Shared Function GetStoredCounter() As Integer
        With SettingsProvider.GetSettings()
            Return .getValue(StringDecoder.GetString(1379135349), 1, StringDecoder.GetString(1379123794))
        End With
    End Function
    Friend Shared Sub SetStoredCounter(ByVal r As Integer)
        With SettingsProvider.GetSettings()
            ' The counter is stored as text through CStr under the same key and section that
            ' GetStoredCounter reads.
            .setValue(StringDecoder.GetString(1379135349), CStr(r), StringDecoder.GetString(1379123794))
        End With
    End Sub
    Friend Shared Function GetStoredStatus() As String
        With SettingsProvider.GetSettings()
            Return .getValue(StringDecoder.GetString(1379114303), StringDecoder.GetString(1379114252), StringDecoder.GetString(1379123794))
        End With
    End Function
    Friend Shared Sub SetStoredStatus(ByVal f As String)
        With SettingsProvider.GetSettings()
            Call .setValue(StringDecoder.GetString(1379114303), f, StringDecoder.GetString(1379123794))
        End With
    End Sub
    Friend Shared Function GetCurrentLogFileName() As String
        Return StringDecoder.GetString(1379114269) & GetDateSuffix()
    End Function
    Friend Shared Function GetStatusFileName() As String
        Return StringDecoder.GetString(1379114347) & GetDateSuffix()
    End Function
    Friend Shared Function GetDateSuffix() As String
        ' The suffix depends only on the stored counter, so the log and status file names change
        ' when the counter changes.
        Return [String].Format(StringDecoder.GetString(1379114360), GetStoredCounter())
    End Function

#End Region

End Class
