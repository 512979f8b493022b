Imports System.Net
Imports System.Reflection
Imports System.Windows.Forms
Imports DevExpress.Xpo
Imports synoTro.dradeTor

''' <summary>
''' Each test builds its data in a TestDatabase and drives forms by calling their private handlers
''' through the reflection helpers below. A DialogCloser answers the modal windows those handlers
''' open, and its Seen count shows how many messages or dialogs appeared.
''' </summary>
Public Class MarketingAndFidelityTests

    ' The program's INI settings go to a temp XDG_CONFIG_HOME while it lives.
    Private NotInheritable Class Sandbox
        Implements IDisposable
        ''' <summary>
        ''' A fresh GUID in the folder name keeps runs from sharing settings. Nothing here creates
        ''' the folder, so Dispose deletes it only if it exists.
        ''' </summary>
        Private ReadOnly _dir As String = Path.Combine(Path.GetTempPath(), "synoTro-h22-" & Guid.NewGuid().ToString("N"))
        ''' <summary>
        ''' This is read while the sandbox is built, before the constructor points the variable at
        ''' the temp folder. If it was Nothing, restoring it removes the variable again.
        ''' </summary>
        Private ReadOnly _old As String = Environment.GetEnvironmentVariable("XDG_CONFIG_HOME")
        Public Sub New()
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", _dir)
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", _old)
            If Directory.Exists(_dir) Then Directory.Delete(_dir, True)
        End Sub
    End Class

    ''' <summary>
    ''' The runtime type is searched first, then each base type in turn, with DeclaredOnly. This
    ''' finds private members declared on a base form, which one GetMember call with NonPublic would
    ''' not return. The first member of that name wins, so overloads are not told apart, and Nothing
    ''' comes back when no type has the name.
    ''' </summary>
    Private Shared Function Member(target As Object, name As String) As MemberInfo
        Dim t = target.GetType()
        While t IsNot Nothing
            Dim m = t.GetMember(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.DeclaredOnly).FirstOrDefault()
            If m IsNot Nothing Then Return m
            t = t.BaseType
        End While
        Return Nothing
    End Function

    Private Shared Sub Invoke(target As Object, name As String, ParamArray args As Object())
        ' For a name that is not found, the cast yields Nothing and the call throws, so a renamed
        ' handler makes the test fail.
        DirectCast(Member(target, name), MethodInfo).Invoke(target, args)
    End Sub

    Private Shared Function Field(target As Object, name As String) As Object
        Return DirectCast(Member(target, name), FieldInfo).GetValue(target)
    End Function

    Private Shared Sub Click(f As Object, handler As String)
        ' The object itself is passed as sender with empty event arguments, matching a handler's
        ' (sender, e) signature.
        Invoke(f, handler, f, EventArgs.Empty)
    End Sub

    Private Shared Function Recipient(name As String, cell As String) As ClientRecord
        ' The name goes in the first value and the phone number in the third; the deletion test
        ' reads the third value back.
        Dim r As New ClientRecord()
        r.SetFirstValue(name)
        r.SetThirdValue(cell)
        Return r
    End Function

    Private Shared Function NewType(s As Session, name As String) As tipoCliente
        Dim t As New tipoCliente(s) With {.gid = Guid.NewGuid(), .descrizione = name}
        t.Save()
        Return t
    End Function

    ''' <summary>
    ''' Points are earned per block of euro spent: 2 and 10 mean 2 points per 10 euro. A Nothing
    ''' type makes the default rate that types without a rate of their own fall back to.
    ''' </summary>
    Private Shared Sub NewRate(s As Session, type As tipoCliente, punti As Integer, euro As Integer)
        Call New fidelityPuntiTipoCliente(s) With {.gid = Guid.NewGuid(), .tipoCliente = type, .punti = punti, .euro = euro}.Save()
    End Sub

    ' A client of a type earning 2 points per 10 euro, and a sale of 259.90 to it.
    Private Shared Function NewSale(s As Session, Optional total As Decimal = 259.9D, Optional docType As String = "Documento Cassa", Optional withClient As Boolean = True) As docTes
        ' Seeding on every call is harmless, because a repeated seed adds no rows.
        FidelityTypeSeeder.SeedMovementTypes(s)
        ' The type, rate and client are reused when any exist in the session, so several sales in
        ' one session share one client. A rate is created only when no rate exists at all.
        Dim type = If(s.FindObject(Of tipoCliente)(Nothing), NewType(s, "Gold"))
        If s.FindObject(Of fidelityPuntiTipoCliente)(Nothing) Is Nothing Then NewRate(s, type, 2, 10)
        Dim c = If(s.FindObject(Of cliente)(Nothing), New cliente(s) With {.gid = Guid.NewGuid(), .descrizione = "Rossi", .idCliente = 100, .tipoCliente = type})
        ' With withClient False the document has no client, but the client is still saved.
        Dim d As New docTes(s) With {.gid = Guid.NewGuid(), .totDocIvato = total, .tipoDoc = docType, .cliente = If(withClient, c, Nothing)}
        s.Save(New Object() {c, d})
        Return d
    End Function

#Region "Marketing"

    ' With the stored account set, runs send while a local gateway takes one post and answers OK; returns the post's fields.
    ' The gateway is reached through the proxy setting: the proxy opens the tunnel that the HTTPS post asks for, and the
    ' gateway answers in it with a test certificate for the gateway's name, which only this helper trusts.
    Private Shared Function PostedToLocalGateway(send As Action) As List(Of String)
        ' These stored settings are what MarketingClient reads when sending. Both callers wrap
        ' this helper in a Sandbox, so the writes land in the temp folder.
        MarketingClient.WriteAccountId("salone")
        MarketingClient.WriteAccountKey("segreto")
        MarketingClient.WriteNumericCode("3331234567")
        Dim cert As New System.Security.Cryptography.X509Certificates.X509Certificate2(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "gateway.pfx"), "")
        ' Port 0 lets the system choose a free port, which is read back for the proxy address.
        Dim listener As New Sockets.TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port = DirectCast(listener.LocalEndpoint, IPEndPoint).Port
        Dim body As String = Nothing
        ' The server side runs on a background task and takes exactly one connection, so only one
        ' request gets an answer.
        Dim served = Threading.Tasks.Task.Run(
            Sub()
                Using client = listener.AcceptTcpClient(), net = client.GetStream()
                    ' The client first asks the proxy to tunnel to port 443. The request line is
                    ' checked, and the 200 answer makes the client start TLS inside the same
                    ' stream.
                    Assert.StartsWith("CONNECT sms-gateway.example:443 ", ReadHead(net))
                    Dim tunnel = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 Connection established" & vbCrLf & vbCrLf)
                    net.Write(tunnel, 0, tunnel.Length)
                    Using tls As New System.Net.Security.SslStream(net)
                        tls.AuthenticateAsServer(cert)
                        Dim head = ReadHead(tls)
                        ' A client that sent Expect 100-continue holds back the body until this
                        ' interim reply arrives, so without it the body read below would wait
                        ' forever.
                        If head.IndexOf("100-continue", StringComparison.OrdinalIgnoreCase) >= 0 Then
                            Dim goOn = Text.Encoding.ASCII.GetBytes("HTTP/1.1 100 Continue" & vbCrLf & vbCrLf)
                            tls.Write(goOn, 0, goOn.Length)
                        End If
                        ' The body size comes from Content-Length. The loop keeps reading because
                        ' a single Read may return fewer bytes than asked.
                        Dim length = CInt(Text.RegularExpressions.Regex.Match(head, "Content-Length: *(\d+)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value)
                        Dim data(length - 1) As Byte, got = 0
                        While got < length
                            got += tls.Read(data, got, length - got)
                        End While
                        body = Text.Encoding.UTF8.GetString(data)
                        ' This reply is what send receives back, and Connection close ends the
                        ' exchange after it.
                        Dim answer = "esito=OK&id=1"
                        Dim reply = Text.Encoding.ASCII.GetBytes("HTTP/1.1 200 OK" & vbCrLf & "Content-Length: " & answer.Length & vbCrLf & "Connection: close" & vbCrLf & vbCrLf & answer)
                        tls.Write(reply, 0, reply.Length)
                    End Using
                End Using
            End Sub)
        ' The proxy and the certificate callback are process-wide, so both are saved here and
        ' restored in Finally.
        Dim oldProxy = WebRequest.DefaultWebProxy
        Dim oldCheck = ServicePointManager.ServerCertificateValidationCallback
        WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:" & port & "/")
        ' Only a certificate whose hash equals the test certificate's is accepted.
        ServicePointManager.ServerCertificateValidationCallback = Function(sender, c, chain, errors) c IsNot Nothing AndAlso c.GetCertHashString() = cert.GetCertHashString()
        Try
            send()
            ' The wait lasts up to 10 seconds. A failed assertion inside the task comes back from
            ' Wait as an exception, and a timeout fails the Assert.True.
            Assert.True(served.Wait(10000))
        Finally
            WebRequest.DefaultWebProxy = oldProxy
            ServicePointManager.ServerCertificateValidationCallback = oldCheck
            listener.Stop()
        End Try
        ' The body is split on & before URL-decoding, so each field stays as "name=value" and an
        ' encoded & inside a value does not split it.
        Return body.Split("&"c).Select(Function(p) WebUtility.UrlDecode(p)).ToList()
    End Function

    ' Reads an HTTP head up to its blank line, a byte at a time, so that nothing after it is taken.
    Private Shared Function ReadHead(s As Stream) As String
        Dim head As New Text.StringBuilder()
        ' Reading stops at the blank line or at end of stream, where ReadByte gives -1. Each byte
        ' becomes one character, which is enough for an ASCII head.
        While Not head.ToString().EndsWith(vbCrLf & vbCrLf)
            Dim b = s.ReadByte()
            If b < 0 Then Exit While
            head.Append(ChrW(b))
        End While
        Return head.ToString()
    End Function

    <Fact>
    Public Sub SendScreenPostsTheMessageWithItsMergeFieldAndTheStoredAccountToTheGateway()
        Using box As New Sandbox(), db As New TestDatabase()
            Dim fields = PostedToLocalGateway(
                Sub()
                    Using f As New MarketingMessageForm()
                        ' The test sets one recipient, a message carrying the merge field named by
                        ' the decoded string, and channel choice 0, then sends through the private
                        ' handler.
                        f.AddRecipientEntry(Recipient("Mario", "3401112222"))
                        f.UcSMSTextEdit1.SetMessage("Ciao " & StringDecoder.GetString(1379111935))
                        f.cboTipoMessaggio.SelectedIndex = 0
                        Click(f, "cmdSend_Click")
                    End Using
                End Sub)
            ' The post must carry the recipient row as "0;insert" plus the number, the merge
            ' values for row 0, the text, the action name, the stored id and key, and the stored
            ' numeric code with 39 in front.
            Assert.Contains("0;insert 3401112222", fields)
            Assert.Contains("0=Mario;" & StringDecoder.GetString(1379111935), fields)
            Assert.Contains("messaggio=Ciao " & StringDecoder.GetString(1379111935), fields)
            Assert.Contains("marketingdb=SMS_InviaMarketing", fields)
            Assert.Contains("username=salone", fields)
            Assert.Contains("password=segreto", fields)
            Assert.Contains("fornitore=393331234567", fields)
        End Using
    End Sub

    <Fact>
    Public Sub SendingWithoutServerRecipientsOrChannelAnswersAnErrorReplyInsteadOfThrowing()
        Using box As New Sandbox()
            ' Only the account id is stored, with no numeric code, so the first client has no
            ' channel.
            MarketingClient.WriteAccountId("salone")
            Dim client As New MarketingClient(MarketingClient.ActionKind.SMS_InviaMarketing)
            client.SetFieldFilter("Ciao")
            ' With no entries, SendRequest returns a reply dictionary with esito Errore and a
            ' "nessun nominativo" message rather than throwing.
            Dim reply = client.SendRequest()
            Assert.Equal("Errore", reply("esito"))
            Assert.Contains("nessun nominativo", reply("errore"))
            client.AddEntry(Recipient("Mario", "3401112222"))
            ' An entry is now present, but with no stored code the error becomes "nessun canale".
            Assert.Contains("nessun canale", client.SendRequest()("errore"))
            MarketingClient.WriteNumericCode("3331234567")
            client = New MarketingClient(MarketingClient.ActionKind.SMS_InviaMarketing)
            client.SetFieldFilter("Ciao")
            client.AddEntry(Recipient("Mario", "3401112222"))
            Dim oldProxy = WebRequest.DefaultWebProxy
            ' With the code stored, a fresh client is sent through a proxy at a local port where
            ' the test expects the request to fail. The failure still comes back as an Errore
            ' reply with id "0".
            WebRequest.DefaultWebProxy = New WebProxy("http://127.0.0.1:9/")
            Try
                reply = client.SendRequest()
            Finally
                WebRequest.DefaultWebProxy = oldProxy
            End Try
            Assert.Equal("Errore", reply("esito"))
            Assert.Equal("0", reply("id"))
        End Using
    End Sub

    <Fact>
    Public Sub DeletingARecipientRowTakesItOutOfTheListThatIsSent()
        ' Yes answers the confirmation that the Delete key raises.
        Using db As New TestDatabase(), f As New MarketingMessageForm(), closer As New DialogCloser(DialogResult.Yes)
            f.AddRecipientEntry(Recipient("Mario", "3401112222"))
            f.AddRecipientEntry(Recipient("Anna", "3403334444"))
            f.Show()
            f.GridView1.FocusedRowHandle = 0
            ' The Delete key goes through the grid's private PreviewKeyDown handler while row 0,
            ' the first recipient, is focused.
            Invoke(f, "GridControl1_PreviewKeyDown", f.GridControl1, New PreviewKeyDownEventArgs(Keys.Delete))
            ' The private field navigationStack holds the MarketingClient whose entries are sent.
            ' After the delete, only the second recipient is left there and in the grid's
            ' collection.
            Dim client = DirectCast(Field(f, "navigationStack"), MarketingClient)
            Assert.Equal(1, client.GetEntryCount())
            Assert.Equal("3403334444", client.GetEntries().Single().GetThirdValue())
            Assert.Equal(1, f.XpCollection1.Count)
        End Using
    End Sub

    <Fact>
    Public Sub SavingTheTextAsATemplateStoresAnSmsTemplate()
        Using db As New TestDatabase()
            ' The add handler opens MessageTemplateForm, which the closer saves through salvaDati
            ' before OK closes it. Any other window simply gets OK.
            Using f As New MarketingMessageForm(), closer As New DialogCloser(DialogResult.OK, Sub(d) TryCast(d, MessageTemplateForm)?.salvaDati())
                f.UcSMSTextEdit1.SetMessage("Promo di maggio")
                Click(f, "cmdAdd_Click")
                Assert.Equal(1, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Dim t = New XPCollection(Of msgTemplate)(s).Single()
                Assert.Equal("Promo di maggio", t.testo)
                ' Exactly one template must be stored, with the typed text and tipo 1.
                Assert.Equal(1, t.tipo)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub UsingATemplateReplacesTheTextOnlyWhenTheUserConfirms()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                Call New msgTemplate(s) With {.gid = Guid.NewGuid(), .testo = "Buon compleanno", .tipo = 1}.Save()
            End Using
            ' No comes first and must keep "vecchio". Yes must replace it with the template's
            ' text. Each round uses a new form.
            For Each answer In {DialogResult.No, DialogResult.Yes}
                Using f As New MarketingMessageForm(), closer As New DialogCloser(answer)
                    f.Show()
                    ' The one stored template is focused in the template grid before the handler
                    ' reads it.
                    f.AdvBandedGridView1.FocusedRowHandle = 0
                    f.UcSMSTextEdit1.SetMessage("vecchio")
                    Click(f, "cmdUseTemplate_Click")
                    Assert.Equal(If(answer = DialogResult.No, "vecchio", "Buon compleanno"), f.UcSMSTextEdit1.GetMessage())
                End Using
            Next
        End Using
    End Sub

#End Region

#Region "Fidelity"

    ''' <summary>
    ''' There is a default rate of 1 point per 20 euro, and a gold rate of 2 per 10 is added through
    ''' the form. For 259.90, gold counts 25 whole tens × 2 = 50 and base counts 12 whole twenties ×
    ''' 1 = 12. Whole blocks of spending are counted before multiplying.
    ''' </summary>
    <Fact>
    Public Sub RateAddedForAClientTypeGivesItsPointsAndOtherTypesTheDefaultRate()
        Using db As New TestDatabase()
            Dim gold, base As tipoCliente
            Using s = db.NewSession()
                gold = NewType(s, "Gold")
                base = NewType(s, "Base")
                NewRate(s, Nothing, 1, 20)
            End Using
            ' Only the rate editor is filled: gold type, 2 points, 10 euro, then its save handler.
            Dim fill = Sub(d As Form)
                           Dim p = TryCast(d, frmFidelityPuntiTipoCliente)
                           If p Is Nothing Then Return
                           p.lueTipoCliente.EditValue = gold.gid
                           p.txtPunti.EditValue = 2
                           p.txtEuroSpesi.EditValue = 10
                           Click(p, "SimpleButton2_Click")
                       End Sub
            Using f As New frmFidelityConfigurazione(), closer As New DialogCloser(DialogResult.OK, fill)
                ' The same gold rate is added twice. The closer sees three windows, yet only the
                ' default and gold rates end up stored, so the repeat adds no row.
                Click(f, "cmdAdd_Click")
                Click(f, "cmdAdd_Click")
                Assert.Equal(3, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Assert.Equal(2, New XPCollection(Of fidelityPuntiTipoCliente)(s).Count)
            End Using
            Assert.Equal(50, New LoyaltyPoints(100, gold.gid, "").ComputePoints(259.9D))
            Assert.Equal(12, New LoyaltyPoints(100, base.gid, "").ComputePoints(259.9D))
        End Using
    End Sub

    <Fact>
    Public Sub SaleAwardsPointsAtTheClientTypesRateAndTheyMakeTheBalance()
        Using db As New TestDatabase()
            Dim doc As docTes
            Using s = db.NewSession()
                doc = NewSale(s)
            End Using
            Dim lp As New LoyaltyPoints(100, doc.cliente.tipoCliente.gid, "")
            ' The award returns the points it recorded: 259.90 gives 25 tens × 2 = 50. The
            ' client's balance with no further filter sums to the same 50.
            Assert.Equal(50, lp.AwardPointsForDocument(doc.gid))
            Assert.Equal(50, LoyaltyPoints.GetPointsBalance(doc.cliente, Nothing))
        End Using
    End Sub

    <Fact>
    Public Sub SalesWithoutClientOrTotalGiveNoPointsAndACreditNoteTakesThemBack()
        Using db As New TestDatabase()
            Dim docs As New List(Of docTes)
            Using s = db.NewSession()
                ' The sales, in order: no client, a zero total, 5 euro (less than one 10-euro
                ' block), a full sale, and a credit note for the same amount negated.
                docs.Add(NewSale(s, withClient:=False))
                docs.Add(NewSale(s, 0D))
                docs.Add(NewSale(s, 5D))
                docs.Add(NewSale(s))
                docs.Add(NewSale(s, -259.9D, tipoFattura.NCredito))
            End Using
            ' docs(1) supplies the client because docs(0) has none; all the others share the
            ' single client from NewSale.
            Dim lp As New LoyaltyPoints(100, docs(1).cliente.tipoCliente.gid, "")
            ' The credit note awards -50, so it cancels the full sale's 50 and the balance returns
            ' to 0.
            Assert.Equal({0, 0, 0, 50, -50}, docs.Select(Function(d) lp.AwardPointsForDocument(d.gid)).ToArray())
            Assert.Equal(0, LoyaltyPoints.GetPointsBalance(docs(1).cliente, Nothing))
            ' A type with no rate of its own gets 0 here, because the only rate belongs to the
            ' first type and, unlike the rate test, no default rate exists.
            Assert.Equal(0, New LoyaltyPoints(100, Guid.NewGuid(), "").ComputePoints(259.9D))
        End Using
    End Sub


    <Fact>
    Public Sub ResettingTheLedgerNeedsTwoConfirmationsAndThenRemovesEveryonesPoints()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                Dim doc = NewSale(s)
                ' One award leaves one fidelityPunto row for the reset to remove.
                Call New LoyaltyPoints(100, doc.cliente.tipoCliente.gid, "").AwardPointsForDocument(doc.gid)
            End Using
            ' No comes first: one confirmation appears and the row stays. Yes brings a second
            ' confirmation, after which the rows are removed.
            For Each answer In {DialogResult.No, DialogResult.Yes}
                Using ledger As New FidelityPointsControl(), closer As New DialogCloser(answer)
                    ' Execute loads the ledger before the reset handler runs.
                    ledger.Execute()
                    Click(ledger, "cmdAzzeraPunti_Click")
                    Assert.Equal(If(answer = DialogResult.No, 1, 2), closer.Seen.Count)
                End Using
                Using s = db.NewSession()
                    Assert.Equal(If(answer = DialogResult.No, 1, 0), New XPCollection(Of fidelityPunto)(s).Count)
                End Using
            Next
        End Using
    End Sub

    ' Gives the prize shown in the editor its name and points, then saves through the editor.
    Private Shared Sub SavePrize(d As Form, name As String, points As Integer)
        Dim e = TryCast(d, PremioEditForm)
        If e Is Nothing Then Return
        ' The editor's private _premio is the object its save stores.
        Dim p = DirectCast(Field(e, "_premio"), fidelityPremio)
        p.descrizione = name
        p.punti = points
        e.salvaDati()
    End Sub

    <Fact>
    Public Sub PrizeCatalogueAddsEditsAndDeletesAPrize()
        Using db As New TestDatabase(), host As New Form()
            ' The prize list is hosted in a shown form so its grid works. Disposing the host also
            ' disposes the list.
            Dim f As New FidelityPrizeForm()
            host.Controls.Add(f)
            host.Show()
            Using closer As New DialogCloser(DialogResult.OK, Sub(d) SavePrize(d, "Phon", 200))
                ' Execute loads the list. AddNew opens the editor, which SavePrize fills with 200
                ' points and saves.
                f.Execute()
                Invoke(f, "AddNew")
            End Using
            Using s = db.NewSession()
                Assert.Equal(200, New XPCollection(Of fidelityPremio)(s).Single().punti)
            End Using
            Using closer As New DialogCloser(DialogResult.OK, Sub(d) SavePrize(d, "Phon pro", 250))
                ' Row 0 is focused so the edit and the delete act on the one stored prize; the
                ' delete's confirmation is answered Yes.
                f.GridView.FocusedRowHandle = 0
                Invoke(f, "EditRecord")
            End Using
            Using s = db.NewSession()
                Dim p = New XPCollection(Of fidelityPremio)(s).Single()
                Assert.Equal("Phon pro", p.descrizione)
                Assert.Equal(250, p.punti)
            End Using
            Using closer As New DialogCloser(DialogResult.Yes)
                f.GridView.FocusedRowHandle = 0
                Invoke(f, "DeleteRecord")
            End Using
            Using s = db.NewSession()
                Assert.Equal(0, New XPCollection(Of fidelityPremio)(s).Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PrizeEditorRefusesAPrizeWithoutNameOrPointsAndDemoAllowsOnlyOnePrize()
        Using db As New TestDatabase(), f As New FidelityPrizeForm()
            ' One prize has no name and the other no points, both in the form's own session. Each
            ' save shows one message and stores nothing.
            For Each bad In {New fidelityPremio(f.Session1) With {.punti = 10}, New fidelityPremio(f.Session1) With {.descrizione = "Phon"}}
                Using e As New PremioEditForm(bad, AddressOf f.SaveRecord), closer As New DialogCloser(DialogResult.OK)
                    e.salvaDati()
                    Assert.Equal(1, closer.Seen.Count)
                End Using
            Next
            Using s = db.NewSession()
                Assert.Equal(0, New XPCollection(Of fidelityPremio)(s).Count)
                ' A prize stored directly makes loading show one message and leave the add command
                ' disabled.
                Call New fidelityPremio(s) With {.gid = Guid.NewGuid(), .descrizione = "Phon", .punti = 10}.Save()
            End Using
            Using closer As New DialogCloser(DialogResult.OK)
                f.Execute()
                Assert.Equal(1, closer.Seen.Count)
            End Using
            Assert.False(f.UcGridCommands1.cmdAddNew.Enabled)
        End Using
    End Sub

    Private Shared Function Redemption(available As Integer) As frmFidelityScaricoPunti
        ' Available points are set before the load handler, which is called directly so the dialog
        ' is never shown.
        Dim f As New frmFidelityScaricoPunti With {.puntiDisponibili = available}
        Invoke(f, "frmFidelityScaricoPunti_Load", f, EventArgs.Empty)
        Return f
    End Function

    <Fact>
    Public Sub RedemptionDialogGivesTheChosenPointsAsADiscount()
        Using f = Redemption(50)
            ' Taking 30 of the 50 in the default mode gives OK, the discount kind and 30 points.
            f.txtPunti.Value = 30
            Click(f, "cmdConferma_Click")
            Assert.Equal(DialogResult.OK, f.DialogResult)
            Assert.Equal(frmFidelityScaricoPunti.eTIPOSCARICO.SCONTO, f.tipoScarico)
            Assert.Equal(30, f.puntiDaScaricare)
        End Using
    End Sub

    <Fact>
    Public Sub RedemptionRefusesMorePointsThanAvailableAndAPrizeModeWithoutPrize()
        ' The closer outlives the dialog so it counts both refusals.
        Using closer As New DialogCloser(DialogResult.OK)
            Using f = Redemption(50)
                ' Asking for 60 of 50 is refused, and DialogResult stays None.
                f.txtPunti.Value = 60
                Click(f, "cmdConferma_Click")
                Assert.Equal(DialogResult.None, f.DialogResult)
                ' Mode 1 is the one that yields PREMIO below. Confirming in it with no prize
                ' chosen is refused as well.
                f.rgTipoScarico.EditValue = 1
                Click(f, "cmdConferma_Click")
                Assert.Equal(DialogResult.None, f.DialogResult)
            End Using
            Assert.Equal(2, closer.Seen.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PrizePickersOfferOnlyAffordablePrizesAndTheChosenOneIsRedeemedForItsPoints()
        Using db As New TestDatabase()
            Dim phon, casco As fidelityPremio
            Using s = db.NewSession()
                ' With 50 points available, only the 40-point prize is affordable; the 90-point
                ' one is not.
                phon = New fidelityPremio(s) With {.gid = Guid.NewGuid(), .descrizione = "Phon", .punti = 40}
                casco = New fidelityPremio(s) With {.gid = Guid.NewGuid(), .descrizione = "Casco", .punti = 90}
                s.Save(New Object() {phon, casco})
            End Using
            Dim offered As New List(Of String)
            Dim pickTile = Sub(d As Form)
                               ' Each picker must lie inside its screen's working area. Tiles are
                               ' the buttons whose text contains "Costo", and the first one is
                               ' clicked; windows without tiles are left alone.
                               Assert.True(Screen.FromControl(d).WorkingArea.Contains(d.Bounds))
                               Dim tiles = AllControls(d).OfType(Of Button)().Where(Function(b) b.Text.Contains("Costo")).ToList()
                               offered.AddRange(tiles.Select(Function(b) b.Text))
                               tiles.FirstOrDefault()?.PerformClick()
                           End Sub
            Using f = Redemption(50), closer As New DialogCloser(DialogResult.OK, pickTile)
                f.rgTipoScarico.EditValue = 1
                ' After picking, confirming gives the prize kind, the chosen prize's gid and its
                ' 40 points.
                Click(f, "cmdScegliPremio_Click")
                Click(f, "cmdConferma_Click")
                Assert.Equal(DialogResult.OK, f.DialogResult)
                Assert.Equal(frmFidelityScaricoPunti.eTIPOSCARICO.PREMIO, f.tipoScarico)
                Assert.Equal(phon.gid, f.gidPremio)
                Assert.Equal(40, f.puntiDaScaricare)
            End Using
            ' Only one tile was offered across the pickers.
            Assert.Single(offered)
            Assert.Contains("Phon", offered(0))
            Dim search = Sub(d As Form)
                             Dim r = TryCast(d, frmRicercaPremioFedelta)
                             If r Is Nothing Then Return
                             r.txtRicerca.Text = "Casco"
                             ' The search window types the name of the 90-point prize and presses
                             ' Enter through its KeyDown handler.
                             Invoke(r, "txtRicerca_KeyDown", r.txtRicerca, New KeyEventArgs(Keys.Enter))
                         End Sub
            Using f = Redemption(50), closer As New DialogCloser(DialogResult.OK, search)
                f.rgTipoScarico.EditValue = 1
                Click(f, "cmdCercaPremio_Click")
                ' The unaffordable prize is not taken, so gidPremio stays empty; the search window
                ' plus one more window appear.
                Assert.Equal(Guid.Empty, f.gidPremio)
                Assert.Equal(2, closer.Seen.Count)
            End Using
        End Using
    End Sub

    Friend Shared Iterator Function AllControls(c As Control) As IEnumerable(Of Control)
        ' Depth-first and lazy: each control is yielded before its children.
        For Each child As Control In c.Controls
            Yield child
            For Each d In AllControls(child)
                Yield d
            Next
        Next
    End Function

#End Region

#Region "Promotions, subscriptions, discounts"

    ' Article A1 (12.20 with 22% VAT) in a 10% discount promotion running from today for ten days.
    Private Shared Function NewPromotion(s As Session, Optional type As tipoCliente = Nothing, Optional startDay As Integer = 0) As promozione
        ' The first article found is reused; only the first call creates the 22% VAT code and the
        ' article.
        Dim a = s.FindObject(Of articolo)(Nothing)
        If a Is Nothing Then
            a = New articolo(s) With {.gid = Guid.NewGuid(), .idArticolo = "A1", .descrizione = "Shampoo", .listinoIvato = 12.2D,
                                      .codiceIVA = New codiceIVA(s) With {.gid = Guid.NewGuid(), .percentuale = 22D}}
            s.Save(New Object() {a.codiceIVA, a})
        End If
        ' A Nothing type makes the promotion general. startDay moves the start, and the end falls
        ' ten days later.
        Dim p As New promozione(s) With {.gid = Guid.NewGuid(), .descrizione = "Maggio", .tipo = 1, .sconto = 10D, .idTipoCliente = type,
                                         .dataInizio = Today.AddDays(startDay), .dataFine = Today.AddDays(startDay + 10)}
        ' The promotion and its 10% article row are saved together.
        s.Save(New Object() {p, New promozioneArticolo(s) With {.gid = Guid.NewGuid(), .idPromozione = p, .idArticolo = a, .sconto = 10D}})
        Return p
    End Function

    <Fact>
    Public Sub DuplicatingAPromotionIntoANewPeriodCopiesItsArticlesAtTheDiscountedPrice()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                NewPromotion(s)
            End Using
            ' The edit dialog gets a new name and days 20 to 30, which do not overlap the
            ' original's days 0 to 10. Article copying is turned on and OK is clicked.
            Dim fill = Sub(d As Form)
                           Dim x = TryCast(d, PromotionEditDialog)
                           If x Is Nothing Then Return
                           x.SetDescription("Giugno")
                           x.SetStartDate(Today.AddDays(20))
                           x.SetEndDate(Today.AddDays(30))
                           x.SetCopyArticles(True)
                           Click(x, "cmdOK_Click")
                       End Sub
            Using host As New Form(), f As New PromotionsForm(), closer As New DialogCloser(DialogResult.OK, fill)
                host.Controls.Add(f)
                host.Show()
                f.Execute()
                f.MainView.FocusedRowHandle = 0
                ' The duplicate handler acts on the focused promotion.
                Invoke(f, "duplicato")
                Assert.Equal(1, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Dim copy = s.FindObject(Of promozione)(New DevExpress.Data.Filtering.BinaryOperator("descrizione", "Giugno"))
                Assert.Equal(10D, copy.sconto)
                Dim item = copy.articoli.Single()
                Assert.Equal("A1", item.idArticolo.idArticolo)
                ' 12.20 less 10% gives 10.98 gross, and 10.98 / 1.22 gives 9.00 net.
                Assert.Equal(10.98D, item.prezzoIvato)
                Assert.Equal(9D, item.prezzo)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PromotionMatchIsScheduledForItsOwnArticleAndAConflictForOverlappingGeneralOrSameTypePromotions()
        Using db As New TestDatabase(), s = db.NewSession()
            Dim x = NewType(s, "Gold"), y = NewType(s, "Base")
            Dim own = NewPromotion(s, x)
            Dim a = s.FindObject(Of articolo)(Nothing)
            ' Candidates are never saved and run for five days from the given day.
            Dim candidate = Function(type As tipoCliente, startDay As Integer) New promozione(s) With {.gid = Guid.NewGuid(), .idTipoCliente = type, .dataInizio = Today.AddDays(startDay), .dataFine = Today.AddDays(startDay + 5)}
            Assert.Equal(PromotionRules.PromotionMatch.PROGRAMMATA, PromotionRules.FindPromotionMatch(a, own))
            ' A general or same-type promotion overlapping days 2 to 7 is IN_ELABORAZIONE. Another
            ' type, or the same type at days 20 to 25 (after the own one ends at day 10), is
            ' DA_DEFINIRE.
            Assert.Equal(PromotionRules.PromotionMatch.IN_ELABORAZIONE, PromotionRules.FindPromotionMatch(a, candidate(Nothing, 2)))
            Assert.Equal(PromotionRules.PromotionMatch.IN_ELABORAZIONE, PromotionRules.FindPromotionMatch(a, candidate(x, 2)))
            Assert.Equal(PromotionRules.PromotionMatch.DA_DEFINIRE, PromotionRules.FindPromotionMatch(a, candidate(y, 2)))
            Assert.Equal(PromotionRules.PromotionMatch.DA_DEFINIRE, PromotionRules.FindPromotionMatch(a, candidate(x, 20)))
        End Using
    End Sub

    <Fact>
    Public Sub PromotionForAClientTypeDiscountsItsClientsAndNotAClientWithoutType()
        Using db As New TestDatabase(), s = db.NewSession(), closer As New DialogCloser(DialogResult.OK)
            Dim gold = NewType(s, "Gold")
            NewPromotion(s, gold)
            Dim a = s.FindObject(Of articolo)(Nothing)
            Dim promos As New XPCollection(Of promozioneArticolo)(s)
            ' The gold client gets the 10% discount, and a client with no type gets 0. Exactly one
            ' window appears across these calls.
            Assert.Equal(10D, ArticleStock.CalculateDiscount(a, New cliente(s) With {.tipoCliente = gold}, promos))
            Assert.Equal(0D, ArticleStock.CalculateDiscount(a, New cliente(s), promos))
            Assert.Equal(1, closer.Seen.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DemoRefusesASecondPromotionAndDeletingOneTakesItsArticlesWithIt()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                NewPromotion(s)
            End Using
            Using host As New Form(), f As New PromotionsForm(), closer As New DialogCloser(DialogResult.Yes)
                host.Controls.Add(f)
                host.Show()
                f.Execute()
                ' With one promotion stored, adding is refused with one message. Deleting asks
                ' once, is answered Yes, and removes the promotion together with its article rows.
                Invoke(f, "promozioneAdd")
                Assert.Equal(1, closer.Seen.Count)
                f.MainView.FocusedRowHandle = 0
                Invoke(f, "promozioneDelete")
                Assert.Equal(2, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Assert.Equal(0, New XPCollection(Of promozione)(s).Count)
                Assert.Equal(0, New XPCollection(Of promozioneArticolo)(s).Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub NewSubscriptionIsSavedWithItsOwnArticleCarryingCodeAndPrices()
        Using db As New TestDatabase()
            Dim refs As New List(Of Guid)
            Using s = db.NewSession()
                ' Producer, category, VAT code and department are stored, with their gids kept in
                ' that order for the lookups below.
                For Each o As XPO_BASE In {New Produttore(s), New merceologica(s), New codiceIVA(s), New repartoCassa(s)}
                    o.gid = Guid.NewGuid()
                    o.Save()
                    refs.Add(o.gid)
                Next
            End Using
            Using list As New SubscriptionListForm(), closer As New DialogCloser(DialogResult.No)
                ' The form gets an unsaved subscription in the list's session, and the list's save
                ' method as its callback.
                Using f As New SubscriptionForm(New abbonamento(list.Session1), AddressOf list.SaveSubscription)
                    f.ArticleIdEdit.EditValue = "ABB01"
                    f.DescriptionEdit.EditValue = "Dieci pieghe"
                    f.CashDescriptionEdit.EditValue = "Pieghe x10"
                    f.ProducerLookup.EditValue = refs(0)
                    f.CategoryLookup.EditValue = refs(1)
                    f.VatCodeLookup.EditValue = refs(2)
                    f.CashDepartmentLookup.EditValue = refs(3)
                    f.ListPriceEdit.EditValue = 100D
                    f.TaxedListPriceEdit.EditValue = 122D
                    ' Saving stores the subscription and one article with the typed code and
                    ' prices. The closer answers the single question with No, and the save still
                    ' happens.
                    f.salvaDati()
                End Using
                Assert.Equal(1, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Dim abb = New XPCollection(Of abbonamento)(s).Single()
                Assert.Equal("Dieci pieghe", abb.descrizione)
                Dim art = abb.articoli.Single()
                Assert.Equal("ABB01", art.idArticolo)
                Assert.Equal("Pieghe x10", art.descrizioneCassa)
                Assert.Equal(100D, art.listinoNetto)
                Assert.Equal(122D, art.listinoIvato)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DemoRefusesASecondSubscriptionAndDeletingOneAsksFirst()
        Using db As New TestDatabase()
            Using s = db.NewSession()
                Call New abbonamento(s) With {.gid = Guid.NewGuid(), .descrizione = "Dieci pieghe"}.Save()
            End Using
            Using host As New Form(), f As New SubscriptionListForm(), closer As New DialogCloser(DialogResult.Yes)
                host.Controls.Add(f)
                host.Show()
                f.Execute()
                ' With one subscription stored, adding is refused with one message. The delete
                ' then asks, and Yes removes it.
                Invoke(f, "fxt_adAggiungi")
                Assert.Equal(1, closer.Seen.Count)
                f.MainView.FocusedRowHandle = 0
                Invoke(f, "fxt_adCancella")
                Assert.Equal(2, closer.Seen.Count)
            End Using
            Using s = db.NewSession()
                Assert.Equal(0, New XPCollection(Of abbonamento)(s).Count)
            End Using
        End Using
    End Sub

    ' A producer-and-category discount whose ten percentages are typed into the editor's fields.
    Private Shared Function DiscountEditor(s As Session, values As Decimal(), Optional withCategory As Boolean = True) As DiscountEditForm
        ' The producer is always set and the category only when withCategory is true. Each is
        ' saved before the editor opens.
        Dim d As New sconto(s) With {.produttore = New Produttore(s) With {.gid = Guid.NewGuid(), .descrizione = "L'Oreal"}}
        If withCategory Then d.merceologica = New merceologica(s) With {.gid = Guid.NewGuid(), .descrizione = "Shampoo"}
        d.produttore.Save()
        d.merceologica?.Save()
        Dim f As New DiscountEditForm(d, Nothing)
        f.Show()
        For i = 1 To 10
            ' The spin editors txtSconto1 to txtSconto10 are found by name in nested controls,
            ' taking values(0) to values(9). WriteValue pushes each value into the bound discount
            ' at once, without waiting for a focus change.
            Dim editor = DirectCast(f.DataLayoutControl1.Controls.Find("txtSconto" & i, True)(0), DevExpress.XtraEditors.SpinEdit)
            editor.EditValue = values(i - 1)
            editor.DataBindings(0).WriteValue()
        Next
        ' The caller disposes the returned editor.
        Return f
    End Function

    <Fact>
    Public Sub DiscountIsSavedWithItsTenPercentages()
        Using db As New TestDatabase()
            ' 0 and 100 are included, so both ends of the range must be accepted.
            Using s = db.NewSession(), f = DiscountEditor(s, {0D, 5D, 10D, 15D, 20D, 25D, 30D, 40D, 50D, 100D})
                f.salvaDati()
            End Using
            Using s = db.NewSession()
                Dim d = New XPCollection(Of sconto)(s).Single()
                Assert.Equal({0D, 5D, 10D, 15D, 20D, 25D, 30D, 40D, 50D, 100D}, {d.sconto1, d.sconto2, d.sconto3, d.sconto4, d.sconto5, d.sconto6, d.sconto7, d.sconto8, d.sconto9, d.sconto10})
                Assert.Equal("Shampoo", d.merceologica.descrizione)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub DiscountOutside0To100OrWithoutCategoryIsRefused()
        Using db As New TestDatabase(), closer As New DialogCloser(DialogResult.OK)
            Dim ok = Enumerable.Repeat(10D, 10).ToArray()
            ' ToArray copies, so ok keeps all ten at 10. over breaks the third value with 100.5,
            ' and under breaks the tenth with -1.
            Dim over = ok.ToArray() : over(2) = 100.5D
            Dim under = ok.ToArray() : under(9) = -1D
            ' The two out-of-range sets have a category; the valid set has none. Each save shows
            ' one message and stores nothing.
            For Each c In {(over, True), (under, True), (ok, False)}
                Using s = db.NewSession(), f = DiscountEditor(s, c.Item1, c.Item2)
                    f.salvaDati()
                End Using
            Next
            Assert.Equal(3, closer.Seen.Count)
            Using s = db.NewSession()
                Assert.Equal(0, New XPCollection(Of sconto)(s).Count)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub BirthdayPageSendsTheNumbersWithoutSeparatorsAndCountryPrefixToTheGateway()
        Using box As New Sandbox(), db As New TestDatabase(), host As New Form()
            Using s = db.NewSession()
                ' Both clients were born on today's date, 30 and 40 years back. Their numbers
                ' carry spaces and a +39 prefix.
                Call New cliente(s) With {.gid = Guid.NewGuid(), .idCliente = 1, .descrizione = "Rossi", .cellulare = "333 123 4567", .dataNascita = Today.AddYears(-30)}.Save()
                Call New cliente(s) With {.gid = Guid.NewGuid(), .idCliente = 2, .descrizione = "Bianchi", .cellulare = "+39 347 987 6543", .dataNascita = Today.AddYears(-40)}.Save()
            End Using
            Dim fields = PostedToLocalGateway(
                Sub()
                    ' The page is built inside the send action, so its post happens while the
                    ' local gateway is waiting.
                    Dim page As New LoadPanel()
                    host.Controls.Add(page)
                    host.Show()
                    page.Execute()
                    Using New DialogCloser(DialogResult.Cancel,
                            Sub(f)
                                Dim m = TryCast(f, MarketingMessageForm)
                                If m Is Nothing Then Return
                                m.UcSMSTextEdit1.SetMessage("Auguri")
                                m.cboTipoMessaggio.SelectedIndex = 0
                                Click(m, "cmdSend_Click")
                            End Sub)
                        ' The page's only button opens the message form, which the closer fills
                        ' and sends.
                        page.Controls.OfType(Of DevExpress.XtraEditors.SimpleButton)().Single().PerformClick()
                    End Using
                End Sub)
            ' The posted numbers must have the spaces and the prefix removed.
            Assert.Contains(fields, Function(x) x.EndsWith(";insert 3331234567"))
            Assert.Contains(fields, Function(x) x.EndsWith(";insert 3479876543"))
        End Using
    End Sub

#End Region

End Class
