' Declares XPO persistent classes, each stored in its own table with an automatic integer Oid key
' inherited from XPObject. Every property follows one pattern: a private backing field that the
' getter returns directly and that the setter writes through SetPropertyValue, whose first
' argument names the property. Instances are created and loaded through the Session passed to the
' constructor, and changes reach the database only when that session or its unit of work commits.
' The map class is the only one that references another persistent type, through da; the others
' hold flat values.
Namespace memMaps
''' <summary>
''' idProduttore is a non-nullable Integer, so a record whose value was never assigned persists 0
''' rather than an empty value.
''' </summary>
Public Class impProduttori
    Inherits DevExpress.Xpo.XPObject
    ''' <summary>
    ''' XPO needs this session constructor both to create new instances and to load stored ones, and
    ''' the object stays bound to that session for saving.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidProduttore As Integer
    Public Property idProduttore() As Integer
        Get
            Return fidProduttore
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue writes the field by reference and raises a change notification only
            ' when the new value differs, which is how the session learns the object must be
            ' saved.
            SetPropertyValue("idProduttore", fidProduttore, value)
        End Set
    End Property
    Private fdescrizione As String
    ''' <summary>
    ''' The Indexed attribute makes XPO create a non-unique database index named idx_DesProduttore
    ''' on this column when it updates the schema.
    ''' </summary>
    <DevExpress.Xpo.Indexed(Name:="idx_DesProduttore")> _
    Public Property descrizione() As String
        Get
            Return fdescrizione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
    End Property

    Private fcodiceAlfa As String
    Public Property codiceAlfa() As String
        Get
            Return fcodiceAlfa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("codiceAlfa", fcodiceAlfa, value)
        End Set
    End Property

    Private fgid As System.Guid
    Public Property gid() As System.Guid
        Get
            Return fgid
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("gid", fgid, value)
        End Set
    End Property

    ''' <summary>
    ''' Nothing assigns importato on construction, so new records start as False until a caller sets
    ''' it.
    ''' </summary>
    Private fimportato As Boolean
    Public Property importato() As Boolean
        Get
            Return fimportato
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("importato", fimportato, value)
        End Set
    End Property


    ''' <summary>
    ''' XPO calls AfterConstruction only for newly created objects, not for ones loaded from the
    ''' database, so per-record defaults belong after the base call.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

Public Class impMerceologiche
    Inherits DevExpress.Xpo.XPObject
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Unlike idProduttore, this key is a nullable Integer, so a record can persist with no value
    ''' instead of a 0.
    ''' </summary>
    Private fidMerceologica As Integer?
    Public Property idMerceologica() As Integer?
        Get
            Return fidMerceologica
        End Get
        Set(ByVal value As Integer?)
            SetPropertyValue("idMerceologica", fidMerceologica, value)
        End Set
    End Property
    Private fdescrizione As String
    ''' <summary>
    ''' The index name differs from the one on impProduttori, so the two tables get separately named
    ''' indexes on their descrizione columns.
    ''' </summary>
    <DevExpress.Xpo.Indexed(Name:="idx_DesMerceologica")> _
    Public Property descrizione() As String
        Get
            Return fdescrizione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
    End Property

    Private fgid As System.Guid
    Public Property gid() As System.Guid
        Get
            Return fgid
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("gid", fgid, value)
        End Set
    End Property


    Private fimportato As Boolean
    Public Property importato() As Boolean
        Get
            Return fimportato
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("importato", fimportato, value)
        End Set
    End Property


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

