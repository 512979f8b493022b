Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Text
Imports DevExpress.Xpo.DB.Exceptions

Public Class frmImpNuoviProduttori

    Dim m_added As Integer
    Dim m_importReportString As String
    ''' <summary>
    ''' -1 keeps the imported ids. A positive start id renumbers the rows in importaOggetti.
    ''' </summary>
    Dim m_idStart As Integer = -1
    Dim myXpoCollection As XPCollection(Of synoTro.memMaps.impProduttori)

    Public Sub New(startId As Integer)
        InitializeComponent()
        m_idStart = startId
    End Sub

    Friend Sub importaOggetti(collection As XPCollection(Of synoTro.memMaps.impProduttori))
        myXpoCollection = collection
        GridControl1.DataSource = collection
        GridControl1.ForceInitialize()
        GridView1.Columns("gid").Visible = False
        GridView1.Columns("importato").Visible = False
        ' Example: start id 100 with three rows gives 100, 101 and 102, each saved back to its
        ' row. Zero or a negative start leaves the ids as imported.
        If m_idStart > 0 Then
            For Each c As memMaps.impProduttori In myXpoCollection
                c.idProduttore = m_idStart
                m_idStart = m_idStart + 1
                c.Save()
            Next
            ' Reloads the rows after the saves so the grid shows the new ids.
            myXpoCollection.Reload()
        End If
    End Sub

    Private Sub cmdImportaProduttori_Click(sender As Object, e As EventArgs) Handles cmdImportaProduttori.Click
        Dim sb As New StringBuilder
        added = 0
        Using importSession As New Session
            For Each cList As memMaps.impProduttori In myXpoCollection
                Try
                    ' Each producer saved here also gets a discount record from DiscountHelper.
                    Dim p As New dradeTor.Produttore(importSession)
                    p.gid = cList.gid
                    p.dataCreazione = DateTime.Now
                    p.dataUltimaModifica = DateTime.Now
                    p.descrizione = cList.descrizione
                    p.idProduttore = cList.idProduttore
                    p.codiceAlfa = cList.codiceAlfa
                    p.Save()
                    DiscountHelper.CreateDiscount(importSession, p)
                    added = added + 1
                    ' The source row is marked imported only after the producer and its discount
                    ' were both created.
                    cList.importato = True
                    cList.Save()
                Catch ex As ConstraintViolationException
                    XtraMessageBox.Show("Il produttore " + cList.descrizione + " è gia stato inserito.", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    sb.Append(cList.descrizione + dradeTor.myEndLine)
                Catch ex As Exception
                    sb.Append(cList.descrizione + dradeTor.myEndLine)
                End Try
            Next
            ' Runs once after the loop, whether or not any rows failed.
            ConstantSynchronizer.SyncProducerConstant(importSession)
        End Using

        m_importReportString = "L'importazione è terminata" + dradeTor.myEndLine + sb.ToString
        ' The report is not shown here. The caller reads it through GetResultMessage, and Abort
        ' signals that some rows failed.
        If sb.Length > 0 Then
            DialogResult = Windows.Forms.DialogResult.Abort
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Friend Function GetResultMessage() As String
        ' Holds the report from the last import run, or Nothing before the first run.
        Return m_importReportString
    End Function

    Public Property added() As Integer
        Get
            Return m_added
        End Get
        Set(ByVal value As Integer)
            m_added = value
        End Set
    End Property

    Private Sub frmImpNuoviProduttori_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Closes the wait form that was opened before this form was shown.
        Startup.GetMainMenu().CloseWaitForm()
    End Sub

End Class
