' Writes sale tickets and short control commands as text lines into one file. Its path is the
' stored-data root combined with a relative name kept in application settings. Every write opens
' the file in overwrite mode, so each call replaces whatever the previous call left.
' SaleTicketWriter turns a docTes document's rows, a final note, a Spacing breakdown of four
' discount amounts and a document kind into lines built from StringDecoder templates. Rows that
' fail are passed to ErrorReporter. ErrorReporter shows the error in frmErrore and, at the user's
' choice, posts an RSA-encrypted report over HTTP with Chilkat or saves it to a chosen file.
Imports System.IO
Imports DevExpress.XtraEditors
Imports synoTro.dradeTor

Friend NotInheritable Class SaleTicketWriter
    Implements IDocumentHandler

    ''' <summary>
    ''' Full path of the single output file, set once in the constructor. Every method of this
    ''' writer truncates and rewrites this same file.
    ''' </summary>
    Private _fileName As String = String.Empty

    Sub New()
        ' The path is resolved only here, so a later SetLogPath affects only writers created after
        ' that call.
        Me._fileName = System.IO.Path.Combine(DataPaths.GetStoredDataRoot(), SaleTicketWriter.GetLogPath())
    End Sub

    Public Sub Refresh() Implements IDocumentHandler.Refresh
        ' Opening the StreamWriter with append False truncates the file, so this command replaces
        ' the previous content rather than adding to it.
        Using writer As New System.IO.StreamWriter(_fileName, False)
            writer.WriteLine(StringDecoder.GetString(1379134425))
            writer.Flush()
            writer.Close()
        End Using
    End Sub


    ''' <summary>
    ''' Save is the only handler command that writes two lines. Refresh and Reset each write one
    ''' fixed line.
    ''' </summary>
    Public Sub Save() Implements IDocumentHandler.Save
        Using writer As New System.IO.StreamWriter(_fileName, False)
            writer.WriteLine(StringDecoder.GetString(1379134244))
            writer.WriteLine(StringDecoder.GetString(1379134258))
            writer.Flush()
            writer.Close()
        End Using
    End Sub

    Public Sub Reset() Implements IDocumentHandler.Reset
        Using writer As New System.IO.StreamWriter(_fileName, False)
            writer.WriteLine(StringDecoder.GetString(1379134271))
            writer.Flush()
            writer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Builds a whole ticket in one overwrite: a header line, one line per row, an optional final
    ''' note, an optional discount block and a trailer chosen by modoStampa. Document kinds other
    ''' than Fattura, NotaDiCredito and NotaDiDebito add no trailer.
    ''' </summary>
    Public Sub WriteSaleTicket(ByVal doc As docTes, ByVal notaFinale As String, ByVal modoStampa As AppConfiguration.DocumentKind, ByVal info As Spacing)
        Using writer As New System.IO.StreamWriter(_fileName, False)
            writer.WriteLine(StringDecoder.GetString(1379134218))
            ' Each row has its own Try, so a row that throws is reported and skipped while the
            ' remaining rows are still written. For example, a row whose repartoCassa is Nothing
            ' throws when idRepartoCassa is read.
            For Each righe As docRig In doc.docRigs
                Try
                    ' A row without an article is written as text only, after ReplaceSeparators,
                    ' with no quantity, price or department.
                    If righe.idArticolo Is Nothing Then
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379134233), TextUtils.ReplaceSeparators(righe.desCassa)))
                        Continue For
                    End If
                    ' When onlyDifference is on and the row is a sale whose listinoNettoIvato
                    ' exceeds listinoIvato, the row prints at listinoNettoIvato and is followed by
                    ' a discount line for the difference times the quantity. For example, qta 2
                    ' with 12.00 against 10.00 gives a row at 12.00 and a discount of 4.00.
                    If AppointmentEditor.onlyDifference() AndAlso (righe.qta > 0 And (righe.listinoNettoIvato - righe.listinoIvato) > 0) Then
                        '-prodotti e servizi venduti con numero Merenda
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379134317), righe.desCassa, righe.qta.ToString(StringDecoder.GetString(1379123512)), righe.listinoNettoIvato.ToString(StringDecoder.GetString(1379123512)), righe.repartoCassa.idRepartoCassa))
                        '-sconto
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379134285), ((righe.listinoNettoIvato - righe.listinoIvato) * righe.qta).ToString(StringDecoder.GetString(1379123574))))
                    Else
                        Dim riga As String = String.Empty
                        ' A negative quantity uses the return template with the absolute value, so
                        ' qta -3 prints as 3. A zero quantity falls through to the normal sale
                        ' template.
                        If righe.qta < 0 Then
                            'reso
                            riga = String.Format(StringDecoder.GetString(1379134119), righe.desCassa, System.Math.Abs(righe.qta).ToString(StringDecoder.GetString(1379123512)), righe.listinoIvato.ToString(StringDecoder.GetString(1379123574)), righe.repartoCassa.idRepartoCassa)
                        Else
                            riga = String.Format(StringDecoder.GetString(1379134317), righe.desCassa, righe.qta.ToString(StringDecoder.GetString(1379123512)), righe.listinoIvato.ToString(StringDecoder.GetString(1379123574)), righe.repartoCassa.idRepartoCassa)
                        End If
                        writer.WriteLine(riga)
                    End If
                Catch ex As Exception
                    ' The first argument becomes the dialog title. The failed row is not retried.
                    Dim oErr As New ErrorReporter(StringDecoder.GetString(1379123370), ex, StringDecoder.GetString(1379128200))
                    ' Passing False makes the dialog show the exception type name. The dialog is
                    ' modal, so ticket writing waits until the user closes it.
                    oErr.ShowErrorDialog(False)
                End Try
            Next
            ' A note that is empty or only whitespace is left off the ticket.
            If Not String.IsNullOrWhiteSpace(notaFinale) Then
                '-nota finale
                writer.WriteLine(String.Format(StringDecoder.GetString(1379134087), notaFinale))
            End If
            'sconti scaglioni
            If Not info Is Nothing Then
                ' The block needs a non-null info with at least one positive amount. Inside it,
                ' the top and right lines and the total are always printed, while the bottom and
                ' left lines appear only when positive.
                If info.HasAnySpacing() Then
                    writer.WriteLine(StringDecoder.GetString(1379134100))
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379134233), LoyaltyPoints.GetSettingPrimary()))
                    '-definisco la colonna uno spazi prima dell'importo
                    Dim lenCol As Integer = LoyaltyPoints.GetMaxKeyLength()
                    ' Each label is padded to GetMaxKeyLength so the amounts line up in one
                    ' column. For example, a 5-character label gets 5 trailing spaces when the
                    ' maximum length is 10.
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379134183), LoyaltyPoints.GetSettingSecondary().PadRight(lenCol), info.GetTop()))
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379134183), LoyaltyPoints.GetSettingTertiary().PadRight(lenCol), info.GetRight()))
                    If info.GetBottom() > 0 Then
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379134183), LoyaltyPoints.GetSettingQuaternary().PadRight(lenCol), info.GetBottom()))
                    End If
                    If info.GetLeft() > 0 Then
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379134183), LoyaltyPoints.GetSettingQuinary().PadRight(lenCol), info.GetLeft()))
                    End If
                    ' The total comes from GetTotal, which subtracts the left amount, so it can be
                    ' less than the sum of the printed lines.
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379134183), LoyaltyPoints.GetSettingSenary().PadRight(lenCol), info.GetTotal()))
                End If
            End If
            ' One trailer line marks the copy type. Fattura gets one line, and both credit and
            ' debit notes get the same other line.
            Select Case modoStampa
                Case AppConfiguration.DocumentKind.Fattura
                    '-versione normale non e' la copia del cliente
                    writer.WriteLine(StringDecoder.GetString(1379134144))
                Case AppConfiguration.DocumentKind.NotaDiCredito, AppConfiguration.DocumentKind.NotaDiDebito
                    '-la copia in piu' e' il buono sconto
                    writer.WriteLine(StringDecoder.GetString(1379134163))
            End Select
            writer.Flush()
            writer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' Thread.Sleep waits for the number of milliseconds returned by LoadDefaultDiscount before
    ''' writing. Sleep throws for negative values other than -1. The method then overwrites the file
    ''' with a header, one line per row and a closing line.
    ''' </summary>
    Public Sub HandleDocumentOpened(ByVal fatt As docTes) Implements IDocumentHandler.HandleDocumentOpened
        Threading.Thread.Sleep(AppointmentEditor.LoadDefaultDiscount())
        Using writer As New System.IO.StreamWriter(_fileName, False)
            writer.WriteLine(StringDecoder.GetString(1379133986))
            For Each righe As docRig In fatt.docRigs
                Try
                    If righe.idArticolo Is Nothing Then
                        writer.WriteLine(String.Format(StringDecoder.GetString(1379134233), TextUtils.ReplaceSeparators(righe.desCassa)))
                        Continue For
                    End If
                    ' Article rows carry only idArt and desCassa, with no quantity or price,
                    ' unlike the ticket written by WriteSaleTicket.
                    writer.WriteLine(String.Format(StringDecoder.GetString(1379134001), righe.idArt, righe.desCassa))
                Catch ex As Exception
                    Dim oErr As New ErrorReporter(StringDecoder.GetString(1379133961), ex, StringDecoder.GetString(1379123918))
                    oErr.ShowErrorDialog(False)
                End Try
            Next
            writer.WriteLine(StringDecoder.GetString(1379133983))
            writer.Flush()
            writer.Close()
        End Using
    End Sub

    ''' <summary>
    ''' GetLogPath and SetLogPath pass the same first and last settings arguments, so the value
    ''' SetLogPath stores is the one GetLogPath reads back.
    ''' </summary>
    Friend Shared Function GetLogPath() As String
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        Dim value As String = settings.getValue(StringDecoder.GetString(1379134056), StringDecoder.GetString(1379123780), StringDecoder.GetString(1379123794))
        settings = Nothing
        Return value
    End Function

    Friend Shared Sub SetLogPath(ByVal value As String)
        Dim settings As caltevex.com.DNSettings = SettingsProvider.GetSettings()
        settings.setValue(StringDecoder.GetString(1379134056), value, StringDecoder.GetString(1379123794))
        settings = Nothing
    End Sub

    ''' <summary>
    ''' Closing a document writes nothing, so the file keeps whatever the last call wrote.
    ''' </summary>
    Public Sub HandleDocumentClosed(ByVal doc As docTes) Implements IDocumentHandler.HandleDocumentClosed
    End Sub

End Class

#Region "classi di supporto"
''' <summary>
''' Serializable holder for four integer discount amounts. Top maps to buono, Right to the
''' loyal-customer promo, Bottom to the VIP promo and Left to the Blu promo.
''' </summary>
<System.Serializable()>
Public NotInheritable Class Spacing

    Private _sconPromoBlu As Integer = 0
    Private _sconPromoCliFedele As Integer = 0
    Private _promoVIP As Integer = 0
    Private _buono As Integer = 0

    Public Sub New()
    End Sub

    Public Sub New(ByVal buono As Integer, ByVal promoCliFedele As Integer, ByVal promoBlu As Integer, ByVal promoVIP As Integer)
        Me._buono = buono
        Me._sconPromoCliFedele = promoCliFedele
        Me._sconPromoBlu = promoBlu
        Me._promoVIP = promoVIP
    End Sub

    ''' <summary>
    ''' Adds buono, the loyal-customer amount and the VIP amount, then subtracts the Blu amount. For
    ''' example, 10 + 5 + 3 - 2 = 16. The result can be negative.
    ''' </summary>
    Public Function GetTotal() As Integer
        Return _buono + _sconPromoCliFedele + _promoVIP - _sconPromoBlu
    End Function

    ''' <summary>
    ''' Only positive amounts count, so a Spacing holding only zero or negative values makes
    ''' WriteSaleTicket skip the discount block.
    ''' </summary>
    Friend Function HasAnySpacing() As Boolean
        If (_sconPromoCliFedele > 0 Or _promoVIP > 0 Or _buono > 0 Or _sconPromoBlu > 0) Then
            Return True
        End If
        Return False
    End Function

    Public Function GetTop() As Integer
        Return _buono
    End Function
    Public Sub SetTop(ByVal value As Integer)
        _buono = value
    End Sub

    Public Function GetRight() As Integer
        Return _sconPromoCliFedele
    End Function
    Public Sub SetRight(ByVal value As Integer)
        _sconPromoCliFedele = value
    End Sub

    Public Function GetLeft() As Integer
        Return _sconPromoBlu
    End Function
    Public Sub SetLeft(ByVal value As Integer)
        _sconPromoBlu = value
    End Sub

    Public Function GetBottom() As Integer
        Return _promoVIP
    End Function
    Public Sub SetBottom(ByVal value As Integer)
        _promoVIP = value
    End Sub

End Class

''' <summary>
''' Collects an exception and two captions, builds a text report from them, and either shows it for
''' the user to send or save, or sends it silently.
''' </summary>
Public NotInheritable Class ErrorReporter
    Public Enum eERRACTION
        SEND = 0
        SAVE = 1
    End Enum
    Private _title As String
    Private _errorException As Exception
    Private _errorMessage As String
    Private _errorName As String
    Private _onScreenMessage As String
    ''' <summary>
    ''' The application title and version are captured once in the constructor and never change
    ''' afterwards.
    ''' </summary>
    Private ReadOnly _AppTitle As String = String.Empty
    Private ReadOnly _AppVersion As Version
    ''' <summary>
    ''' Report text produced by BuildErrorMessage. SendReport posts it and the SAVE choice writes it
    ''' to disk, so it must be built before either one runs.
    ''' </summary>
    Private _formattedMessage As String = String.Empty

    Public Sub New(ByVal ptitle As String _
            , ByVal Pexc As Exception _
            , Optional ByVal ponScrMesg As String = "Si è verificato un errore durante l'esecuzione dell'azione richiesta")

        ' ptitle goes to _onScreenMessage, which is the form title, and ponScrMesg goes to _title,
        ' which is the alternate caption and the report's second line.
        Me._onScreenMessage = ptitle
        Me._title = ponScrMesg
        Me._errorException = Pexc
        If Not Me._errorException Is Nothing Then
            ' The shown error name is the full type name with two StringDecoder substrings
            ' removed.
            Me._errorName = Me._errorException.GetType().ToString().Replace(StringDecoder.GetString(1379124652), String.Empty).Replace(StringDecoder.GetString(1379124671), String.Empty)
        Else
            ' Without an exception, a fixed placeholder name is used instead.
            Me._errorName = StringDecoder.GetString(1379124617)
        End If
        Me._AppTitle = My.Application.Info.Title
        Me._AppVersion = GetType(ErrorReporter).Assembly.GetName.Version
    End Sub

    Public Function ShowErrorDialog(ByVal chkAlternateErrorCaption As Boolean) As DialogResult
        Dim Res As DialogResult = Windows.Forms.DialogResult.Abort
        If Not Me._errorException Is Nothing Then
            ' The check compares exact types, so subclasses of SchemaCorrectionNeededException
            ' take the normal path. For this exact type, a settings flag is written, a message box
            ' is shown and Abort is returned, with no form and no report.
            If Me._errorException.GetType() Is GetType(DevExpress.Xpo.DB.Exceptions.SchemaCorrectionNeededException) Then
                'Rilevo l'errore di schema non congruente
                'devo provvedere ad aggiornare tutte le tabelle
                'questo problema si verifica durante l'aggiornamento 
                'del DEVEXPress.
                Dim scn As caltevex.com.DNSettings = SettingsProvider.GetSettings()
                scn.setValue(StringDecoder.GetString(1379113830), StringDecoder.GetString(1379124717), StringDecoder.GetString(1379124731))
                XtraMessageBox.Show(StringDecoder.GetString(1379124681), StringDecoder.GetString(1379124352), MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return Windows.Forms.DialogResult.Abort
            End If

        End If

        ' The report is built before the form opens so that the SAVE choice has content to write.
        Me.BuildErrorMessage()

        Using nFrmErrore As New frmErrore
            nFrmErrore.title = Me._onScreenMessage

            ' True shows the _title caption. False shows the error type name inside a template.
            If chkAlternateErrorCaption Then
                nFrmErrore.errorMessage = Me._title
            Else
                nFrmErrore.errorMessage = String.Format(StringDecoder.GetString(1379124382), Me._errorName)
            End If
            'Visualizzo la form con il messaggio applicativo da segnalare
            Res = nFrmErrore.ShowDialog()
            ' On OK the report is sent (SEND) or written to a file the user picks (SAVE).
            If Res = Windows.Forms.DialogResult.OK Then
                ' Only an OK result acts on the choice. Any other result just returns without
                ' sending or saving.
                Select Case nFrmErrore.errAction
                    Case eERRACTION.SEND
                        Me.SendReport(nFrmErrore.email, nFrmErrore.messaggio)
                    Case eERRACTION.SAVE
                        ' If the user cancels the save dialog, nothing is written.
                        Using d As New SaveFileDialog With {.FileName = "errore.txt"}
                            If d.ShowDialog() = DialogResult.OK Then IO.File.WriteAllText(d.FileName, Me._formattedMessage)
                        End Using
                End Select
            End If
        End Using
        Return Res
    End Function

    ''' <summary>
    ''' No UI is shown. The report gets a prefix line and is sent with an empty email and message,
    ''' so SendReport omits those two parameters.
    ''' </summary>
    Public Sub SendSilently()
        Me.BuildErrorMessage()
        Me._formattedMessage = StringDecoder.GetString(1379124265) & Me._formattedMessage
        Me.SendReport(String.Empty, String.Empty)
    End Sub

    ''' <summary>
    ''' Each call rebuilds the report from scratch. It holds a timestamp, both captions, the
    ''' exception's message, ToString and details (or a placeholder), and then any user notes.
    ''' </summary>
    Private Sub BuildErrorMessage()
        'carico la stringa costruita dell'errore

        Dim _errort As New System.Text.StringBuilder()
        _errort.AppendLine(StringDecoder.GetString(1379124225) & Date.Now)
        _errort.AppendLine(Me._onScreenMessage)
        _errort.AppendLine(Me._title)
        If Not Me._errorException Is Nothing Then
            _errort.AppendLine(Me._errorException.Message)
            _errort.AppendLine(StringDecoder.GetString(1379124236))
            _errort.AppendLine(Me._errorException.ToString())
            _errort.AppendLine(StringDecoder.GetString(1379124325))
            _errort.AppendLine(Me.GetExceptionDetails(Me._errorException))
        Else
            _errort.AppendLine(StringDecoder.GetString(1379124347))
        End If
        If Not String.IsNullOrWhiteSpace(Me._errorMessage) Then
            _errort.AppendLine(StringDecoder.GetString(1379125164))
            _errort.AppendLine(Me._errorMessage)
        End If
        Me._formattedMessage = _errort.ToString()

    End Sub

    ''' <summary>
    ''' Returns False when the report is blank, the HTTP unlock fails, or the response is Nothing.
    ''' Any exception also gives False, including one thrown by CreateRsaEncryptor. True means only
    ''' that a response arrived, because its body is not checked.
    ''' </summary>
    Private Function SendReport(ByVal email As String, ByVal message As String) As Boolean
        'invia l'email
        If String.IsNullOrWhiteSpace(Me._formattedMessage) Then
            Return False
        End If
        Dim RegistrationNum As String = String.Empty
        Try
            ' If reading the registration number fails, the exception is swallowed and an empty
            ' string is encrypted and sent instead.
            RegistrationNum = LicenseChecker.GetRegistrationNumber()
        Catch ex As Exception
        End Try
        Dim serverName As String = AppConfiguration.GetServerName()

        Try
            Dim http1 As New Chilkat.Http()
            Dim success As Boolean = http1.UnlockComponent(StringDecoder.GetString(1379125180))
            If (success <> True) Then
                Return False
            End If

            Using oRsa As Chilkat.Rsa = CreateRsaEncryptor()
                If (oRsa Is Nothing) Then
                    Return False
                End If

                Using req As New Chilkat.HttpRequest()
                    ' Every field is encrypted separately with the same public key.
                    req.AddParam(StringDecoder.GetString(1379125146), oRsa.EncryptStringENC(RegistrationNum, False))
                    req.AddParam(StringDecoder.GetString(1379125220), oRsa.EncryptStringENC(Me._formattedMessage, False))
                    req.AddParam(StringDecoder.GetString(1379125235), oRsa.EncryptStringENC(My.Application.Info.Title, False))
                    req.AddParam(StringDecoder.GetString(1379125242), oRsa.EncryptStringENC(AppVersionInfo.BuildVersionString(), False))
                    req.AddParam(StringDecoder.GetString(1379125188), oRsa.EncryptStringENC(AppConfiguration.GetServerName(), False))

                    ' The email and the message are added only when they are non-blank.
                    If Not String.IsNullOrWhiteSpace(email) Then
                        req.AddParam(StringDecoder.GetString(1379125198), oRsa.EncryptStringENC(email, False))
                    End If
                    If Not String.IsNullOrWhiteSpace(message) Then
                        req.AddParam(StringDecoder.GetString(1379125206), oRsa.EncryptStringENC(message, False))
                    End If
                    '-invio la stringa criptata al server
                    Using resp As Chilkat.HttpResponse = http1.PostUrlEncoded(StringDecoder.GetString(1379125024), req)
                        If (resp Is Nothing) Then
                            Return False
                        End If

                        Dim rep As String = resp.BodyStr
                        Return True
                    End Using
                End Using
            End Using

        Catch exc As Exception
            Return False
        End Try
    End Function

    Public Function GetExceptionDetails(ByVal ex As Exception) As String
        Dim hr As Integer = ex.HResult
        Dim details As String = String.Format(StringDecoder.GetString(1379125000), ex.GetType(), hr, ex.Message, Environment.NewLine, ex.StackTrace)
        Dim s As New StackTrace(ex, True)
        For Each sf As StackFrame In s.GetFrames
            If sf.GetFileLineNumber() > 0 Then
                details += String.Format(StringDecoder.GetString(1379125098), sf.GetFileLineNumber, System.IO.Path.GetFileName(sf.GetFileName), Environment.NewLine)
            End If
        Next
        Return details
    End Function

    ''' <summary>
    ''' Unlocks Chilkat RSA, loads the PEM from GetPublicKeyPem, sets the encoding mode and imports
    ''' the key as XML. On any failure it throws instead of returning Nothing.
    ''' </summary>
    Friend Shared Function CreateRsaEncryptor() As Chilkat.Rsa
        Dim unlockSuccess As Boolean
        Dim rsaDecryptor As New Chilkat.Rsa()

        unlockSuccess = rsaDecryptor.UnlockComponent(StringDecoder.GetString(1379131177))
        If (unlockSuccess <> True) Then
            Throw New Exception(StringDecoder.GetString(1379125066))
        End If
        Using pubKey As New Chilkat.PublicKey()

            unlockSuccess = pubKey.LoadOpenSslPem(GetPublicKeyPem())
            If (unlockSuccess <> True) Then
                Throw New Exception(StringDecoder.GetString(1379124873))
            End If
            rsaDecryptor.EncodingMode = StringDecoder.GetString(1379124929)
            unlockSuccess = rsaDecryptor.ImportPublicKey(pubKey.GetXml())
        End Using
        If (unlockSuccess <> True) Then
            Throw New Exception(StringDecoder.GetString(1379124940))
        End If
        Return rsaDecryptor
    End Function

    Friend Shared Function GetPublicKeyPem() As String
        ' The PEM is a header line followed by decoded lines, each ending with a newline through
        ' AppendLine, which LoadOpenSslPem parses as one block.
        Dim pem As New System.Text.StringBuilder(StringDecoder.GetString(1379124739))
        pem.AppendLine()
        pem.AppendLine(StringDecoder.GetString(1379124834))
        pem.AppendLine(StringDecoder.GetString(1379125675))
        pem.AppendLine(StringDecoder.GetString(1379125744))
        pem.AppendLine(StringDecoder.GetString(1379125561))
        pem.AppendLine(StringDecoder.GetString(1379125630))
        pem.AppendLine(StringDecoder.GetString(1379125383))
        pem.AppendLine(StringDecoder.GetString(1379125452))
        pem.AppendLine(StringDecoder.GetString(1379125269))
        pem.AppendLine(StringDecoder.GetString(1379125338))
        pem.AppendLine(StringDecoder.GetString(1379126243))
        pem.AppendLine(StringDecoder.GetString(1379126056))
        pem.AppendLine(StringDecoder.GetString(1379126129))
        pem.AppendLine(StringDecoder.GetString(1379126102))
        Return pem.ToString()
    End Function

    ''' <summary>
    ''' The title accessors read and write _onScreenMessage, which is the form title, not _title.
    ''' </summary>
    Public Function GetTitle() As String
        Return _onScreenMessage
    End Function

    Public Sub SetTitle(ByVal Value As String)
        _onScreenMessage = Value
    End Sub

    Public Function GetException() As Exception
        Return _errorException
    End Function

    Public Sub SetException(ByVal Value As Exception)
        _errorException = Value
    End Sub

    ''' <summary>
    ''' User notes are appended to the report under their own heading only when they are not blank.
    ''' </summary>
    Public Function GetUserNotes() As String
        Return _errorMessage
    End Function

    Public Sub SetUserNotes(ByVal Value As String)
        _errorMessage = Value
    End Sub

End Class

#End Region
