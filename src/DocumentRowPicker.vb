''' <summary>
''' Shows the given tmpDoc collection in a grid with every row preselected on load, and on confirm
''' gathers the Oid of each selected row whose listinoIvato is nonzero. DialogResult becomes OK only
''' when at least one Oid was gathered, after which the caller reads them through GetSelectedOids.
''' </summary>
Public NotInheritable Class DocumentRowPicker
	Private _docID As Decimal

	Private _xs As DevExpress.Xpo.Session
	Private _xpc As DevExpress.Xpo.XPCollection(Of synoTro.tmp.tmpDoc)

	''' <summary>
	''' Stays Nothing until confirm runs past the empty-selection prompt, and is rebuilt on each
	''' click so Oids never pile up.
	''' </summary>
	Private _oidSelected As List(Of Integer) = Nothing

	Public Sub New(ByVal docID As Decimal, ByVal xpc As DevExpress.Xpo.XPCollection(Of synoTro.tmp.tmpDoc))

		' This call is required by the Windows Form Designer.
		InitializeComponent()

		' Add any initialization after the InitializeComponent() call.
		Me.GridControl1.DataSource = xpc
		_docID = docID
		_xs = xpc.Session
		_xpc = xpc

	End Sub

	Private Sub imListinoNonDefinito_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		' The decimal passed as docID is shown as currency with two decimals.
		Me.lblInfo.Text = String.Format("Differenza da distribuire: {0:C2}", Me._docID)
		Me.GridView1.SelectAll()

	End Sub

	Private Sub GridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As DevExpress.Data.SelectionChangedEventArgs) Handles GridView1.SelectionChanged

	End Sub

	Private Sub cmdConferma_Click(sender As Object, e As EventArgs) Handles cmdConferma.Click
		Dim rowCNT As Integer = Me.GridView1.SelectedRowsCount

		' If the user answers No, the loop runs zero times and the empty-list warning keeps the
		' dialog open.
		If rowCNT < 1 Then
			If DevExpress.XtraEditors.XtraMessageBox.Show("Nessuna riga selezionata. Uscire senza modificare?", "Operazione non eseguita", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then
				Me.DialogResult = Windows.Forms.DialogResult.Cancel
				Exit Sub
			End If
		End If

		'se l'utente conferma
		Me._oidSelected = New List(Of Integer)

		Dim dService As synoTro.tmp.tmpDoc
		For i As Integer = 0 To rowCNT - 1
			Dim rowHandle As Integer = Me.GridView1.GetSelectedRows()(i)
			dService = TryCast(GridView1.GetRow(rowHandle), synoTro.tmp.tmpDoc)

			' Rows without a price are reported one by one and left out.
			If dService.listinoIvato = 0 Then
				DevExpress.XtraEditors.XtraMessageBox.Show("E' necessario specificare il prezzo per il seguente articolo: " & dService.descrizione & vbCrLf & "ed inserirlo nel database.", "Operazione non eseguita", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			Else
				Me._oidSelected.Add(CInt(dService.Oid))
			End If
		Next

		If Me._oidSelected.Count < 1 Then
			DevExpress.XtraEditors.XtraMessageBox.Show("Non ci sono articoli selezionati.", "Operazione non eseguita :( ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
		Else
			' Setting DialogResult closes the dialog.
			Me.DialogResult = Windows.Forms.DialogResult.OK
		End If
	End Sub

	Friend Function GetSelectedOids() As List(Of Integer)
		Return _oidSelected
	End Function
End Class
