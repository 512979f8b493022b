' Persistent classes of the program (XPO), dradeTor.
Imports DevExpress.Xpo

Namespace dradeTor

''' <summary>
''' docRig is a persisted document row. Every setter goes through SetPropertyValue, which assigns
''' the backing field and raises XPO's change notification so the session knows the object has to be
''' saved. Assigning the private field directly would skip that notification, and the change could
''' be missed when the session commits.
''' </summary>
Public Class docRig
    Inherits XPO_DESC
    ''' <summary>
    ''' XPO creates and loads instances through this Session constructor. The object belongs to that
    ''' session and is saved through it.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidDocTes As Global.synoTro.dradeTor.docTes
    ''' <summary>
    ''' The association name must be spelled the same on both ends. XPO pairs this reference with
    ''' the docTes collection that carries the same name, and keeps both sides in step when the
    ''' value is set.
    ''' </summary>
    <Association("docTes-docRigs")>
    Public Property idDocTes As Global.synoTro.dradeTor.docTes
        Get
            Return fidDocTes
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.docTes)
            SetPropertyValue("idDocTes", fidDocTes, value)
        End Set
    End Property
    ''' <summary>
    ''' Short limits row numbers to -32768..32767, while ordineRig.nRiga is an Integer. Nothing in
    ''' this class keeps row numbers unique or sequential within a document.
    ''' </summary>
    Private fnRiga As Short
    Public Property nRiga As Short
        Get
            Return fnRiga
        End Get
        Set(ByVal value As Short)
            SetPropertyValue("nRiga", fnRiga, value)
        End Set
    End Property
    Private fidArticolo As Global.synoTro.dradeTor.articolo
    ''' <summary>
    ''' Because this reference is named in an association, the row also appears in the articolo
    ''' collection that carries the same association name.
    ''' </summary>
    <Association("articolo-docRigs")>
    Public Property idArticolo As Global.synoTro.dradeTor.articolo
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.articolo)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property
    ''' <summary>
    ''' idArt is a string stored on its own. Setting idArticolo does not fill it, and setting idArt
    ''' does not change idArticolo.
    ''' </summary>
    Private fidArt As String
    Public Property idArt As String
        Get
            Return fidArt
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idArt", fidArt, value)
        End Set
    End Property
    ''' <summary>
    ''' desCassa is stored on the row itself rather than read through idArticolo, so it keeps
    ''' whatever text was written here.
    ''' </summary>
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
    ''' This is a plain reference with no association attribute, so repartoCassa gets no
    ''' back-collection of rows. The value is Nothing until it is set.
    ''' </summary>
    Private frepartoCassa As Global.synoTro.dradeTor.repartoCassa
    Public Property repartoCassa As Global.synoTro.dradeTor.repartoCassa
        Get
            Return frepartoCassa
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.repartoCassa)
            SetPropertyValue("repartoCassa", frepartoCassa, value)
        End Set
    End Property
    ''' <summary>
    ''' listino, listinoIvato and listinoNettoIvato are three independently stored Decimals. None is
    ''' computed from another or from percIva in this class, so the caller filling the row has to
    ''' keep them consistent.
    ''' </summary>
    Private flistino As Decimal
    Public Property listino As Decimal
        Get
            Return flistino
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("listino", flistino, value)
        End Set
    End Property
    Private flistinoIvato As Decimal
    Public Property listinoIvato As Decimal
        Get
            Return flistinoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("listinoIvato", flistinoIvato, value)
        End Set
    End Property
    Private flistinoNettoIvato As Decimal
    Public Property listinoNettoIvato As Decimal
        Get
            Return flistinoNettoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("listinoNettoIvato", flistinoNettoIvato, value)
        End Set
    End Property
    ''' <summary>
    ''' qta is a Decimal, so fractional quantities such as 1.5 are allowed. It is also the
    ''' multiplier used by prezzoIvato.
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
    ''' <summary>
    ''' This is a plain reference with no association. Changing it does not touch percIva.
    ''' </summary>
    Private fidIva As Global.synoTro.dradeTor.codiceIVA
    Public Property idIva As Global.synoTro.dradeTor.codiceIVA
        Get
            Return fidIva
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.codiceIVA)
            SetPropertyValue("idIva", fidIva, value)
        End Set
    End Property
    ''' <summary>
    ''' percIva is stored on the row rather than read from idIva, so it holds whatever rate was
    ''' written when the row was filled.
    ''' </summary>
    Private fpercIva As Decimal
    Public Property percIva As Decimal
        Get
            Return fpercIva
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("percIva", fpercIva, value)
        End Set
    End Property
    ''' <summary>
    ''' This value is recomputed on every read and never stored. For example, listinoIvato 2.50 and
    ''' qta 3 give 7.50, and a negative qta gives a negative amount. It multiplies listinoIvato, not
    ''' listinoNettoIvato, so any difference between those two does not show up here.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property prezzoIvato As Decimal
        Get
            Return listinoIvato * qta
        End Get
    End Property
