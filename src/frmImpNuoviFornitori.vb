' Shows a collection of supplier import records in a grid and, on the import button, creates and
' saves a dradeTor.fornitore for each row. LoadSuppliers must run first, since it binds the grid
' data source that the click handler reads back. If a start id was given, it also renumbers
' idFornitore across the rows. Afterwards the caller checks DialogResult (Abort if any row failed,
' OK otherwise) and can read added and errorMessage.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors

Public Class frmImpNuoviFornitori

    Private _added As Integer

    Private _errorMessage As String

    ''' <summary>
    ''' The value -1 means no renumbering; any value of zero or more turns on sequential id
    ''' assignment in LoadSuppliers.
    ''' </summary>
    Private _startId As Integer = -1

    Private _lista As XPCollection(Of memMaps.impFornitore)

    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()
    End Sub

    ' Costruisce un import degli fornitori con un id assegnato. Implica la possbilità di sovrascrittura di elementi sul DB
    Public Sub New(ByVal startId As Integer)
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        _startId = startId
    End Sub

    Friend Sub LoadSuppliers(ByVal lista As XPCollection(Of memMaps.impFornitore))
        _lista = lista
        GridControl1.DataSource = lista
        GridControl1.ForceInitialize()

        Me.Text = "Import Article Suppliers"

        GridView1.Columns.Item("gid").Visible = False

        ' Se presenta uno startId valido, lo assegna ai fornitori presenti in elenco
        If (_startId >= 0) Then
            ' Ids follow the collection order: a start id of 10 with three rows gives 10, 11 and
            ' 12. Because _startId itself advances, a second call would continue from 13.
            For Each row As memMaps.impFornitore In _lista
                row.idFornitore = _startId
                _startId = _startId + 1
                row.Save()
            Next row
            GridView1.Columns.Item("gid").OptionsColumn.ReadOnly = True
            ' Reloads the collection so the grid reflects the rows as saved with their new ids.
            _lista.Reload()
        End If
    End Sub

    Private Sub cmdImportaFornitori_Click(sender As System.Object, e As System.EventArgs) Handles cmdImportaFornitori.Click
        Dim errorMessageS As New System.Text.StringBuilder
        _added = 0

        If (Not valida_dati()) Then
            Exit Sub
        End If

        Dim error_flag As Boolean = False

        ' Every supplier is created in this one session, which the constant synchronizer also
        ' receives before the session is disposed.
        Using mysession As New Session
            For Each row As memMaps.impFornitore In CType(GridControl1.DataSource, XPCollection(Of memMaps.impFornitore))

                Try
                    Dim newf As New dradeTor.fornitore(mysession)
                    newf.gid = row.gid

                    newf.dataCreazione = Date.Now
                    newf.dataUltimaModifica = Date.Now
                    newf.descrizione = row.descrizione

                    newf.idFornitore = row.idFornitore
                    newf.Save()
                    _added = _added + 1
                Catch cex As DevExpress.Xpo.DB.Exceptions.ConstraintViolationException

                    XtraMessageBox.Show("Import of Article Supplier """ _
                                        & row.descrizione & " failed due a duplicated field entry", "", MessageBoxButtons.OK, MessageBoxIcon.Hand)
                    error_flag = True
                    errorMessageS.Append(row.descrizione & vbCrLf)
                Catch ex As Exception
                    errorMessageS.Append(row.descrizione & vbCrLf)
                    error_flag = True
                End Try
                ' Aggiorna il memMap
                If Not error_flag Then
                    row.Save()
                End If

                error_flag = False
            Next row

            ConstantSynchronizer.SyncProducerConstant(mysession)
        End Using

        ' This text is always set, even when nothing failed. Only the length of the failure list
        ' decides the dialog result.
        _errorMessage = "Some items have not be imported." & vbCrLf & errorMessageS.ToString

        If (errorMessageS.ToString.Length > 0) Then
            Me.DialogResult = Windows.Forms.DialogResult.Abort
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Function valida_dati() As Boolean
        Return True
    End Function

    Public Property added As Integer
        Get
            Return _added
        End Get
        Set(value As Integer)
            _added = value
        End Set
    End Property

    Private Sub frmImpNuoviFornitori_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Startup.GetMainMenu().CloseWaitForm()
    End Sub

    Public ReadOnly Property errorMessage As String
        Get
            Return _errorMessage
        End Get
    End Property
End Class
