' Persistent classes of the program (XPO), dradeTor.
Imports DevExpress.Xpo

Namespace dradeTor

''' <summary>
''' promozione groups validity dates, numeric parameters, an optional tipoCliente, a tessera flag,
''' points, and an aggregated list of promozioneArticolo rows.
''' </summary>
Public Class promozione
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fdescrizioneCassa As String
    Public Property descrizioneCassa As String
        Get
            Return fdescrizioneCassa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizioneCassa", fdescrizioneCassa, value)
        End Set
    End Property
    ''' <summary>
    ''' Date fields default to Date.MinValue when never set. Nothing here checks that dataInizio is
    ''' on or before dataFine.
    ''' </summary>
    Private fdataInizio As Date
    Public Property dataInizio As Date
        Get
            Return fdataInizio
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("dataInizio", fdataInizio, value)
        End Set
    End Property
    Private fdataFine As Date
    Public Property dataFine As Date
        Get
            Return fdataFine
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("dataFine", fdataFine, value)
        End Set
    End Property
    ''' <summary>
    ''' tipo is an integer code that this class does not interpret. The class also does not say
    ''' which of prendi, paghi and sconto apply to a given tipo.
    ''' </summary>
    Private ftipo As Integer
    Public Property tipo As Integer
        Get
            Return ftipo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("tipo", ftipo, value)
        End Set
    End Property
    ''' <summary>
    ''' prendi and paghi are Decimals with no relation enforced between them. For example, prendi 3
    ''' and paghi 5 is accepted.
    ''' </summary>
    Private fprendi As Decimal
    Public Property prendi As Decimal
        Get
            Return fprendi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("prendi", fprendi, value)
        End Set
    End Property
    Private fpaghi As Decimal
    Public Property paghi As Decimal
        Get
            Return fpaghi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("paghi", fpaghi, value)
        End Set
    End Property
    Private fsconto As Decimal
    Public Property sconto As Decimal
        Get
            Return fsconto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto", fsconto, value)
        End Set
    End Property
    ''' <summary>
    ''' idTipoCliente is a plain reference that stays Nothing when no customer type is set.
    ''' </summary>
    Private fidTipoCliente As Global.synoTro.dradeTor.tipoCliente
    Public Property idTipoCliente As Global.synoTro.dradeTor.tipoCliente
        Get
            Return fidTipoCliente
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.tipoCliente)
            SetPropertyValue("idTipoCliente", fidTipoCliente, value)
        End Set
    End Property
    ''' <summary>
    ''' soloConTessera defaults to False on a new promotion.
    ''' </summary>
    Private fsoloConTessera As Boolean
    Public Property soloConTessera As Boolean
        Get
            Return fsoloConTessera
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("soloConTessera", fsoloConTessera, value)
        End Set
    End Property
    ''' <summary>
    ''' This promotion-level points value is stored separately from the per-article puntiFidelity on
    ''' promozioneArticolo. Neither class combines the two.
    ''' </summary>
    Private fpuntiFidelity As Integer
    Public Property puntiFidelity As Integer
        Get
            Return fpuntiFidelity
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("puntiFidelity", fpuntiFidelity, value)
        End Set
    End Property
    ''' <summary>
    ''' Aggregated means the article rows are deleted with the promotion. The name must match
    ''' promozioneArticolo.idPromozione, and setting that property adds the row to this collection.
    ''' </summary>
    <Association("promozione-articoli"), Aggregated>
    Public ReadOnly Property articoli As XPCollection(Of promozioneArticolo)
        Get
            Return GetCollection(Of promozioneArticolo)("articoli")
        End Get
    End Property
End Class

''' <summary>
''' promozioneArticolo is one article row of a promozione, carrying its own discount, two prices and
''' points.
''' </summary>
Public Class promozioneArticolo
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidPromozione As Global.synoTro.dradeTor.promozione
    <Association("promozione-articoli")>
    Public Property idPromozione As Global.synoTro.dradeTor.promozione
        Get
            Return fidPromozione
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.promozione)
            SetPropertyValue("idPromozione", fidPromozione, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain reference. Nothing here stops the same articolo from appearing twice in one
    ''' promotion.
    ''' </summary>
    Private fidArticolo As Global.synoTro.dradeTor.articolo
    Public Property idArticolo As Global.synoTro.dradeTor.articolo
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.articolo)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property
    ''' <summary>
    ''' sconto, prezzoIvato and prezzo are stored independently. None of them is derived from
    ''' another here.
    ''' </summary>
    Private fsconto As Decimal
    Public Property sconto As Decimal
        Get
            Return fsconto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto", fsconto, value)
        End Set
    End Property
    Private fprezzoIvato As Decimal
    Public Property prezzoIvato As Decimal
        Get
            Return fprezzoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzoIvato", fprezzoIvato, value)
        End Set
    End Property
    Private fprezzo As Decimal
    Public Property prezzo As Decimal
        Get
            Return fprezzo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzo", fprezzo, value)
        End Set
    End Property
    Private fpuntiFidelity As Integer
    Public Property puntiFidelity As Integer
        Get
            Return fpuntiFidelity
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("puntiFidelity", fpuntiFidelity, value)
        End Set
    End Property