End Class

''' <summary>
''' ordineTes is an order header that owns its ordineRig lines through an aggregated association. It
''' also holds references to azienda and fornitore, two state flags and free-text notes.
''' </summary>
Public Class ordineTes
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' The constant equals the name of the confermato property. Code that builds criteria or
    ''' bindings from it stops matching if the property is renamed and this constant is not.
    ''' </summary>
    Public NotInheritable Class fld
        Public Const confermato As String = "confermato"
    End Class
    ''' <summary>
    ''' numOrdine is a plain Integer. This class neither assigns it nor checks that it is unique.
    ''' </summary>
    Private fnumOrdine As Integer
    Public Property numOrdine As Integer
        Get
            Return fnumOrdine
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("numOrdine", fnumOrdine, value)
        End Set
    End Property
    Private fazienda As Global.synoTro.dradeTor.azienda
    Public Property azienda As Global.synoTro.dradeTor.azienda
        Get
            Return fazienda
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.azienda)
            SetPropertyValue("azienda", fazienda, value)
        End Set
    End Property
    Private ffornitore As Global.synoTro.dradeTor.fornitore
    Public Property fornitore As Global.synoTro.dradeTor.fornitore
        Get
            Return ffornitore
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.fornitore)
            SetPropertyValue("fornitore", ffornitore, value)
        End Set
    End Property
    ''' <summary>
    ''' chiuso and confermato are independent flags, both False on a new object. This class does not
    ''' rule out any combination of the two.
    ''' </summary>
    Private fchiuso As Boolean
    Public Property chiuso As Boolean
        Get
            Return fchiuso
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("chiuso", fchiuso, value)
        End Set
    End Property
    Private fconfermato As Boolean
    Public Property confermato As Boolean
        Get
            Return fconfermato
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("confermato", fconfermato, value)
        End Set
    End Property
    Private fnote As String
    ''' <summary>
    ''' Unlimited size maps note to a large text column instead of XPO's default limited string
    ''' length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property note As String
        Get
            Return fnote
        End Get
        Set(ByVal value As String)
            SetPropertyValue("note", fnote, value)
        End Set
    End Property
    ''' <summary>
    ''' Aggregated makes the lines part of the header, so deleting the header also deletes its
    ''' ordineRig rows. GetCollection returns the session-managed collection: adding a row here sets
    ''' that row's ordine, and setting ordine on a row adds it here.
    ''' </summary>
    <Association("ordineTes-ordineRighe"), Aggregated>
    Public ReadOnly Property ordineRighe As XPCollection(Of ordineRig)
        Get
            Return GetCollection(Of ordineRig)("ordineRighe")
        End Get
    End Property
End Class

''' <summary>
''' ordineRig is one line of an ordineTes. Unlike the header, it inherits XPO_BASE rather than
''' XPO_DESC.
''' </summary>
Public Class ordineRig
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fordine As Global.synoTro.dradeTor.ordineTes
    ''' <summary>
    ''' This name must match the association on ordineTes.ordineRighe, which is the other end of
    ''' this link.
    ''' </summary>
    <Association("ordineTes-ordineRighe")>
    Public Property ordine As Global.synoTro.dradeTor.ordineTes
        Get
            Return fordine
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.ordineTes)
            SetPropertyValue("ordine", fordine, value)
        End Set
    End Property
    Private fnRiga As Integer
    Public Property nRiga As Integer
        Get
            Return fnRiga
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("nRiga", fnRiga, value)
        End Set
    End Property
    ''' <summary>
    ''' articolo is a plain reference with no association, so articolo gets no collection of order
    ''' lines.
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
    ''' Nothing ties qtaConsegnata to qtaOrdinata. For example, 10 ordered and 12 delivered is
    ''' accepted as it stands.
    ''' </summary>
    Private fqtaOrdinata As Decimal
    Public Property qtaOrdinata As Decimal
        Get
            Return fqtaOrdinata
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("qtaOrdinata", fqtaOrdinata, value)
        End Set
    End Property
    Private fqtaConsegnata As Decimal
    Public Property qtaConsegnata As Decimal
        Get
            Return fqtaConsegnata
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("qtaConsegnata", fqtaConsegnata, value)
        End Set
    End Property
    ''' <summary>
    ''' caricato and labels are independent flags, both False on a new row.
    ''' </summary>
    Private fcaricato As Boolean
    Public Property caricato As Boolean
        Get
            Return fcaricato
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("caricato", fcaricato, value)
        End Set
    End Property
    Private flabels As Boolean
    Public Property labels As Boolean
        Get
            Return flabels
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("labels", flabels, value)
        End Set
    End Property
End Class

