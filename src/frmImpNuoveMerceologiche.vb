' Shows staged merchandise-category rows in a grid and copies each one into a
' dradeTor.merceologica object saved through a new XPO Session. Construct the form, optionally
' with a start id, then call SetDataSource before the user clicks import. If any row lacks
' idMerceologica, the whole import is refused. Otherwise the caller can read added and
' GetResultMessage once the dialog closes; the dialog result is Abort when any row failed and OK
' when none did.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports System.Text
Imports DevExpress.Xpo.DB.Exceptions

Public Class frmImpNuoveMerceologiche

    Dim m_added As Integer
    Dim m_importReportString As String
    ''' <summary>
    ''' A value of -1, or any value not above zero, means rows keep their ids. SetDataSource
    ''' advances this field once per row, so afterwards it holds one past the last id assigned.
    ''' </summary>
    Dim m_idStart As Integer = -1
    Dim myXpoCollection As XPCollection(Of synoTro.memMaps.impMerceologiche)


    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Public Sub New(startId As Integer)

        ' Chiamata richiesta dalla finestra di progettazione.
        Try
            InitializeComponent()
            m_idStart = startId
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub


    Friend Sub SetDataSource(collection As XPCollection(Of synoTro.memMaps.impMerceologiche))
        Try
            myXpoCollection = collection
        Catch ex As Exception
            MsgBox(ex.Message)
            MsgBox(ex.StackTrace)
        End Try

        GridControl1.DataSource = collection
        GridControl1.ForceInitialize()
        Try
            GridView1.Columns("gid").Visible = False
            GridView1.Columns("importato").Visible = False

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' With startId 100 and three rows, the rows get ids 100, 101 and 102, and each is saved at
        ' once. The description column is then locked and the collection reloaded.
        If m_idStart > 0 Then
            Dim c As memMaps.impMerceologiche
            For Each c In myXpoCollection
                c.idMerceologica = m_idStart
                m_idStart = m_idStart + 1
                c.Save()

            Next
            GridView1.Columns("descrizione").OptionsColumn.ReadOnly = True

            myXpoCollection.Reload()
        End If


    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles cmdImportaProduttori.Click
        Dim hasError As Boolean
        Dim sb As New StringBuilder
        ' Reset on each click, so the count covers only the latest run.
        added = 0
        ' The check runs before the Session is opened, so a row without an id stops the import
        ' before anything is written.
        If checkMerceologiche() = False Then Exit Sub
        hasError = False
        Using importSession As New Session
            For Each cList As memMaps.impMerceologiche In GridControl1.DataSource
                ' Each row has its own Try, so a failing row is recorded and the loop goes on to
                ' the next one.
                Try
                    Dim c As New dradeTor.merceologica(importSession)
                    c.gid = cList.gid
                    c.dataCreazione = DateTime.Now
                    c.dataUltimaModifica = DateTime.Now
                    c.descrizione = cList.descrizione
                    c.idMerceologica = cList.idMerceologica
                    c.Save()

                    added = added + 1
                Catch ex As ConstraintViolationException
                    XtraMessageBox.Show("La merceologica " + cList.descrizione + " è gia stata inserita. Impossibile completare l'importazione", "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Error)

                    hasError = True

                    sb.Append(cList.descrizione + dradeTor.myEndLine)
                Catch ex As Exception
                    sb.Append(cList.descrizione + dradeTor.myEndLine)
                    hasError = True
                End Try
                ' Only rows saved without error are marked importato on the staged record.
                ' hasError is then reset for the next row.
                If hasError = False Then
                    cList.importato = True
                    cList.Save()
                End If
                hasError = False
            Next
            ConstantSynchronizer.SyncProducerConstant(importSession)
        End Using

        m_importReportString = "L'impostazione è terminata" + dradeTor.myEndLine + sb.ToString
        ' One failed row is enough to make the result Abort. The report lists the failed
        ' descriptions after the header line.
        If sb.ToString.Length > 0 Then
            DialogResult = Windows.Forms.DialogResult.Abort
        Else
            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Function checkMerceologiche() As Boolean

        Dim col As XPCollection(Of memMaps.impMerceologiche) = GridControl1.DataSource
        ' Collects the descriptions of rows with no idMerceologica, each followed by myEndLine. If
        ' there are any, they are shown and the method returns False.
        Dim q As IEnumerable(Of String) = From a In col Where a.idMerceologica Is Nothing Select a.descrizione
        Dim qString As String = String.Empty
        For Each s As String In q
            qString = qString + s + dradeTor.myEndLine
        Next
        If (qString.Length > 0) Then
            DevExpress.XtraEditors.XtraMessageBox.Show("Non posso importare le seguenti merceologiche perchè non esistono in dradeTor. Verificare il codice SAP su dradeTor" + dradeTor.myEndLine + dradeTor.myEndLine + qString, "Attenzione", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Return False
        End If
        Return True
    End Function

    Friend Function GetResultMessage() As String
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

    Private Sub frmImportaProduttori_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Each time the form is shown, the main menu's data is refreshed.
        Startup.GetMainMenu().refreshData()
    End Sub

End Class
