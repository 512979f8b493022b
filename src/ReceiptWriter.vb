' Produces plain-text output for documents in one file, whose path is the stored-data root
' combined with a relative path read from settings. Each public action reopens that file in
' overwrite mode and writes a complete set of lines, so the file only ever holds the output of the
' most recent call. WriteReceipt writes a header, then the rows, an optional barcode block, an
' optional block driven by the Spacing argument, and a closing line with a total that depends on
' the document kind. Errors on a single row are reported through ErrorReporter and the loop moves
' on to the next row.
Imports caltevex.com

Public NotInheritable Class ReceiptWriter
    Implements IDocumentHandler

    ''' <summary>
    ''' Full output path, computed once in the constructor and shared by every writer method.
    ''' </summary>
    Dim fileDB As String = String.Empty

    Public Sub New()
        ' The settings value is read only here, so a later SaveOutputPath call does not change the
        ' path used by existing instances.
        fileDB = System.IO.Path.Combine(DataPaths.GetStoredDataRoot(), ReceiptWriter.ReadOutputPath())
    End Sub

    ''' <summary>
    ''' Rewrites the output file for document d; the barcode block and the cl block are written only
    ''' when those arguments carry data.
    ''' </summary>
    Friend Sub WriteReceipt(ByVal d As synoTro.dradeTor.docTes, ByVal ticketBarcode As String, ByVal formaPagamento As AppConfiguration.DocumentKind, ByVal cl As Spacing)

        ' Append is False, so any earlier content of the file is discarded.
        Using tw_ As New System.IO.StreamWriter(fileDB, False)

            tw_.WriteLine(StringDecoder.GetString(1379123604))

            For Each r_ As synoTro.dradeTor.docRig In d.docRigs
                Try

                    ' Rows without idArticolo become a single description line with separators
                    ' replaced; Continue For skips the price lines.
                    If r_.idArticolo Is Nothing Then
                        tw_.WriteLine(String.Format(StringDecoder.GetString(1379123697), TextUtils.ReplaceSeparators(r_.desCassa)))
                        Continue For
                    End If


                    ' Two lines are written when the quantity is positive and the net price is
                    ' above the list price. For example, qta 2, listinoNettoIvato 12 and
                    ' listinoIvato 10 give a row line at price 12 and a second line of (12-10)*2 =
                    ' 4. Because And does not short-circuit, both comparisons are always
                    ' evaluated.
                    If AppointmentEditor.onlyDifference() AndAlso (r_.qta > 0 And (r_.listinoNettoIvato - r_.listinoIvato) > 0) Then

                        tw_.WriteLine(String.Format(StringDecoder.GetString(1379123667), r_.desCassa, r_.qta.ToString(StringDecoder.GetString(1379123512)), r_.listinoNettoIvato.ToString(StringDecoder.GetString(1379123512)), r_.repartoCassa.idRepartoCassa))

                        tw_.WriteLine(String.Format(StringDecoder.GetString(1379123460), ((r_.listinoNettoIvato - r_.listinoIvato) * r_.qta).ToString(StringDecoder.GetString(1379123574)), r_.repartoCassa.idRepartoCassa))


                    Else

                        Dim prod_ As String = String.Empty
                        ' A negative quantity uses its own format and is written as an absolute
                        ' value, so -3 prints as 3. Zero falls through to the positive format.
                        If r_.qta < 0 Then
                            prod_ = String.Format(StringDecoder.GetString(1379123523), r_.desCassa, Math.Abs(r_.qta).ToString(StringDecoder.GetString(1379123512)), r_.listinoIvato.ToString(StringDecoder.GetString(1379123574)), r_.repartoCassa.idRepartoCassa)
                        Else
                            prod_ = String.Format(StringDecoder.GetString(1379123667), r_.desCassa, r_.qta.ToString(StringDecoder.GetString(1379123512)), r_.listinoIvato.ToString(StringDecoder.GetString(1379123574)), r_.repartoCassa.idRepartoCassa)
                        End If

                        tw_.WriteLine(prod_)

                    End If


                Catch ex As Exception

                    ' Lines already written for this row stay in the file; the dialog is shown and
                    ' the next row is processed.
                    Dim flog_ As New ErrorReporter(StringDecoder.GetString(1379123370), ex, StringDecoder.GetString(1379128200))
                    flog_.ShowErrorDialog(False)

                End Try

            Next

            If Not String.IsNullOrWhiteSpace(ticketBarcode) Then
                ' The header line is chosen by length: 12 or more characters selects one line, and
                ' 11 or fewer selects the other.
                If ticketBarcode.Length > 11 Then
                    tw_.WriteLine(StringDecoder.GetString(1379123437))
                Else
                    tw_.WriteLine(StringDecoder.GetString(1379123416))
                End If

                tw_.WriteLine(String.Format(StringDecoder.GetString(1379123209), ticketBarcode))
            End If


            If Not cl Is Nothing Then


                ' The first two values are always written; the bottom and left values are written
                ' only when they are positive.
                If cl.HasAnySpacing() Then

                    tw_.WriteLine(StringDecoder.GetString(1379123307))
                    tw_.WriteLine(String.Format(StringDecoder.GetString(1379123272), LoyaltyPoints.GetSettingPrimary()))

                    ' Labels are padded to this width so that the values line up in one column.
                    Dim length_ As Integer = LoyaltyPoints.GetMaxKeyLength()

                    tw_.WriteLine(String.Format(StringDecoder.GetString(1379124138), LoyaltyPoints.GetSettingSecondary().PadRight(length_), cl.GetTop()))
                    tw_.WriteLine(String.Format(StringDecoder.GetString(1379124138), LoyaltyPoints.GetSettingTertiary().PadRight(length_), cl.GetRight()))

                    If cl.GetBottom() > 0 Then
                        tw_.WriteLine(String.Format(StringDecoder.GetString(1379124138), LoyaltyPoints.GetSettingQuaternary().PadRight(length_), cl.GetBottom()))
                    End If

                    If cl.GetLeft() > 0 Then
                        tw_.WriteLine(String.Format(StringDecoder.GetString(1379124138), LoyaltyPoints.GetSettingQuinary().PadRight(length_), cl.GetLeft()))
                    End If

                    tw_.WriteLine(String.Format(StringDecoder.GetString(1379124138), LoyaltyPoints.GetSettingSenary().PadRight(length_), cl.GetTotal()))


                End If

            End If

            ' The closing line is always written. Only Fattura, NotaDiCredito and NotaDiDebito add
            ' a total line, and any other kind ends here.
            tw_.WriteLine(StringDecoder.GetString(1379124117))
            Select Case formaPagamento
                Case AppConfiguration.DocumentKind.Fattura
                    tw_.WriteLine(String.Format(StringDecoder.GetString(1379124206), d.totDocIvato))
                Case AppConfiguration.DocumentKind.NotaDiCredito, AppConfiguration.DocumentKind.NotaDiDebito
                    tw_.WriteLine(String.Format(StringDecoder.GetString(1379124185), d.totDocIvato))
            End Select


            tw_.Flush()
            tw_.Close()

        End Using

    End Sub

    ''' <summary>
    ''' Replaces the file contents with a single line.
    ''' </summary>
    Public Sub Refresh() Implements IDocumentHandler.Refresh

        Using tw_ As New System.IO.StreamWriter(fileDB, False)
            tw_.WriteLine(StringDecoder.GetString(1379124031))
            tw_.Flush()
            tw_.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Save and Reset write the same first line and differ only in the second line.
    ''' </summary>
    Public Sub Save() Implements IDocumentHandler.Save

        Using tw_ As New System.IO.StreamWriter(fileDB, False)
            tw_.WriteLine(StringDecoder.GetString(1379123984))
            tw_.WriteLine(StringDecoder.GetString(1379124074))
            tw_.Flush()
            tw_.Close()
        End Using

    End Sub

    Public Sub Reset() Implements IDocumentHandler.Reset

        Using tw_ As New System.IO.StreamWriter(fileDB, False)
            tw_.WriteLine(StringDecoder.GetString(1379123984))
            tw_.WriteLine(StringDecoder.GetString(1379124033))
            tw_.Flush()
            tw_.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Blocks the calling thread for the number of milliseconds returned by LoadDefaultDiscount
    ''' before writing anything.
    ''' </summary>
    Public Sub HandleDocumentOpened(ByVal a As synoTro.dradeTor.docTes) Implements IDocumentHandler.HandleDocumentOpened

        Threading.Thread.Sleep(AppointmentEditor.LoadDefaultDiscount())

        Using tw_ As New System.IO.StreamWriter(fileDB, False)
            tw_.WriteLine(StringDecoder.GetString(1379124052))
            tw_.WriteLine(StringDecoder.GetString(1379123885))
            For Each r_ As synoTro.dradeTor.docRig In a.docRigs

                Try

                    ' Rows without idArticolo are written with the description only; other rows
                    ' also write idArt.
                    If r_.idArticolo Is Nothing Then
                        tw_.WriteLine(String.Format(StringDecoder.GetString(1379123845), r_.desCassa))
                        Continue For
                    End If

                    tw_.WriteLine(String.Format(StringDecoder.GetString(1379123871), r_.idArt, r_.desCassa))

                Catch ex As Exception
                    Dim flog_ As New ErrorReporter(StringDecoder.GetString(1379123965), ex, StringDecoder.GetString(1379123918))
                    flog_.ShowErrorDialog(False)
                End Try

            Next
            tw_.WriteLine(StringDecoder.GetString(1379123741))
            tw_.Flush()
            tw_.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Reads the relative output path from the settings provider; the constructor combines it with
    ''' the stored-data root.
    ''' </summary>
    Friend Shared Function ReadOutputPath() As String

        Dim sht_ As DNSettings = SettingsProvider.GetSettings()
        Dim s_ As String = sht_.getValue(StringDecoder.GetString(1379123827), StringDecoder.GetString(1379123780), StringDecoder.GetString(1379123794))
        sht_ = Nothing

        Return s_
    End Function

    ''' <summary>
    ''' Writes under the same first and third settings strings that ReadOutputPath uses, so it
    ''' affects only instances created afterwards.
    ''' </summary>
    Friend Shared Sub SaveOutputPath(ByVal value As String)
        Dim sht_ As DNSettings = SettingsProvider.GetSettings()
        sht_.setValue(StringDecoder.GetString(1379123827), value, StringDecoder.GetString(1379123794))
        sht_ = Nothing
    End Sub

    ''' <summary>
    ''' Leaves the file unchanged when a document is closed.
    ''' </summary>
    Public Sub HandleDocumentClosed(ByVal d As synoTro.dradeTor.docTes) Implements IDocumentHandler.HandleDocumentClosed
    End Sub
End Class
