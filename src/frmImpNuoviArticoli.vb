Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Text
Imports DevExpress.Xpo.DB.Exceptions
Imports synoTro.dradeTor

''' <summary>
''' Shows imported article rows in a grid and, on confirm, creates an article with its barcode and
''' stock for each row. importaOggetti must run before the import button is clicked.
''' </summary>
Public Class frmImpNuoviArticoli

    ''' <summary>
    ''' Count of articles created by the last import run, exposed through added.
    ''' </summary>
    Dim m_added As Integer
    Dim m_importReportString As String
    Dim myXpoCollection As XPCollection(Of synoTro.memMaps.impArticolo)

    Public Sub New()
        InitializeComponent()
    End Sub

    Friend Sub importaOggetti(collection As XPCollection(Of synoTro.memMaps.impArticolo))
        ' The collection is kept for the import loop, which reads it from this field.
        myXpoCollection = collection
        GridControl1.DataSource = collection
        GridControl1.ForceInitialize()
        ' ForceInitialize builds the grid columns first, so these key columns can be looked up by
        ' name and hidden.
        For Each c As String In {"gid", "gidProduttore", "gidMerceologica", "gidIVA", "repCassaGid", "gidFornitore"}
            GridView1.Columns(c).Visible = False
        Next
    End Sub

    Private Sub cmdImportaArticoli_Click(sender As Object, e As EventArgs) Handles cmdImportaArticoli.Click
        Dim sb As New StringBuilder
        added = 0
        ' A plain Session, so each Save below is written at once rather than batched.
        Using importSession As New Session
            For Each a As memMaps.impArticolo In myXpoCollection
                Try
                    Dim art As New articolo(importSession)
                    ' The article reuses the imported row's gid as its key.
                    art.gid = a.gid
                    art.dataCreazione = DateTime.Now
                    art.dataUltimaModifica = DateTime.Now
                    art.idArticolo = a.idArticolo
                    art.descrizione = a.descrizione
                    art.descrizioneCassa = a.descrizioneCassa
                    ' Each reference is looked up by key in the import session. A key with no
                    ' matching object leaves the reference as Nothing.
                    art.produttore = importSession.GetObjectByKey(Of Produttore)(a.gidProduttore)
                    art.merceologica = importSession.GetObjectByKey(Of merceologica)(a.gidMerceologica)
                    art.codiceIVA = importSession.GetObjectByKey(Of codiceIVA)(a.gidIVA)
                    art.repartoCassa = importSession.GetObjectByKey(Of repartoCassa)(a.repCassaGid)
                    art.fornitore = importSession.GetObjectByKey(Of fornitore)(a.gidFornitore)
                    art.codiceFornitore = a.codFornitore
                    art.listinoNetto = a.listinoNetto
                    art.listinoIvato = a.listinoIvato
                    art.prezzoAcquisto = a.prezzoAcquisto
                    art.prezzoAcquistoIvato = a.prezzoAcquistoIvato
                    art.minuti = a.minuti
                    ' Every imported article is set to move stock.
                    art.movimentaMagazzino = True
                    art.Save()
                    ' A barcode record with a new gid is created only when the row has a non-blank
                    ' code.
                    If Not String.IsNullOrWhiteSpace(a.codiceABarre) Then
                        Dim bc As New CodiciABarre(importSession)
                        bc.gid = Guid.NewGuid()
                        bc.dataCreazione = DateTime.Now
                        bc.dataUltimaModifica = DateTime.Now
                        bc.codiceABarre = a.codiceABarre
                        bc.idArticolo = art
                        bc.Save()
                    End If
                    ' Stock is adjusted only for a non-zero quantity, which is passed as is,
                    ' including a negative one such as -3.
                    If a.esistenza <> 0 Then ArticleStock.AdjustStock(art, a.esistenza, True)
                    ' A row is counted only after every step for it succeeds.
                    added = added + 1
                Catch ex As ConstraintViolationException
                    sb.Append(a.idArticolo & " " & a.descrizione & dradeTor.myEndLine)
                Catch ex As Exception
                    sb.Append(a.idArticolo & " " & a.descrizione & dradeTor.myEndLine)
                End Try
            Next
        End Using

        ' The report is a heading followed by one "idArticolo descrizione" line per failed row.
        m_importReportString = "L'importazione è terminata" + dradeTor.myEndLine + sb.ToString
        ' Any failure gives Abort even though the other rows were saved. Example: 10 rows with 2
        ' failing leaves added at 8 and returns Abort.
        If sb.Length > 0 Then
            XtraMessageBox.Show(m_importReportString, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            DialogResult = Windows.Forms.DialogResult.Abort
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Public Property added() As Integer
        Get
            Return m_added
        End Get
        Set(ByVal value As Integer)
            m_added = value
        End Set
    End Property

    Private Sub frmImpNuoviArticoli_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Closes the wait form that was opened before this form was shown.
        Startup.GetMainMenu().CloseWaitForm()
    End Sub

End Class
