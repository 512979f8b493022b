' Shows supplier orders in a grid with their detail rows, and lets the user print or preview an
' order, email it as a PDF, delete it, or print article labels for it. Moving the grid focus
' filters the row collection to the focused order, and every action starts from that focused
' order, read through AppUtilities.GetFocusedRowValue. Execute, called through IRunnable, drops
' Session1's identity map before reloading the collections, so cached objects do not hide database
' changes. The email path exports an OrderReport to the path from OrderStorage.BuildOrderPath and
' lets the user edit the message in RichEditRibbonForm. It then sends the message through Chilkat,
' and a license check decides whether a footer is added.
Imports System.Net.Mail
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraEditors
Imports DevExpress.XtraReports.UI

Public NotInheritable Class OrderDetailView
    Implements IRunnable

    ''' <summary>
    ''' Set to True when the license check result is accepted, and to False when it is not or when
    ''' the check throws.
    ''' </summary>
    Private gen_hash As Boolean
    ''' <summary>
    ''' When True, the email body gets the "Inviato con dradeTor" footer. It starts True and is set
    ''' only in _emailOrdine.
    ''' </summary>
    Private gen_hash_verified As Boolean = True

#Region "costruttore"
    Sub New()
        InitializeComponent()
    End Sub
#End Region

    Public Sub Execute() Implements IRunnable.Execute
        ' The identity map is dropped first so the reloads below build fresh objects instead of
        ' returning instances already cached in Session1.
        Session1.DropIdentityMap()
        xpcArticoli.Reload()
        xpcFornitori.Reload()
        XpCollection1.Reload()
        xpcRigOrdine.Reload()
    End Sub


    Private Sub _onFocusedRowChanged(sender As Object, e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles GridView1.FocusedRowChanged
        If Me.GridView1 Is Nothing Then Return
        Dim riga As synoTro.dradeTor.ordineTes
        ' The criteria parameter is the focused header object itself, so the detail collection
        ' shows only rows whose ordine reference points to it.
        riga = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.ordineTes)(Me.GridView1)
        'selezione dinamica
        Me.xpcRigOrdine.Filter = CriteriaOperator.Parse("[ordine] = ?", riga)
    End Sub

    ''' <summary>
    ''' Shared by three buttons. The sender's Tag picks between preview and direct print, so each
    ''' button wired here must be a SimpleButton with a non-null Tag.
    ''' </summary>
    Private Sub _stampa(sender As System.Object, e As System.EventArgs) Handles ddbStampa.Click, cmdAnteprima.Click, cmdStampa.Click
        ppcStampa.HidePopup()
        Dim oid As Guid
        Try
            ' With no focused row, r is Nothing and reading r.gid throws, which the Catch turns
            ' into the "select an order" message.
            Dim r As synoTro.dradeTor.ordineTes = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.ordineTes)(Me.GridView1)
            oid = r.gid
        Catch ex As System.Exception
            DevExpress.XtraEditors.XtraMessageBox.Show("Selezionare un ordine, per favore", "errore", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End Try
        ' The Tag is compared after ToUpper, so "Anteprima" and "anteprima" both open the preview.
        If CType(sender, SimpleButton).Tag.ToString.ToUpper = "ANTEPRIMA" Then
            Using rr As New DevExpress.XtraPrinting.Preview.PrintPreviewRibbonFormEx
                Using r As New OrderReport(oid)
                    rr.PrintingSystem = r.PrintingSystem
                    ' The preview form shares the report's PrintingSystem, and the page setup
                    ' command is hidden on it.
                    rr.PrintingSystem.SetCommandVisibility(DevExpress.XtraPrinting.PrintingSystemCommand.PageSetup, DevExpress.XtraPrinting.CommandVisibility.None)
                    r.ShowRibbonPreviewDialog()
                End Using
            End Using
        Else
            Using r As New OrderReport(oid)
                Using _report As New DevExpress.XtraReports.UI.ReportPrintTool(r)
                    _report.PrintDialog(Startup.GetMainMenu())
                End Using
            End Using
        End If
    End Sub

    ''' <summary>
    ''' Flow: resolve the supplier address, export or reuse the PDF, let the user edit the message,
    ''' run the license check for the footer, build the Chilkat email from the dialog's fields, send
    ''' it, then delete the PDF.
    ''' </summary>
    Private Sub _emailOrdine(sender As System.Object, e As System.EventArgs) Handles cmdInviaPerEmail.Click
        Dim t As synoTro.dradeTor.ordineTes
        Dim oid As Guid
        Dim fd As synoTro.dradeTor.fornitore
        Dim m As MailAddress = Nothing
        t = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.ordineTes)(Me.GridView1)
        If t Is Nothing Then Exit Sub
        oid = t.gid
        fd = t.fornitore
        If fd IsNot Nothing Then
            Try
                ' An invalid or empty supplier address only shows a warning; the dialog still
                ' opens, with no pre-filled recipient.
                m = New MailAddress(fd.email)
            Catch ex As System.Exception
                DevExpress.XtraEditors.XtraMessageBox.Show("la mail del fornitore non è un indirizzo di posta valido", "Errore", MessageBoxButtons.OK, MessageBoxIcon.Information)
                m = Nothing
            End Try
        End If
        'nome file
        Dim nf As String
        nf = OrderStorage.BuildOrderPath(t)
        Dim ovw As Boolean = False
        If IO.File.Exists(nf) Then
            ' Answering No sets ovw, so the existing file is reused and not exported again;
            ' answering Yes leaves ovw False and the export below overwrites it.
            If DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("Il file '{0}' esiste già! Vuoi uscrirlo?", IO.Path.GetFileName(nf)), "Cosa fare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.No Then ovw = True
        End If
        Startup.GetMainMenu().ShowWaitForm()
        Startup.GetMainMenu().SetWaitCaption("generazione e invio file")
        If Not ovw Then
            Using exp As New OrderReport(oid)
                exp.ExportToPdf(nf)
            End Using
        End If
        Using sndMail As New RichEditRibbonForm
            ' The PDF path is attached and the file name without extension becomes the editor
            ' text, so the user starts from a message that names the order file.
            sndMail.AddAttachment(nf)
            'testo mail
            If (Not m Is Nothing) Then
                sndMail.AddToAddress(m.Address.ToString)
            End If
            sndMail.SetEditorText(IO.Path.GetFileNameWithoutExtension(nf))
            If sndMail.ShowDialog(Startup.GetMainMenu()) = Windows.Forms.DialogResult.OK Then
                'invio per email
                Using _mailMan As Chilkat.MailMan = MailSettings.CreateMailer()
                    Using eml As New Chilkat.Email
                        Dim myrslt As synoTro.IsGenuineResult
                        Try
                            Try
                                ' If the check throws, the result is treated as NotGenuine and the
                                ' footer is enabled.
                                myrslt = LicenseChecker.IsGenuine(20UI, 14UI, True, False)
                            Catch ex As System.Exception
                                myrslt = synoTro.IsGenuineResult.NotGenuine
                                gen_hash = False
                                gen_hash_verified = True
                            End Try
                            ' An accepted result adds the footer only once GenuineChecker reports
                            ' the date as expired; a result that is not accepted always adds it.
                            ' The outer empty Catch leaves the flags as they were if either call
                            ' throws.
                            If GenuineChecker.IsAcceptedResult(myrslt) Then
                                gen_hash = True
                                If GenuineChecker.IsDateExpired() Then
                                    gen_hash_verified = True
                                Else
                                    gen_hash_verified = False
                                End If
                            Else
                                gen_hash = False
                                gen_hash_verified = True
                            End If
                        Catch ex As System.Exception
                        End Try
                        Try
                            If gen_hash_verified Then
                                Dim _wordDoc As DevExpress.XtraRichEdit.API.Native.Document
                                _wordDoc = sndMail._richEditControl.Document
                                _wordDoc.BeginUpdate()
                                _wordDoc.AppendParagraph()
                                ' A one-cell table is appended after a new paragraph, and the
                                ' footer HTML goes into that cell. All four borders are then
                                ' removed, so it reads as plain text.
                                Dim emptytable As DevExpress.XtraRichEdit.API.Native.Table = _wordDoc.Tables.Add(_wordDoc.Range.End, 1, 1, DevExpress.XtraRichEdit.API.Native.AutoFitBehaviorType.AutoFitToWindow)
                                _wordDoc.InsertHtmlText(emptytable(0, 0).Range.Start, "<p>Inviato con dradeTor</p>")
                                emptytable.ForEachCell(Sub(cell As DevExpress.XtraRichEdit.API.Native.TableCell, rowIndex As Integer, cellIndex As Integer)
                                                           cell.Borders.Left.LineStyle = DevExpress.XtraRichEdit.API.Native.TableBorderLineStyle.None
                                                           cell.Borders.Top.LineStyle = DevExpress.XtraRichEdit.API.Native.TableBorderLineStyle.None
                                                           cell.Borders.Right.LineStyle = DevExpress.XtraRichEdit.API.Native.TableBorderLineStyle.None
                                                           cell.Borders.Bottom.LineStyle = DevExpress.XtraRichEdit.API.Native.TableBorderLineStyle.None
                                                       End Sub)
                                _wordDoc.EndUpdate()
                            End If
                        Catch ex As System.Exception
                        End Try

                        ' The body is built from the rich edit document after the footer step, so
                        ' any footer is part of the sent HTML.
                        Dim ug As New EmailHtmlExporter(sndMail._richEditControl, eml)
                        ug.BuildEmailBody()

                        eml.Subject = sndMail._subjectEdit.Text
                        ' The sender is the order's company (azienda), not the supplier.
                        eml.FromName = t.azienda.descrizione
                        eml.FromAddress = t.azienda.email
                        'Each message may be addressed to multiple recipients.
                        'The AddTo, AddCC, AddBcc methods may be called multiple times to add multiple
                        'recipients in the desired TO, CC, or BCC lists.
                        'The first argument is the recipient email address, and the
                        'second argument is the display name.
                        For Each tk As DevExpress.XtraEditors.TokenEditToken In sndMail._toTokenEdit.GetTokenList()
                            ' Chilkat's AddTo takes the display name first, so each token value
                            ' goes in as the address with an empty display name. The same holds
                            ' for AddCC and AddBcc below.
                            eml.AddTo(String.Empty, tk.Value.ToString)
                        Next
                        For Each tk As DevExpress.XtraEditors.TokenEditToken In sndMail._ccTokenEdit.GetTokenList()
                            eml.AddCC(String.Empty, tk.Value.ToString)
                        Next
                        For Each tk As DevExpress.XtraEditors.TokenEditToken In sndMail._bccTokenEdit.GetTokenList()
                            eml.AddBcc(String.Empty, tk.Value.ToString)
                        Next
                        'allegati
                        For Each tk As DevExpress.XtraEditors.TokenEditToken In sndMail._attachmentsTokenEdit.GetTokenList()
                            ' AddFileAttachment returns Nothing on failure. That only warns with
                            ' LastErrorText; the loop goes on and the email is still sent without
                            ' that file.
                            Dim _attachment As String = eml.AddFileAttachment(tk.Value.ToString)
                            If _attachment Is Nothing Then
                                DevExpress.XtraEditors.XtraMessageBox.Show(String.Format("{0} {1}", "impossibile inserire l'allegato:", eml.LastErrorText), "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Stop)
                            End If
                        Next

                        eml.ReturnReceipt = sndMail.IsReadReceiptRequested()
                        If sndMail.IsDeliveryReceiptRequested() Then
                            ' A delivery receipt is requested by setting DSN notification on the
                            ' mailer. The read receipt above is a flag on the email itself.
                            _mailMan.DsnNotify = "success"
                        End If
                        Dim success As Boolean
                        success = _mailMan.SendEmail(eml)
                        If Not success Then
                            DevExpress.XtraEditors.XtraMessageBox.Show("Invio dell'email non riuscito")
                            ' Exiting here skips the delete below, so the PDF stays on disk after
                            ' a failed send.
                            Exit Sub
                        End If
                        DevExpress.XtraEditors.XtraMessageBox.Show("l'email è stata inviata!", "info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                        Try
                            ' The PDF is removed after a successful send, even when it was an
                            ' existing file reused at the overwrite prompt. Delete errors are
                            ' ignored.
                            IO.File.Delete(nf)
                        Catch ex As System.Exception
                        End Try
                    End Using
                End Using
            Else
                Try
                    ' Cancelling the dialog also deletes the PDF.
                    IO.File.Delete(nf)
                Catch ex As System.Exception
                End Try
            End If
        End Using
    End Sub

    Private Sub _eliminaOrdine(sender As System.Object, e As System.EventArgs) Handles cmdEliminaOrdine.Click
        Dim t As synoTro.dradeTor.ordineTes
        t = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.ordineTes)(Me.GridView1)
        If t Is Nothing Then Exit Sub
        If DevExpress.XtraEditors.XtraMessageBox.Show("Vuoi eliminare questo ordine e tutte le sue righe?", "effettuare un'elimazione non è reversibile", MessageBoxButtons.YesNo, MessageBoxIcon.Question) <> Windows.Forms.DialogResult.Yes Then Exit Sub
        ' The work runs in a nested unit of work over Session1, so nothing reaches Session1 until
        ' CommitChanges. The early Exit Sub when the order is not found leaves everything
        ' unchanged.
        Using nuow As DevExpress.Xpo.NestedUnitOfWork = Session1.BeginNestedUnitOfWork
            Dim _ordine As synoTro.dradeTor.ordineTes
            _ordine = nuow.GetObjectByKey(Of synoTro.dradeTor.ordineTes)(t.gid)
            If _ordine Is Nothing Then Exit Sub
            Dim _rg As synoTro.dradeTor.ordineRig
            For Each _rg In _ordine.ordineRighe
                ' Each row's ordered quantity is taken back from its article's ordinato total
                ' before the rows are deleted. For example, an article at 10 with a 4-piece row
                ' drops to 6.
                _rg.articolo.ordinato -= _rg.qtaOrdinata
            Next
            nuow.Delete(_ordine.ordineRighe)
            _ordine.Delete()
            nuow.CommitChanges()
            ' The order is removed from the grid's collection, and the reload then picks up the
            ' committed deletion.
            Me.XpCollection1.Remove(t)
            Me.XpCollection1.Reload()
        End Using
    End Sub

    Private Sub _stampaEtichette(sender As System.Object, e As System.EventArgs) Handles cmdStampaEtichette.Click
        Dim t As synoTro.dradeTor.ordineTes
        t = AppUtilities.GetFocusedRowValue(Of synoTro.dradeTor.ordineTes)(Me.GridView1)
        If t Is Nothing Then Exit Sub
        ' Labels are allowed only for closed (chiuso) orders.
        If Not t.chiuso Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Prima devi creare un documento, poi potrai creare le etichette", "attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        ' The label records live in a throwaway in-memory XPO store. Nothing written here touches
        ' the main database, and all of it is disposed when the form closes.
        Using _newSimpleDataLayer As New DevExpress.Xpo.SimpleDataLayer(New DevExpress.Xpo.DB.InMemoryDataStore)
            Using _newSession As New DevExpress.Xpo.Session(_newSimpleDataLayer)
                Using _stampaArticoli As New DevExpress.Xpo.XPCollection(Of synoTro.dati.stampaArticoli)(_newSession)
                    ' Build and execute a DB schema upgrade script. 
                    Dim dTypes() As Type = {GetType(synoTro.dati.stampaArticoli), GetType(synoTro.dati.reports)}
                    ' The schema for every persistent type in the stampaArticoli assembly is
                    ' created in the in-memory store before any object is saved.
                    _newSession.UpdateSchema(GetType(synoTro.dati.stampaArticoli).Assembly)
                    _newSession.CreateObjectTypeRecords()
                    Dim _rOrdine As synoTro.dradeTor.ordineRig
                    For Each _rOrdine In t.ordineRighe
                        ' Only articles with no barcodes and a delivered quantity above zero get
                        ' label records.
                        If _rOrdine.articolo.CodiciABarres.Count = 0 Then
                            If _rOrdine.qtaConsegnata > 0 Then
                                Dim _stampaArticolo As synoTro.dati.stampaArticoli
                                _stampaArticolo = New synoTro.dati.stampaArticoli(_newSession)
                                _stampaArticolo.idArticolo = _rOrdine.articolo.idArticolo
                                _stampaArticolo.descrizione = _rOrdine.articolo.descrizione
                                _stampaArticolo.listinoIvato = _rOrdine.articolo.listinoIvato
                                ' One label per delivered unit. If the quantity is fractional,
                                ' Convert.ToInt32 rounds to the nearest integer with ties to even,
                                ' so 2.5 gives 2 labels and 3.5 gives 4.
                                _stampaArticolo.nEtichette = Convert.ToInt32(_rOrdine.qtaConsegnata)
                                _stampaArticolo.Save()
                                _stampaArticoli.Add(_stampaArticolo)
                            End If
                        End If
                    Next
                    Using f As New ArticleLabelPrintForm(_stampaArticoli)
                        f.ShowDialog(Startup.GetMainMenu())
                    End Using
                End Using
            End Using
        End Using
    End Sub


End Class