Public Class modArt
    Inherits DevExpress.Xpo.XPObject
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fgid As System.Guid
    Public Property gid() As System.Guid
        Get
            Return fgid
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("gid", fgid, value)
        End Set
    End Property

    Private fidArticolo As String
    Public Property idArticolo() As String
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property

    Private fdescrizione As String
    Public Property descrizione() As String
        Get
            Return fdescrizione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
    End Property

    ''' <summary>
    ''' listino and listinoIvato are stored as independent Decimal columns; nothing in this class
    ''' derives one from the other or keeps them consistent.
    ''' </summary>
    Private flistino As Decimal
    Public Property listino() As Decimal
        Get
            Return flistino
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("listino", flistino, value)
        End Set
    End Property

    Private fcodFornitore As String
    Public Property codFornitore() As String
        Get
            Return fcodFornitore
        End Get
        Set(ByVal value As String)
            SetPropertyValue("codFornitore", fcodFornitore, value)
        End Set
    End Property


    Private flistinoIvato As Decimal
    Public Property listinoIvato() As Decimal
        Get
            Return flistinoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("listinoIvato", flistinoIvato, value)
        End Set
    End Property


    ''' <summary>
    ''' barCode is kept as a String, so leading zeros and non-numeric characters are stored as
    ''' given.
    ''' </summary>
    Private fbarCode As String
    Public Property barCode() As String
        Get
            Return fbarCode
        End Get
        Set(ByVal value As String)
            SetPropertyValue("barCode", fbarCode, value)
        End Set
    End Property

    Private forigine As String
    Public Property origine() As String
        Get
            Return forigine
        End Get
        Set(ByVal value As String)
            SetPropertyValue("origine", forigine, value)
        End Set
    End Property


    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class


Public Class tooMuch
    Inherits DevExpress.Xpo.XPObject
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fgid As System.Guid
    Public Property gid() As System.Guid
        Get
            Return fgid
        End Get
        Set(ByVal value As System.Guid)
            SetPropertyValue("gid", fgid, value)
        End Set
    End Property

    Private fidArticolo As String
    Public Property idArticolo() As String
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property

    Private fdescrizione As String
    Public Property descrizione() As String
        Get
            Return fdescrizione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
    End Property


    Private fcodFornitore As String
    Public Property codFornitore() As String
        Get
            Return fcodFornitore
        End Get
        Set(ByVal value As String)
            SetPropertyValue("codFornitore", fcodFornitore, value)
        End Set
    End Property


    ''' <summary>
    ''' listinoXLS and listinoDB are Strings rather than Decimals, so whatever text is assigned is
    ''' stored without numeric parsing or validation.
    ''' </summary>
    Private flistinoXLS As String
    Public Property listinoXLS() As String
        Get
            Return flistinoXLS
        End Get
        Set(ByVal value As String)
            SetPropertyValue("listinoXLS", flistinoXLS, value)
        End Set
    End Property


    Private flistinoDB As String
    Public Property listinoDB() As String
        Get
            Return flistinoDB
        End Get
        Set(ByVal value As String)
            SetPropertyValue("listinoDB", flistinoDB, value)
        End Set
    End Property



    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

Public Class map
    Inherits DevExpress.Xpo.XPObject
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' The backing fields here use an i prefix; only the name string passed to SetPropertyValue has
    ''' to match the property.
    ''' </summary>
    Private iimportaIn As String
    Public Property importaIn() As String
        Get
            Return iimportaIn
        End Get
        Set(ByVal value As String)
            SetPropertyValue("importaIn", iimportaIn, value)
        End Set
    End Property

    Private ida As campiDaImportare
    ''' <summary>
    ''' XPO pairs this reference with a collection on campiDaImportare that declares the same
    ''' association name, so both sides must keep this exact string for the link to load and save.
    ''' </summary>
    <DevExpress.Xpo.Association("mapReferencescampiDaImportare")> _
   Public Property da() As campiDaImportare
        Get
            Return ida
        End Get
        Set(ByVal value As campiDaImportare)
            SetPropertyValue("da", ida, value)
        End Set
    End Property

    ''' <summary>
    ''' valoreFisso and autoGenerate sit beside da in the same record, and this class does not
    ''' enforce which of the three a row relies on.
    ''' </summary>
    Private ivaloreFisso As String
    Public Property valoreFisso() As String
        Get
            Return ivaloreFisso
        End Get
        Set(ByVal value As String)
            SetPropertyValue("valoreFisso", ivaloreFisso, value)
        End Set
    End Property


    Private iautoGenerate As Boolean
    Public Property autoGenerate() As Boolean
        Get
            Return iautoGenerate
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("autoGenerate", iautoGenerate, value)
        End Set
    End Property


    ''' <summary>
    ''' No defaults are set for new map records, so da starts as Nothing and autoGenerate as False.
    ''' </summary>
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub
End Class

End Namespace
