' Flat persistent XPO record for one article, holding codes, descriptions, prices, stock and
' supplier data as plain values. Related records such as produttore, merceologica, IVA, repCassa
' and fornitore are stored as a gid plus a description or number, not as XPO references. So XPO
' sets up no association and checks no link between them. Every property is a private field read
' by its getter and written through SetPropertyValue, which raises change notification and lets
' the session track what to save. No property derives its value from another.
Imports DevExpress.Xpo

Namespace memMaps
Public Class impArticolo
    Inherits XPObject
    ''' <summary>
    ''' XPO calls this constructor both when creating new records and when loading stored ones; the
    ''' session passed in owns the object.
    ''' </summary>
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPO runs AfterConstruction only for newly created objects, not loaded ones, so new-record
    ''' defaults belong here; here it only calls the base.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    ''' <summary>
    ''' Stored as an ordinary column next to the integer Oid key that XPObject supplies; nothing
    ''' here fills it, so a new object starts with Guid.Empty.
    ''' </summary>
    Private fgid As Guid
    Public Property gid As Guid
        Set(ByVal value As Guid)
            SetPropertyValue("gid", fgid, value)
        End Set
        Get
            Return fgid
        End Get
    End Property

    Private fidArticolo As String
    Public Property idArticolo As String
        Set(ByVal value As String)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
        Get
            Return fidArticolo
        End Get
    End Property

    Private fdescrizione As String
    Public Property descrizione As String
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
        Get
            Return fdescrizione
        End Get
    End Property

    ''' <summary>
    ''' Second description kept apart from descrizione; neither is copied into the other.
    ''' </summary>
    Private fdescrizioneCassa As String
    Public Property descrizioneCassa As String
        Set(ByVal value As String)
            SetPropertyValue("descrizioneCassa", fdescrizioneCassa, value)
        End Set
        Get
            Return fdescrizioneCassa
        End Get
    End Property

    ''' <summary>
    ''' The gid and the description of the same related record are separate columns written
    ''' independently; nothing here keeps them in step.
    ''' </summary>
    Private fgidProduttore As Guid
    Public Property gidProduttore As Guid
        Set(ByVal value As Guid)
            SetPropertyValue("gidProduttore", fgidProduttore, value)
        End Set
        Get
            Return fgidProduttore
        End Get
    End Property

    Private fdesProduttore As String
    Public Property desProduttore As String
        Set(ByVal value As String)
            SetPropertyValue("desProduttore", fdesProduttore, value)
        End Set
        Get
            Return fdesProduttore
        End Get
    End Property

    Private fgidMerceologica As Guid
    Public Property gidMerceologica As Guid
        Set(ByVal value As Guid)
            SetPropertyValue("gidMerceologica", fgidMerceologica, value)
        End Set
        Get
            Return fgidMerceologica
        End Get
    End Property

    Private fdesMerceologica As String
    Public Property desMerceologica As String
        Set(ByVal value As String)
            SetPropertyValue("desMerceologica", fdesMerceologica, value)
        End Set
        Get
            Return fdesMerceologica
        End Get
    End Property

    ''' <summary>
    ''' Integer and Guid keys sit in separate columns, each set on its own.
    ''' </summary>
    Private fidIVA As Integer
    Public Property idIVA As Integer
        Set(ByVal value As Integer)
            SetPropertyValue("idIVA", fidIVA, value)
        End Set
        Get
            Return fidIVA
        End Get
    End Property

    Private fgidIVA As Guid
    Public Property gidIVA As Guid
        Set(ByVal value As Guid)
            SetPropertyValue("gidIVA", fgidIVA, value)
        End Set
        Get
            Return fgidIVA
        End Get
    End Property

    ''' <summary>
    ''' Same pattern as IVA: an integer and a Guid column, each set independently.
    ''' </summary>
    Private frepCassa As Integer
    Public Property repCassa As Integer
        Set(ByVal value As Integer)
            SetPropertyValue("repCassa", frepCassa, value)
        End Set
        Get
            Return frepCassa
        End Get
    End Property

    Private frepCassaGid As Guid
    Public Property repCassaGid As Guid
        Set(ByVal value As Guid)
            SetPropertyValue("repCassaGid", frepCassaGid, value)
        End Set
        Get
            Return frepCassaGid
        End Get
    End Property

    ''' <summary>
    ''' The listinoNetto and listinoIvato prices are stored side by side and set separately; nothing
    ''' here computes one from the other.
    ''' </summary>
    Private flistinoNetto As Decimal
    Public Property listinoNetto As Decimal
        Set(ByVal value As Decimal)
            SetPropertyValue("listinoNetto", flistinoNetto, value)
        End Set
        Get
            Return flistinoNetto
        End Get
    End Property

    Private flistinoIvato As Decimal
    Public Property listinoIvato As Decimal
        Set(ByVal value As Decimal)
            SetPropertyValue("listinoIvato", flistinoIvato, value)
        End Set
        Get
            Return flistinoIvato
        End Get
    End Property

    ''' <summary>
    ''' The purchase price fields follow the same rule: both values are written independently.
    ''' </summary>
    Private fprezzoAcquisto As Decimal
    Public Property prezzoAcquisto As Decimal
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzoAcquisto", fprezzoAcquisto, value)
        End Set
        Get
            Return fprezzoAcquisto
        End Get
    End Property

    Private fprezzoAcquistoIvato As Decimal
    Public Property prezzoAcquistoIvato As Decimal
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzoAcquistoIvato", fprezzoAcquistoIvato, value)
        End Set
        Get
            Return fprezzoAcquistoIvato
        End Get
    End Property

    Private fgidFornitore As Guid
    Public Property gidFornitore As Guid
        Set(ByVal value As Guid)
            SetPropertyValue("gidFornitore", fgidFornitore, value)
        End Set
        Get
            Return fgidFornitore
        End Get
    End Property

    Private fdesFornitore As String
    Public Property desFornitore As String
        Set(ByVal value As String)
            SetPropertyValue("desFornitore", fdesFornitore, value)
        End Set
        Get
            Return fdesFornitore
        End Get
    End Property

    Private fcodFornitore As String
    Public Property codFornitore As String
        Set(ByVal value As String)
            SetPropertyValue("codFornitore", fcodFornitore, value)
        End Set
        Get
            Return fcodFornitore
        End Get
    End Property

    ''' <summary>
    ''' Decimal, so fractional quantities are stored as given, with no range check.
    ''' </summary>
    Private fesistenza As Decimal
    Public Property esistenza As Decimal
        Set(ByVal value As Decimal)
            SetPropertyValue("esistenza", fesistenza, value)
        End Set
        Get
            Return fesistenza
        End Get
    End Property

    ''' <summary>
    ''' Held as String, which keeps leading zeros that a numeric type would drop.
    ''' </summary>
    Private fcodiceABarre As String
    Public Property codiceABarre As String
        Set(ByVal value As String)
            SetPropertyValue("codiceABarre", fcodiceABarre, value)
        End Set
        Get
            Return fcodiceABarre
        End Get
    End Property

    ''' <summary>
    ''' Plain integer with no range check; zero or negative values are accepted as given.
    ''' </summary>
    Private fminuti As Integer
    Public Property minuti As Integer
        Set(ByVal value As Integer)
            SetPropertyValue("minuti", fminuti, value)
        End Set
        Get
            Return fminuti
        End Get
    End Property

End Class
End Namespace