End Class

''' <summary>
''' abbonamento has two collections: a direct, non-owned link to articolo objects, and owned
''' abbonamentoArticoli rows that carry a quantity.
''' </summary>
Public Class abbonamento
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' This association is not aggregated, so deleting an abbonamento leaves the linked articolo
    ''' objects in place. The articolo end must carry the same association name.
    ''' </summary>
    <Association("abbonamento-articoli")>
    Public ReadOnly Property articoli As XPCollection(Of articolo)
        Get
            Return GetCollection(Of articolo)("articoli")
        End Get
    End Property
    ''' <summary>
    ''' This association is aggregated, so the abbonamentoArticoli rows are deleted with their
    ''' abbonamento. Setting abbonamentoArticoli.abbonamento adds a row here.
    ''' </summary>
    <Association("abbonamento-abbonamentoArticolis"), Aggregated>
    Public ReadOnly Property abbonamentoArticolis As XPCollection(Of abbonamentoArticoli)
        Get
            Return GetCollection(Of abbonamentoArticoli)("abbonamentoArticolis")
        End Get
    End Property
End Class

''' <summary>
''' abbonamentoArticoli is an owned row that pairs an articolo with a Decimal quantity inside one
''' abbonamento.
''' </summary>
Public Class abbonamentoArticoli
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fabbonamento As Global.synoTro.dradeTor.abbonamento
    <Association("abbonamento-abbonamentoArticolis")>
    Public Property abbonamento As Global.synoTro.dradeTor.abbonamento
        Get
            Return fabbonamento
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.abbonamento)
            SetPropertyValue("abbonamento", fabbonamento, value)
        End Set
    End Property
    ''' <summary>
    ''' articolo is a plain reference, separate from the abbonamento.articoli association, so it
    ''' does not add the article to that collection.
    ''' </summary>
    Private farticolo As Global.synoTro.dradeTor.articolo
    Public Property articolo As Global.synoTro.dradeTor.articolo
        Get
            Return farticolo
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.articolo)
            SetPropertyValue("articolo", farticolo, value)
        End Set
    End Property
    ''' <summary>
    ''' qta accepts fractional values and defaults to 0.
    ''' </summary>
    Private fqta As Decimal
    Public Property qta As Decimal
        Get
            Return fqta
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("qta", fqta, value)
        End Set
    End Property
End Class

''' <summary>
''' fidelityTipiMovimento adds no members of its own. It is the type of fidelityPunto.tipoMovimento.
''' </summary>
Public Class fidelityTipiMovimento
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
End Class

''' <summary>
''' Each fidelityPunto record ties a points amount to a cliente, and optionally to a docTes and a
''' movement type.
''' </summary>
Public Class fidelityPunto
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fcliente As Global.synoTro.dradeTor.cliente
    Public Property cliente As Global.synoTro.dradeTor.cliente
        Get
            Return fcliente
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.cliente)
            SetPropertyValue("cliente", fcliente, value)
        End Set
    End Property
    ''' <summary>
    ''' punti is a signed Integer, and nothing here restricts its sign, so a record can hold a
    ''' negative amount.
    ''' </summary>
    Private fpunti As Integer
    Public Property punti As Integer
        Get
            Return fpunti
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("punti", fpunti, value)
        End Set
    End Property
    ''' <summary>
    ''' docTes is a plain reference with no association, unlike docRig.idDocTes, so documents get no
    ''' collection of these records.
    ''' </summary>
    Private fdocTes As Global.synoTro.dradeTor.docTes
    Public Property docTes As Global.synoTro.dradeTor.docTes
        Get
            Return fdocTes
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.docTes)
            SetPropertyValue("docTes", fdocTes, value)
        End Set
    End Property
    Private ftipoMovimento As Global.synoTro.dradeTor.fidelityTipiMovimento
    Public Property tipoMovimento As Global.synoTro.dradeTor.fidelityTipiMovimento
        Get
            Return ftipoMovimento
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.fidelityTipiMovimento)
            SetPropertyValue("tipoMovimento", ftipoMovimento, value)
        End Set
    End Property
End Class

