' Sets up the edit form for a single customer. The constructor points every data collection at the
' customer's session, filters the customer-linked collections to that customer, then adds the
' customer to the form's data collection. When DataHelper's enabled flag is on, the archive grid
' is bound and the balance recalculated. Accounts load asynchronously and call RefreshBalance when
' done. A customer with an empty gid gets its id from a counter and has its second and third tabs
' disabled.
Imports DevExpress.Xpo
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public NotInheritable Class ClientAccountForm
    Inherits SalonEditForm

    Private _components As System.ComponentModel.IContainer


    ''' <summary>
    ''' Set only in the constructor. Later used for the accounts filter and for assigning a new id.
    ''' </summary>
    Private ReadOnly _customer As synoTro.dradeTor.cliente
    Private _isLoaded As Boolean = False
    Private _entries As List(Of AuditRecord)

    Friend Sub New(cliente As synoTro.dradeTor.cliente, modo As SalonEditForm.RecordStateHandler)

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere il codice di inizializzazione dopo la chiamata a InitializeComponent

        DataCollection.Session = cliente.Session

        _customer = cliente
        CurrentSession = cliente.Session
        SaveHandler2 = modo

        LinesCollection.Session = cliente.Session
        ArchiveCollection.Session = cliente.Session

        ' The customer object is passed as the "?" parameter, so only rows referencing this
        ' customer load.
        ArchiveCollection.Criteria = CriteriaOperator.Parse("cliente = ?", cliente)
        ArchiveCollection.Reload()
        MainCollection.Session = cliente.Session
        MainCollection.Criteria = CriteriaOperator.Parse("cliente = ?", cliente)
        MainCollection.Reload()

        TypesCollection.Session = cliente.Session
        TypesCollection.Reload()

        ' With the flag off, the buttons and search are hidden, and the archive grid is neither
        ' bound nor used for the balance.
        If Not DataHelper.GetEnabledFlag() Then
            ButtonGroup.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            SearchItem.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            ArchiveCollection.Session = cliente.Session
            ArchiveCollection.Criteria = CriteriaOperator.Parse("cliente = ?", cliente)
            ArchiveCollection.LoadingEnabled = True
            ArchiveCollection.Reload()
            ArchiveGrid.DataSource = ArchiveCollection
            RecalculateBalance()
        End If

        AccountsCollection.Session = Me.CurrentSession
        AccountsCollection.Criteria = CriteriaOperator.Parse("cliente = ?", Me._customer)
        ' RefreshBalance runs only once the accounts have loaded, which may be after the
        ' constructor returns.
        AccountsCollection.LoadAsync(AddressOf RefreshBalance)

        DataCollection.Add(cliente)

        QuantitySpin.Enabled = False

        MainTabGroup.SelectedTabPageIndex = 0

        ' An empty Guid marks a customer not yet saved.
        If cliente.gid = Guid.Empty Then
            Me.Text = "Nuovo cliente"
            _entries = New List(Of AuditRecord)
            Dim contatore As New dradeTor.ConstantCounter(CurrentSession.DataLayer, StringDecoder.GetString(1379128403), "CLIENTE", Guid.Empty)
            Me._customer.idCliente = contatore.ReadNextValue(False)

            ShowDateCaptions(DateTime.Now, DateTime.Now)

            ' Tab indexes are zero-based, so these are the second and third pages.
            Me.MainTabGroup.TabPages(1).PageEnabled = False
            Me.MainTabGroup.TabPages(2).PageEnabled = False
        Else
            Me.ShowDateCaptions(cliente.dataCreazione, cliente.dataUltimaModifica)
            Me.Text = "Modifica cliente " & Me._customer.descrizione

        End If

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is disposed only on explicit disposal and only if it was
        ' created.
        If disposing AndAlso _components IsNot Nothing Then
            _components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

End Class