''' <summary>
''' azienda stores address fields, contact strings, the piva and cf strings, and a logo image.
''' </summary>
Public Class azienda
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fvia As String
    Public Property via As String
        Get
            Return fvia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("via", fvia, value)
        End Set
    End Property
    Private fcap As String
    Public Property cap As String
        Get
            Return fcap
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cap", fcap, value)
        End Set
    End Property
    ''' <summary>
    ''' zip is an unstored alias of cap: both get and set go through cap. A change made through zip
    ''' is therefore saved, and notified, under "cap".
    ''' </summary>
    <NonPersistent>
    Public Property zip As String
        Get
            Return cap
        End Get
        Set(ByVal value As String)
            cap = value
        End Set
    End Property
    Private fcity As String
    Public Property city As String
        Get
            Return fcity
        End Get
        Set(ByVal value As String)
            SetPropertyValue("city", fcity, value)
        End Set
    End Property
    Private fprov As String
    Public Property prov As String
        Get
            Return fprov
        End Get
        Set(ByVal value As String)
            SetPropertyValue("prov", fprov, value)
        End Set
    End Property
    Private fnazione As String
    Public Property nazione As String
        Get
            Return fnazione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("nazione", fnazione, value)
        End Set
    End Property
    Private ftel As String
    Public Property tel As String
        Get
            Return ftel
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tel", ftel, value)
        End Set
    End Property
    Private ffax As String
    Public Property fax As String
        Get
            Return ffax
        End Get
        Set(ByVal value As String)
            SetPropertyValue("fax", ffax, value)
        End Set
    End Property
    Private femail As String
    Public Property email As String
        Get
            Return femail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("email", femail, value)
        End Set
    End Property
    Private fsitoWeb As String
    Public Property sitoWeb As String
        Get
            Return fsitoWeb
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sitoWeb", fsitoWeb, value)
        End Set
    End Property
    Private fpiva As String
    Public Property piva As String
        Get
            Return fpiva
        End Get
        Set(ByVal value As String)
            SetPropertyValue("piva", fpiva, value)
        End Set
    End Property
    Private fcf As String
    Public Property cf As String
        Get
            Return fcf
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cf", fcf, value)
        End Set
    End Property
    ''' <summary>
    ''' logo starts as Nothing on a new object and is persisted like the other properties through
    ''' SetPropertyValue.
    ''' </summary>
    Private flogo As Image
    Public Property logo As Image
        Get
            Return flogo
        End Get
        Set(ByVal value As Image)
            SetPropertyValue("logo", flogo, value)
        End Set
    End Property
End Class

''' <summary>
''' postazioni adds no members of its own. It is the target type of Costanti.postazione.
''' </summary>
Public Class postazioni
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
End Class

''' <summary>
''' Costanti holds an integer valore under a string key, optionally tied to a postazioni record.
''' </summary>
Public Class Costanti
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidCostante As String
    ''' <summary>
    ''' The index speeds up lookups by idCostante but is not unique, so the same key can be saved
    ''' more than once, including for the same postazione.
    ''' </summary>
    <Indexed>
    Public Property idCostante As String
        Get
            Return fidCostante
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idCostante", fidCostante, value)
        End Set
    End Property
    ''' <summary>
    ''' Tipo is an unstored alias of idCostante, so reading or writing it acts on the indexed
    ''' persisted key.
    ''' </summary>
    <NonPersistent>
    Public Property Tipo As String
        Get
            Return idCostante
        End Get
        Set(ByVal value As String)
            idCostante = value
        End Set
    End Property
    ''' <summary>
    ''' valore is an Integer that defaults to 0, so an unset record is indistinguishable from one
    ''' explicitly set to 0.
    ''' </summary>
    Private fvalore As Integer
    Public Property valore As Integer
        Get
            Return fvalore
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("valore", fvalore, value)
        End Set
    End Property
    ''' <summary>
    ''' postazione is Nothing until it is assigned, so a record can carry a key with no postazioni
    ''' attached.
    ''' </summary>
    Private fpostazione As Global.synoTro.dradeTor.postazioni
    Public Property postazione As Global.synoTro.dradeTor.postazioni
        Get
            Return fpostazione
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.postazioni)
            SetPropertyValue("postazione", fpostazione, value)
        End Set
    End Property
End Class

''' <summary>
''' SettingRecord stores a byte array under a name. This class does not interpret the bytes.
''' </summary>
Public Class SettingRecord
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fnome As String
    ''' <summary>
    ''' The index on nome is not unique, so two records may share a name, and a lookup by name can
    ''' return more than one.
    ''' </summary>
    <Indexed>
    Public Property nome As String
        Get
            Return fnome
        End Get
        Set(ByVal value As String)
            SetPropertyValue("nome", fnome, value)
        End Set
    End Property
    Private fvalore As Byte()
    ''' <summary>
    ''' Unlimited size maps the byte array to a large binary column instead of a length-limited one.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property valore As Byte()
        Get
            Return fvalore
        End Get
        Set(ByVal value As Byte())
            SetPropertyValue("valore", fvalore, value)
        End Set
    End Property
End Class

End Namespace