''' <summary>
''' fidelityPuntiTipoCliente pairs a tipoCliente with two integers, punti and euro. This class holds
''' no conversion logic between them.
''' </summary>
Public Class fidelityPuntiTipoCliente
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private ftipoCliente As Global.synoTro.dradeTor.tipoCliente
    Public Property tipoCliente As Global.synoTro.dradeTor.tipoCliente
        Get
            Return ftipoCliente
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.tipoCliente)
            SetPropertyValue("tipoCliente", ftipoCliente, value)
        End Set
    End Property
    Private fpunti As Integer
    Public Property punti As Integer
        Get
            Return fpunti
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("punti", fpunti, value)
        End Set
    End Property
    ''' <summary>
    ''' euro is an Integer, so only whole values are stored. For example, 2.5 cannot be held here,
    ''' while a Decimal could hold it.
    ''' </summary>
    Private feuro As Integer
    Public Property euro As Integer
        Get
            Return feuro
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("euro", feuro, value)
        End Set
    End Property
End Class

''' <summary>
''' fidelityPremio is a prize with its own till text, a points cost, a Decimal contributo, an
''' integer tipo, and optional article, VAT-code and repartoCassa references.
''' </summary>
Public Class fidelityPremio
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fdesCassa As String
    Public Property desCassa As String
        Get
            Return fdesCassa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("desCassa", fdesCassa, value)
        End Set
    End Property
    ''' <summary>
    ''' punti is an Integer and contributo is a Decimal. This class enforces no relation between
    ''' them.
    ''' </summary>
    Private fpunti As Integer
    Public Property punti As Integer
        Get
            Return fpunti
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("punti", fpunti, value)
        End Set
    End Property
    Private fcontributo As Decimal
    Public Property contributo As Decimal
        Get
            Return fcontributo
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("contributo", fcontributo, value)
        End Set
    End Property
    ''' <summary>
    ''' tipo is an integer code that this class does not interpret.
    ''' </summary>
    Private ftipo As Integer
    Public Property tipo As Integer
        Get
            Return ftipo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("tipo", ftipo, value)
        End Set
    End Property
    ''' <summary>
    ''' articolo, codiceIVA and repCassa are plain references with no associations, each Nothing
    ''' until set.
    ''' </summary>
    Private farticolo As Global.synoTro.dradeTor.articolo
    Public Property articolo As Global.synoTro.dradeTor.articolo
        Get
            Return farticolo
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.articolo)
            SetPropertyValue("articolo", farticolo, value)
        End Set
    End Property
    Private fcodiceIVA As Global.synoTro.dradeTor.codiceIVA
    Public Property codiceIVA As Global.synoTro.dradeTor.codiceIVA
        Get
            Return fcodiceIVA
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.codiceIVA)
            SetPropertyValue("codiceIVA", fcodiceIVA, value)
        End Set
    End Property
    Private frepCassa As Global.synoTro.dradeTor.repartoCassa
    Public Property repCassa As Global.synoTro.dradeTor.repartoCassa
        Get
            Return frepCassa
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.repartoCassa)
            SetPropertyValue("repCassa", frepCassa, value)
        End Set
    End Property
End Class

''' <summary>
''' fidelityArticoloScaricato records a Decimal quantity of one articolo against a docTes. Both are
''' plain references.
''' </summary>
Public Class fidelityArticoloScaricato
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private farticolo As Global.synoTro.dradeTor.articolo
    Public Property articolo As Global.synoTro.dradeTor.articolo
        Get
            Return farticolo
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.articolo)
            SetPropertyValue("articolo", farticolo, value)
        End Set
    End Property
    Private fdocTes As Global.synoTro.dradeTor.docTes
    Public Property docTes As Global.synoTro.dradeTor.docTes
        Get
            Return fdocTes
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.docTes)
            SetPropertyValue("docTes", fdocTes, value)
        End Set
    End Property
    ''' <summary>
    ''' qta accepts fractional and negative values. Nothing here checks it against any stock.
    ''' </summary>
    Private fqta As Decimal
    Public Property qta As Decimal
        Get
            Return fqta
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("qta", fqta, value)
        End Set
    End Property
End Class

''' <summary>
''' msgTemplate stores a text of unlimited length with an integer tipo.
''' </summary>
Public Class msgTemplate
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private ftesto As String
    ''' <summary>
    ''' Unlimited size maps testo to a large text column, so long templates are not cut to XPO's
    ''' default string length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property testo As String
        Get
            Return ftesto
        End Get
        Set(ByVal value As String)
            SetPropertyValue("testo", ftesto, value)
        End Set
    End Property
    ''' <summary>
    ''' tipo is an integer code that this class does not interpret. It defaults to 0.
    ''' </summary>
    Private ftipo As Integer
    Public Property tipo As Integer
        Get
            Return ftipo
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("tipo", ftipo, value)
        End Set
    End Property
End Class

End Namespace
