' Drives a serial-attached printer by writing text commands over a COM port, for receipts, item
' labels, paper feed, cut and reset. Each operation opens its own SerialPort from the current
' name, speed, parity, data bits and stop bits. If the port fails to open, the operation reports
' the error and returns; otherwise it writes a fixed command sequence and closes the port. Speed,
' parity, data bits and stop bits are Shared fields, so constructors and setters change them for
' all instances, while the port name belongs to each instance. Shared Load and Save helpers keep
' port name, speed and parity in the settings store.
Imports System.IO.Ports
Imports synoTro.dradeTor

Public NotInheritable Class ReceiptPrinter
    ''' <summary>
    ''' Sends a whole document in a fixed order: an opening command, one line per row in docRigs
    ''' order, an optional code, an optional block built from sconto, then a closing command chosen
    ''' by tipo.
    ''' </summary>
    Friend Sub PrintReceipt(ByVal documento As docTes, ByVal codice As String, ByVal tipo As AppConfiguration.DocumentKind, ByVal sconto As Spacing)
        Using porta As New SerialPort(portName, portSpeed, portParity, portDataBits, portStopBits)

            ' Only the receipt path sets XOn/XOff flow control; the other commands keep the
            ' SerialPort default handshake of None.
            porta.Handshake = Handshake.XOnXOff

            ' On an open failure, the port settings are attached to the report as notes and the
            ' dialog is shown. Nothing is written to the port.
            Try
                porta.Open()
            Catch ex As Exception
                Dim errore As New ErrorReporter("Errore apertura Porta COM su configurazione", ex, StringDecoder.GetString(1379114151))
                errore.SetUserNotes(String.Format("Porta={0} Speed={1} Parity={2} Bits={3} StopBits={4}", portName, portSpeed, CInt(portParity), portDataBits, CInt(portStopBits)))
                errore.ShowErrorDialog(True)
                Return
            End Try

            porta.Write("ETB")

            ' Each row has its own Try, so a row that throws is reported and the loop carries on
            ' with the rows after it.
            For Each riga As docRig In documento.docRigs
                Try
                    ' Rows without an article are free text sent after @C. Semicolons and commas
                    ' become spaces because they separate fields in the item lines below.
                    If riga.idArticolo Is Nothing Then
                        porta.Write(String.Format("@C{0}", riga.desCassa.Replace(";"c, " "c).Replace(","c, " "c)))
                        Continue For
                    End If


                    ' When the flag is on and a positive quantity has a net price above the list
                    ' price, the item goes out at the net price, followed by a &SC line for the
                    ' gap. Example: qta 2, listinoNettoIvato 12 and listinoIvato 10 write
                    ' ;dept,2.00,12.00*desc and then &SC4.00.
                    If AppointmentEditor.onlyDifference() AndAlso (riga.qta > 0 And riga.listinoNettoIvato - riga.listinoIvato > 0) Then
                        ' Amounts use two decimals and no thousands mark, with commas turned into
                        ' dots. Apostrophes in the description become spaces.
                        porta.Write(String.Format(";{0},{1},{2}*{3}", riga.repartoCassa.idRepartoCassa, riga.qta.ToString("F2").Replace(","c, "."c), riga.listinoNettoIvato.ToString("F2").Replace(","c, "."c).Replace("???", String.Empty), riga.desCassa.Replace("'"c, " "c)))
                        porta.WriteLine(String.Format("&SC" & ((riga.listinoNettoIvato - riga.listinoIvato) * riga.qta).ToString("F2").Replace(","c, "."c).Replace("???", String.Empty)))
                    Else
                        ' Otherwise the list price is used and the quantity's sign is dropped,
                        ' with the &SV prefix marking a negative quantity instead. Example: qta
                        ' -1, listinoIvato 3.5, department 4 and desc Caffe' give
                        ' &SV;4,1.00,3.50*Caffe followed by a space.
                        Dim linea As String = String.Format(";{0},{1},{2}*{3}", riga.repartoCassa.idRepartoCassa, Math.Abs(riga.qta).ToString("F2").Replace(","c, "."c), riga.listinoIvato.ToString("F2").Replace(","c, "."c).Replace("???", String.Empty), riga.desCassa.Replace("'"c, " "c))
                        If riga.qta < 0 Then
                            linea = "&SV" & linea
                        End If
                        porta.Write(linea)
                    End If

                Catch ex As Exception
                    Dim errore As New ErrorReporter("Informazioni errore per stampa Fiscale", ex, StringDecoder.GetString(1379128200))
                    ' Reading the row's fields for the notes can itself throw, so that second
                    ' message becomes the note instead.
                    Try
                        errore.SetUserNotes(String.Format("su.dkc()={0}, gre.qta={1}, gre.repartoCassa.idRepartoCassa={2}, gre.desCassa={3}, gre.listinoIvato={4}", AppointmentEditor.onlyDifference(), riga.qta, riga.repartoCassa.idRepartoCassa, riga.desCassa, riga.listinoIvato))
                    Catch ex2 As Exception
                        errore.SetUserNotes("Errore in log: " & ex2.Message)
                    End Try
                    errore.ShowErrorDialog(False)
                End Try

            Next

            ' A blank or Nothing codice sends nothing; any other value goes out after AI, followed
            ' by a newline.
            If Not String.IsNullOrWhiteSpace(codice) Then

                porta.WriteLine(String.Format("AI{0}", codice))
            End If

            ' This block runs only for a non-Nothing sconto that reports spacing. Labels are
            ' padded to GetMaxKeyLength so the values line up: with length 10, a 6-character label
            ' gets 4 spaces. Top, right and total are always sent; bottom and left only when above
            ' zero.
            If sconto IsNot Nothing AndAlso sconto.HasAnySpacing() Then
                porta.Write(String.Format("@C{0}", LoyaltyPoints.GetSettingPrimary()))
                Dim lunghezza As Integer = LoyaltyPoints.GetMaxKeyLength()
                porta.Write(String.Format("@C{0}{1}", LoyaltyPoints.GetSettingSecondary().PadRight(lunghezza), sconto.GetTop()))
                porta.Write(String.Format("@C{0}{1}", LoyaltyPoints.GetSettingTertiary().PadRight(lunghezza), sconto.GetRight()))
                If sconto.GetBottom() > 0 Then
                    porta.Write(String.Format("@C{0}{1}", LoyaltyPoints.GetSettingQuaternary().PadRight(lunghezza), sconto.GetBottom()))
                End If
                If sconto.GetLeft() > 0 Then
                    porta.Write(String.Format("@C{0}{1}", LoyaltyPoints.GetSettingQuinary().PadRight(lunghezza), sconto.GetLeft()))
                End If
                porta.Write(String.Format("@C{0}{1}", LoyaltyPoints.GetSettingSenary().PadRight(lunghezza), sconto.GetTotal()))
            End If


            Rem aggiunto per stampanti fiscali
            Select Case tipo
                ' Only invoices and credit or debit notes get a closing command here. Any other
                ' kind ends after the rows and extras.
                Case AppConfiguration.DocumentKind.Fattura
                    porta.Write("STX0")
                Case AppConfiguration.DocumentKind.NotaDiCredito, AppConfiguration.DocumentKind.NotaDiDebito
                    porta.Write("@ETX0")
            End Select

            porta.Close()
        End Using

    End Sub

    Friend Sub PrintItemLabels(ByVal documento As docTes)
        Using porta As New SerialPort(portName, portSpeed, portParity, portDataBits, portStopBits)

            Try
                porta.Open()
            Catch ex As Exception
                Dim errore As New ErrorReporter("Errore apertura Porta COM su configurazione", ex, StringDecoder.GetString(1379114151))
                errore.SetUserNotes(String.Format("Porta={0} Speed={1} Parity={2} Bits={3} StopBits={4}", portName, portSpeed, CInt(portParity), portDataBits, CInt(portStopBits)))
                errore.ShowErrorDialog(True)
                Return
            End Try
            porta.Write("@ETX1095")

            For Each riga As docRig In documento.docRigs
                ' A row that throws is reported, and the loop moves on to the next row.
                Try
                    If riga.idArticolo Is Nothing Then
                        porta.Write(String.Format("@C{0}", TextUtils.RemoveMarker(riga.desCassa).Replace(";"c, " "c).Replace(","c, " "c)))
                        Continue For
                    End If
                    porta.Write(String.Format("@C{0};{1}", TextUtils.RemoveMarker(riga.idArt), TextUtils.RemoveMarker(riga.desCassa).Replace(";"c, " "c).Replace(","c, " "c)))

                Catch ex As Exception
                    Dim errore As New ErrorReporter("Errore prezzo articolo", ex, StringDecoder.GetString(1379123918))
                    errore.ShowErrorDialog(True)
                End Try

            Next

            porta.Write(".")
            porta.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Writes a dot followed by the character with code 1 as one command.
    ''' </summary>
    Public Sub SendPaperFeed()
        Using porta As New SerialPort(portName, portSpeed, portParity, portDataBits, portStopBits)

            Try
                porta.Open()
            Catch ex As Exception
                Dim errore As New ErrorReporter("Errore apertura Porta COM su configurazione", ex, StringDecoder.GetString(1379114151))
                errore.SetUserNotes(String.Format("Porta={0} Speed={1} Parity={2} Bits={3} StopBits={4}", portName, portSpeed, CInt(portParity), portDataBits, CInt(portStopBits)))
                errore.ShowErrorDialog(True)
                Return
            End Try

            porta.Write("." & Chr(1))
            porta.Close()
        End Using

    End Sub

    Friend Sub SendCutCommand()

        Using porta As New SerialPort(portName, portSpeed, portParity, portDataBits, portStopBits)

            Try
                porta.Open()
            Catch ex As Exception
                Dim errore As New ErrorReporter("Errore apertura Porta COM su configurazione", ex, StringDecoder.GetString(1379114151))
                errore.SetUserNotes(String.Format("Porta={0} Speed={1} Parity={2} Bits={3} StopBits={4}", portName, portSpeed, CInt(portParity), portDataBits, CInt(portStopBits)))
                errore.ShowErrorDialog(True)
                Return
            End Try

            porta.Write("ETX1094")


            porta.Close()
        End Using

    End Sub

    Friend Sub SendReset()
        Using porta As New SerialPort(portName, portSpeed, portParity, portDataBits, portStopBits)

            Try
                porta.Open()
            Catch ex As Exception
                Dim errore As New ErrorReporter("Errore apertura Porta COM su configurazione", ex, StringDecoder.GetString(1379114151))
                errore.SetUserNotes(String.Format("Porta={0} Speed={1} Parity={2} Bits={3} StopBits={4}", portName, portSpeed, CInt(portParity), portDataBits, CInt(portStopBits)))
                errore.ShowErrorDialog(True)
                Return
            End Try

            porta.Write("@ETX0210001 1")

            porta.Close()
        End Using

    End Sub

    ''' <summary>
    ''' Reads PortaCassa from the settings store, falling back to COM1 when nothing is stored. The
    ''' parameterless constructor uses this value.
    ''' </summary>
    Public Shared Function LoadPortName() As String

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim valore As String = t.getValue("PortaCassa", "COM1", StringDecoder.GetString(1379123794))
        t = Nothing
        Return valore

    End Function

    Public Shared Sub SavePortName(ByVal valore As String)

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        t.setValue("PortaCassa", valore, StringDecoder.GetString(1379123794))
        t = Nothing

    End Sub
    Public Shared Function LoadStoredNumber() As Integer

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim valore As Integer = t.getValue("SpeedCassa", 1, StringDecoder.GetString(1379123794))
        t = Nothing
        Return valore

    End Function

    Public Shared Sub SaveStoredNumber(ByVal valore As Integer)

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        t.setValue("SpeedCassa", CStr(valore), StringDecoder.GetString(1379123794))
        t = Nothing

    End Sub

    ''' <summary>
    ''' ParityBit is stored as the enum's integer and cast back, so a stored 1, which is also the
    ''' default, becomes Parity.Odd.
    ''' </summary>
    Public Shared Function LoadStoredParity() As Parity

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim valore As Integer = t.getValue("ParityBit", 1, StringDecoder.GetString(1379123794))
        t = Nothing
        Return CType(valore, Parity)

    End Function
    Public Shared Sub SaveStoredParity(ByVal valore As Parity)

        Dim t As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        t.setValue("ParityBit", CStr(CInt(valore)), StringDecoder.GetString(1379123794))
        t = Nothing

    End Sub

    ''' <summary>
    ''' Data bits and stop bits live in Shared fields. Even through an instance method, a change
    ''' here applies to every instance at its next port open.
    ''' </summary>
    Public Function GetDataBits() As Integer
        Return portDataBits
    End Function

    Public Sub SetDataBits(ByVal valore As Integer)
        portDataBits = valore
    End Sub

    Public Shared Function GetStopBits() As StopBits
        Return portStopBits
    End Function

    Public Shared Sub SetStopBits(ByVal valore As StopBits)
        portStopBits = valore
    End Sub

    ''' <summary>
    ''' Sets 9600 baud, no parity, 8 data bits and one stop bit. Because those fields are Shared,
    ''' constructing any instance resets them for all others.
    ''' </summary>
    Public Sub New()
        portName = LoadPortName()
        portSpeed = 9600
        portParity = Parity.None
        portDataBits = 8
        portStopBits = StopBits.One
    End Sub

    ''' <summary>
    ''' Takes the port name and speed from the caller, but still resets the shared parity, data bits
    ''' and stop bits to fixed values.
    ''' </summary>
    Public Sub New(ByVal porta As String, ByVal velocita As Integer)
        portName = porta
        portSpeed = velocita
        portParity = Parity.None
        portDataBits = 8
        portStopBits = StopBits.One
    End Sub

    ''' <summary>
    ''' Shared, so one value serves every instance; portName alone belongs to each instance and is
    ''' fixed once constructed.
    ''' </summary>
    Private Shared portSpeed As Integer
    Private ReadOnly portName As String
    Private Shared portParity As Parity
    Private Shared portDataBits As Integer
    Private Shared portStopBits As StopBits

End Class
