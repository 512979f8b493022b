' Persistent classes of the program (XPO), dradeTor.
Imports DevExpress.Xpo

Namespace dradeTor

''' <summary>
''' Inherits gid, the two dates and descrizione. It refers to one producer, supplier, VAT code, till
''' department, merceologica, SalesCategory and abbonamento, and owns its barcodes.
''' </summary>
Public Class articolo
    Inherits XPO_DESC
    ''' <summary>
    ''' XPO needs this session constructor to create and load articles, and the session is passed
    ''' unchanged to the base.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' The unique index makes saving a second article with the same idArticolo fail in the
    ''' database. The check is not made when the value is set.
    ''' </summary>
    Private fidArticolo As String
    <Indexed(Unique:=True)>
    Public Property idArticolo As String
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue writes the field and raises the change under "idArticolo", so the
            ' session knows the object must be saved. Each setter in this file follows the same
            ' pattern, and each name string must match its property.
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property
    ''' <summary>
    ''' This has no Size attribute, so XPO maps it to its default string column length of 100
    ''' characters, unlike the three unlimited fields below.
    ''' </summary>
    Private fdescrizioneCassa As String
    Public Property descrizioneCassa As String
        Get
            Return fdescrizioneCassa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizioneCassa", fdescrizioneCassa, value)
        End Set
    End Property
    Private fdescrizioneEstesa As String
    ''' <summary>
    ''' SizeAttribute.Unlimited maps the column to unlimited text, so long descriptions are not cut
    ''' at the default string length.
    ''' </summary>
    <Size(SizeAttribute.Unlimited)>
    Public Property descrizioneEstesa As String
        Get
            Return fdescrizioneEstesa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizioneEstesa", fdescrizioneEstesa, value)
        End Set
    End Property
    Private fmodoUso As String
    <Size(SizeAttribute.Unlimited)>
    Public Property modoUso As String
        Get
            Return fmodoUso
        End Get
        Set(ByVal value As String)
            SetPropertyValue("modoUso", fmodoUso, value)
        End Set
    End Property
    Private fconsigli As String
    <Size(SizeAttribute.Unlimited)>
    Public Property consigli As String
        Get
            Return fconsigli
        End Get
        Set(ByVal value As String)
            SetPropertyValue("consigli", fconsigli, value)
        End Set
    End Property
    Private fudm As String
    Public Property udm As String
        Get
            Return fudm
        End Get
        Set(ByVal value As String)
            SetPropertyValue("udm", fudm, value)
        End Set
    End Property
    ''' <summary>
    ''' XPO pairs this reference with Produttore.articoli through the shared name
    ''' "Produttore-articoli". Setting produttore moves the article into that producer's collection
    ''' in memory, and Nothing leaves it without a producer.
    ''' </summary>
    Private fproduttore As Global.synoTro.dradeTor.Produttore
    <Association("Produttore-articoli")>
    Public Property produttore As Global.synoTro.dradeTor.Produttore
        Get
            Return fproduttore
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.Produttore)
            SetPropertyValue("produttore", fproduttore, value)
        End Set
    End Property
    ''' <summary>
    ''' This reference is paired with fornitore.articoli by the name "fornitore-articoli", and each
    ''' article has at most one supplier.
    ''' </summary>
    Private ffornitore As Global.synoTro.dradeTor.fornitore
    <Association("fornitore-articoli")>
    Public Property fornitore As Global.synoTro.dradeTor.fornitore
        Get
            Return ffornitore
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.fornitore)
            SetPropertyValue("fornitore", ffornitore, value)
        End Set
    End Property
    ''' <summary>
    ''' This is free text, kept apart from the fornitore reference. Nothing here checks it against
    ''' that supplier.
    ''' </summary>
    Private fcodiceFornitore As String
    Public Property codiceFornitore As String
        Get
            Return fcodiceFornitore
        End Get
        Set(ByVal value As String)
            SetPropertyValue("codiceFornitore", fcodiceFornitore, value)
        End Set
    End Property
    ''' <summary>
    ''' The association name "codiceIVA-articoloes" must match the one on codiceIVA.articoloes
    ''' exactly, including its spelling, or XPO cannot pair the two ends.
    ''' </summary>
    Private fcodiceIVA As Global.synoTro.dradeTor.codiceIVA
    <Association("codiceIVA-articoloes")>
    Public Property codiceIVA As Global.synoTro.dradeTor.codiceIVA
        Get
            Return fcodiceIVA
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.codiceIVA)
            SetPropertyValue("codiceIVA", fcodiceIVA, value)
        End Set
    End Property
    ''' <summary>
    ''' This reference is paired with repartoCassa.articoli, so the department's list changes when
    ''' this reference is set.
    ''' </summary>
    Private frepartoCassa As Global.synoTro.dradeTor.repartoCassa
    <Association("repartoCassa-articoli")>
    Public Property repartoCassa As Global.synoTro.dradeTor.repartoCassa
        Get
            Return frepartoCassa
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.repartoCassa)
            SetPropertyValue("repartoCassa", frepartoCassa, value)
        End Set
    End Property
    ''' <summary>
    ''' This reference is paired with merceologica.articoli. The sconto class also refers to
    ''' merceologica, but without an association.
    ''' </summary>
    Private fmerceologica As Global.synoTro.dradeTor.merceologica
    <Association("merceologica-articoli")>
    Public Property merceologica As Global.synoTro.dradeTor.merceologica
        Get
            Return fmerceologica
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.merceologica)
            SetPropertyValue("merceologica", fmerceologica, value)
        End Set
    End Property
    ''' <summary>
    ''' The property is named vsCat while the type is SalesCategory. The name
    ''' "SalesCategory-articoli" is what ties it to SalesCategory.articoli.
    ''' </summary>
    Private fvsCat As Global.synoTro.dradeTor.SalesCategory
    <Association("SalesCategory-articoli")>
    Public Property vsCat As Global.synoTro.dradeTor.SalesCategory
        Get
            Return fvsCat
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.SalesCategory)
            SetPropertyValue("vsCat", fvsCat, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a one-to-many association, so each article refers to at most one abbonamento.
    ''' </summary>
    Private fabbonamento As Global.synoTro.dradeTor.abbonamento
    <Association("abbonamento-articoli")>
    Public Property abbonamento As Global.synoTro.dradeTor.abbonamento
        Get
            Return fabbonamento
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.abbonamento)
            SetPropertyValue("abbonamento", fabbonamento, value)
        End Set
    End Property
    ''' <summary>
    ''' The net and VAT-inclusive list prices are stored independently, and nothing in this class
    ''' derives one from the other or from codiceIVA.percentuale.
    ''' </summary>
    Private flistinoNetto As Decimal
    Public Property listinoNetto As Decimal
        Get
            Return flistinoNetto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("listinoNetto", flistinoNetto, value)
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
    ''' <summary>
    ''' The two purchase prices are also separate decimals, with no computation between them here.
    ''' </summary>
    Private fprezzoAcquisto As Decimal
    Public Property prezzoAcquisto As Decimal
        Get
            Return fprezzoAcquisto
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzoAcquisto", fprezzoAcquisto, value)
        End Set
    End Property
    Private fprezzoAcquistoIvato As Decimal
    Public Property prezzoAcquistoIvato As Decimal
        Get
            Return fprezzoAcquistoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("prezzoAcquistoIvato", fprezzoAcquistoIvato, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain stored flag; the class itself attaches no behaviour to it.
    ''' </summary>
    Private fmovimentaMagazzino As Boolean
    Public Property movimentaMagazzino As Boolean
        Get
            Return fmovimentaMagazzino
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("movimentaMagazzino", fmovimentaMagazzino, value)
        End Set
    End Property
    Private ffuoriAssortimento As Boolean
    Public Property fuoriAssortimento As Boolean
        Get
            Return ffuoriAssortimento
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("fuoriAssortimento", ffuoriAssortimento, value)
        End Set
    End Property
    ''' <summary>
    ''' New articles start with articoloPrimario True. An article loaded from the database takes the
    ''' stored value instead.
    ''' </summary>
    Private farticoloPrimario As Boolean = True
    Public Property articoloPrimario As Boolean
        Get
            Return farticoloPrimario
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("articoloPrimario", farticoloPrimario, value)
        End Set
    End Property
    ''' <summary>
    ''' Being nullable, the field uses Nothing for no date set, and a value stores the date itself.
    ''' </summary>
    Private fesaurito As Date?
    Public Property esaurito As Date?
        Get
            Return fesaurito
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue("esaurito", fesaurito, value)
        End Set
    End Property
    ''' <summary>
    ''' This is nullable in the same way as esaurito: Nothing means no date.
    ''' </summary>
    Private fsoppressa As Date?
    Public Property soppressa As Date?
        Get
            Return fsoppressa
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue("soppressa", fsoppressa, value)
        End Set
    End Property
    ''' <summary>
    ''' giacenza, carico and scarico are the three stored quantities that esistenza combines.
    ''' </summary>
    Private fgiacenza As Decimal
    Public Property giacenza As Decimal
        Get
            Return fgiacenza
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("giacenza", fgiacenza, value)
        End Set
    End Property
    Private fcarico As Decimal
    Public Property carico As Decimal
        Get
            Return fcarico
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("carico", fcarico, value)
        End Set
    End Property
    Private fscarico As Decimal
    Public Property scarico As Decimal
        Get
            Return fscarico
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("scarico", fscarico, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a stored decimal that esistenza does not include.
    ''' </summary>
    Private fordinato As Decimal
    Public Property ordinato As Decimal
        Get
            Return fordinato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("ordinato", fordinato, value)
        End Set
    End Property
    ''' <summary>
    ''' scortaMinima and minimoRiordino are plain decimals, and no comparison with esistenza is made
    ''' in this class.
    ''' </summary>
    Private fscortaMinima As Decimal
    Public Property scortaMinima As Decimal
        Get
            Return fscortaMinima
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("scortaMinima", fscortaMinima, value)
        End Set
    End Property
    Private fminimoRiordino As Decimal
    Public Property minimoRiordino As Decimal
        Get
            Return fminimoRiordino
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("minimoRiordino", fminimoRiordino, value)
        End Set
    End Property
    ''' <summary>
    ''' This is an integer with no range check here.
    ''' </summary>
    Private fminuti As Integer
    Public Property minuti As Integer
        Get
            Return fminuti
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("minuti", fminuti, value)
        End Set
    End Property
    ''' <summary>
    ''' The value is computed on each read and has no column: giacenza 10, carico 5 and scarico 3
    ''' give 12. It is NonPersistent, so it is not stored and cannot be read back from the database.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property esistenza As Decimal
        Get
            Return giacenza + carico - scarico
        End Get
    End Property
    ''' <summary>
    ''' This is the many side of "articolo-docRigs". It is not Aggregated, so deleting an article
    ''' does not delete its document rows.
    ''' </summary>
    <Association("articolo-docRigs")>
    Public ReadOnly Property docRigs As XPCollection(Of docRig)
        Get
            Return GetCollection(Of docRig)("docRigs")
        End Get
    End Property
    ''' <summary>
    ''' Aggregated means these barcodes belong to the article and are deleted with it. The name
    ''' pairs with CodiciABarre.idArticolo.
    ''' </summary>
    <Association("articolo-CodiciABarres"), Aggregated>
    Public ReadOnly Property CodiciABarres As XPCollection(Of CodiciABarre)
        Get
            Return GetCollection(Of CodiciABarre)("CodiciABarres")
        End Get
    End Property
End Class

''' <summary>
''' Inherits gid, dates and descrizione, and owns a list of articles and a list of discounts.
''' </summary>
Public Class Produttore
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' The integer code is separate from the gid key. It has no index, so nothing here prevents two
    ''' producers from sharing it.
    ''' </summary>
    Private fidProduttore As Integer
    Public Property idProduttore As Integer
        Get
            Return fidProduttore
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("idProduttore", fidProduttore, value)
        End Set
    End Property
    Private fcodiceAlfa As String
    Public Property codiceAlfa As String
        Get
            Return fcodiceAlfa
        End Get
        Set(ByVal value As String)
            SetPropertyValue("codiceAlfa", fcodiceAlfa, value)
        End Set
    End Property
    ''' <summary>
    ''' Nullable, so Nothing stores no value and the column can hold NULL.
    ''' </summary>
    Private fmaterializzaFatturatoLimbo As Integer?
    Public Property materializzaFatturatoLimbo As Integer?
        Get
            Return fmaterializzaFatturatoLimbo
        End Get
        Set(ByVal value As Integer?)
            SetPropertyValue("materializzaFatturatoLimbo", fmaterializzaFatturatoLimbo, value)
        End Set
    End Property
    ''' <summary>
    ''' This is the other end of produttore on articolo. It is not Aggregated, so the producer's
    ''' articles are not deleted with it.
    ''' </summary>
    <Association("Produttore-articoli")>
    Public ReadOnly Property articoli As XPCollection(Of articolo)
        Get
            Return GetCollection(Of articolo)("articoli")
        End Get
    End Property
    ''' <summary>
    ''' This is Aggregated, so deleting a producer also deletes every sconto in this collection.
    ''' </summary>
    <Association("Produttore-sconti"), Aggregated>
    Public ReadOnly Property sconti As XPCollection(Of sconto)
        Get
            Return GetCollection(Of sconto)("sconti")
        End Get
    End Property
End Class

''' <summary>
''' Holds the supplier's identity, address and contacts, and the list of articles that refer to it.
''' </summary>
Public Class fornitore
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' This is a plain integer code, separate from the gid key and not indexed.
    ''' </summary>
    Private fidFornitore As Integer
    Public Property idFornitore As Integer
        Get
            Return fidFornitore
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("idFornitore", fidFornitore, value)
        End Set
    End Property
    ''' <summary>
    ''' The address and contact fields are plain strings of default length, with no format checks.
    ''' </summary>
    Private fvia As String
    Public Property via As String
        Get
            Return fvia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("via", fvia, value)
        End Set
    End Property
    Private fCAP As String
    Public Property CAP As String
        Get
            Return fCAP
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CAP", fCAP, value)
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
    Private fprovincia As String
    Public Property provincia As String
        Get
            Return fprovincia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("provincia", fprovincia, value)
        End Set
    End Property
    Private ftelefono As String
    Public Property telefono As String
        Get
            Return ftelefono
        End Get
        Set(ByVal value As String)
            SetPropertyValue("telefono", ftelefono, value)
        End Set
    End Property
    Private fcellulare As String
    Public Property cellulare As String
        Get
            Return fcellulare
        End Get
        Set(ByVal value As String)
            SetPropertyValue("cellulare", fcellulare, value)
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
    ''' <summary>
    ''' telefax has no column. Reading or writing it goes through fax, so a value set here is
    ''' tracked and saved as fax.
    ''' </summary>
    <NonPersistent>
    Public Property telefax As String
        Get
            Return fax
        End Get
        Set(ByVal value As String)
            fax = value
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
    ''' <summary>
    ''' Nullable integer: Nothing leaves the column NULL.
    ''' </summary>
    Private fvisualizzaEnasarcoScadenzeExp As Integer?
    Public Property visualizzaEnasarcoScadenzeExp As Integer?
        Get
            Return fvisualizzaEnasarcoScadenzeExp
        End Get
        Set(ByVal value As Integer?)
            SetPropertyValue("visualizzaEnasarcoScadenzeExp", fvisualizzaEnasarcoScadenzeExp, value)
        End Set
    End Property
    ''' <summary>
    ''' This is the collection side of fornitore on articolo, filled from the articles whose
    ''' reference points here.
    ''' </summary>
    <Association("fornitore-articoli")>
    Public ReadOnly Property articoli As XPCollection(Of articolo)
        Get
            Return GetCollection(Of articolo)("articoli")
        End Get
    End Property
End Class

''' <summary>
''' Holds an integer code and description, and the list of articles that refer to it.
''' </summary>
Public Class merceologica
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidMerceologica As Integer
    Public Property idMerceologica As Integer
        Get
            Return fidMerceologica
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("idMerceologica", fidMerceologica, value)
        End Set
    End Property
    ''' <summary>
    ''' Paired with articolo.merceologica. References from sconto are not part of this list, since
    ''' that link has no association.
    ''' </summary>
    <Association("merceologica-articoli")>
    Public ReadOnly Property articoli As XPCollection(Of articolo)
        Get
            Return GetCollection(Of articolo)("articoli")
        End Get
    End Property
End Class

''' <summary>
''' Holds a code, a colour and the articles that refer to it.
''' </summary>
Public Class SalesCategory
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidCategoria As Integer
    Public Property idCategoria As Integer
        Get
            Return fidCategoria
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("idCategoria", fidCategoria, value)
        End Set
    End Property
    ''' <summary>
    ''' The colour is stored as a Win32 integer, with red in the low byte, and CColor converts it to
    ''' and from Color.
    ''' </summary>
    Private fcolore As Integer
    Public Property colore As Integer
        Get
            Return fcolore
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("colore", fcolore, value)
        End Set
    End Property
    ''' <summary>
    ''' The value is translated on each access. Setting Color.Red stores 255 through ToWin32, and
    ''' FromWin32(255) gives red back; the alpha channel is not kept. Setting CColor goes through
    ''' colore, so the change is saved.
    ''' </summary>
    <NonPersistent>
    Public Property CColor As Color
        Get
            Return ColorTranslator.FromWin32(colore)
        End Get
        Set(ByVal value As Color)
            colore = ColorTranslator.ToWin32(value)
        End Set
    End Property
    <Association("SalesCategory-articoli")>
    Public ReadOnly Property articoli As XPCollection(Of articolo)
        Get
            Return GetCollection(Of articolo)("articoli")
        End Get
    End Property
End Class

''' <summary>
''' Holds the VAT rate and the list of articles that use it.
''' </summary>
Public Class codiceIVA
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidCodiceIVA As Integer
    Public Property idCodiceIVA As Integer
        Get
            Return fidCodiceIVA
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("idCodiceIVA", fidCodiceIVA, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a stored decimal with no range check here. articolo does not use it to compute its
    ''' prices.
    ''' </summary>
    Private fpercentuale As Decimal
    Public Property percentuale As Decimal
        Get
            Return fpercentuale
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("percentuale", fpercentuale, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain flag. Nothing here keeps it to a single default code, so several or none may
    ''' be set.
    ''' </summary>
    Private fisDefault As Boolean
    Public Property isDefault As Boolean
        Get
            Return fisDefault
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("isDefault", fisDefault, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a read-only alias of isDefault and is not stored.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property standard As Boolean
        Get
            Return isDefault
        End Get
    End Property
    ''' <summary>
    ''' Built on each read: code 22 with descrizione "Ordinaria" gives "22 - Ordinaria", and a
    ''' descrizione of Nothing gives "22 - ".
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property disNumeroCodiceFinanziario As String
        Get
            Return idCodiceIVA & " - " & descrizione
        End Get
    End Property
    ''' <summary>
    ''' Paired with articolo.codiceIVA through the name "codiceIVA-articoloes", spelled the same on
    ''' both sides.
    ''' </summary>
    <Association("codiceIVA-articoloes")>
    Public ReadOnly Property articoloes As XPCollection(Of articolo)
        Get
            Return GetCollection(Of articolo)("articoloes")
        End Get
    End Property
End Class

''' <summary>
''' Has the same shape as codiceIVA without the percentage: a code, a default flag, a display text
''' and the articles.
''' </summary>
Public Class repartoCassa
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidRepartoCassa As Integer
    Public Property idRepartoCassa As Integer
        Get
            Return fidRepartoCassa
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("idRepartoCassa", fidRepartoCassa, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain flag, and several departments can have it set at once.
    ''' </summary>
    Private fisDefault As Boolean
    Public Property isDefault As Boolean
        Get
            Return fisDefault
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("isDefault", fisDefault, value)
        End Set
    End Property
    <NonPersistent>
    Public ReadOnly Property standard As Boolean
        Get
            Return isDefault
        End Get
    End Property
    ''' <summary>
    ''' Built on each read as the code, " - " and descrizione, for example "3 - Banco".
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property disNumeroCodiceFinanziario As String
        Get
            Return idRepartoCassa & " - " & descrizione
        End Get
    End Property
    <Association("repartoCassa-articoli")>
    Public ReadOnly Property articoli As XPCollection(Of articolo)
        Get
            Return GetCollection(Of articolo)("articoli")
        End Get
    End Property
End Class

''' <summary>
''' Inherits from XPO_BASE, so a barcode has gid and dates but no descrizione.
''' </summary>
Public Class CodiciABarre
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' The index is not unique, so the same barcode text can be saved on several rows, even for
    ''' different articles.
    ''' </summary>
    Private fcodiceABarre As String
    <Indexed>
    Public Property codiceABarre As String
        Get
            Return fcodiceABarre
        End Get
        Set(ByVal value As String)
            SetPropertyValue("codiceABarre", fcodiceABarre, value)
        End Set
    End Property
    ''' <summary>
    ''' Despite its name, this holds an articolo object. Setting it places the barcode in that
    ''' article's CodiciABarres, which deletes it along with the article.
    ''' </summary>
    Private fidArticolo As Global.synoTro.dradeTor.articolo
    <Association("articolo-CodiciABarres")>
    Public Property idArticolo As Global.synoTro.dradeTor.articolo
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.articolo)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property
End Class

''' <summary>
''' Refers to the article twice: by object and by the code string. Nothing here keeps the two in
''' step.
''' </summary>
Public Class inventario
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' There is no Association attribute, so articolo has no collection of these rows, and deleting
    ''' an article does not touch them.
    ''' </summary>
    Private fgidArticolo As Global.synoTro.dradeTor.articolo
    Public Property gidArticolo As Global.synoTro.dradeTor.articolo
        Get
            Return fgidArticolo
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.articolo)
            SetPropertyValue("gidArticolo", fgidArticolo, value)
        End Set
    End Property
    Private fidArticolo As String
    Public Property idArticolo As String
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain reference to a producer with no association, so it is not listed on
    ''' Produttore.
    ''' </summary>
    Private fidProduttore As Global.synoTro.dradeTor.Produttore
    Public Property idProduttore As Global.synoTro.dradeTor.Produttore
        Get
            Return fidProduttore
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.Produttore)
            SetPropertyValue("idProduttore", fidProduttore, value)
        End Set
    End Property
    ''' <summary>
    ''' esi and correzione are separate decimals, and nothing here adds one to the other.
    ''' </summary>
    Private fesi As Decimal
    Public Property esi As Decimal
        Get
            Return fesi
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("esi", fesi, value)
        End Set
    End Property
    Private fcorrezione As Decimal
    Public Property correzione As Decimal
        Get
            Return fcorrezione
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("correzione", fcorrezione, value)
        End Set
    End Property
End Class

''' <summary>
''' A set of ten discount values for one producer, optionally tied to a merceologica. Its rows are
''' deleted with their producer.
''' </summary>
Public Class sconto
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fproduttore As Global.synoTro.dradeTor.Produttore
    <Association("Produttore-sconti")>
    Public Property produttore As Global.synoTro.dradeTor.Produttore
        Get
            Return fproduttore
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.Produttore)
            SetPropertyValue("produttore", fproduttore, value)
        End Set
    End Property
    ''' <summary>
    ''' This reference has no association, so it does not appear in merceologica.articoli or in any
    ''' list on merceologica.
    ''' </summary>
    Private fmerceologica As Global.synoTro.dradeTor.merceologica
    Public Property merceologica As Global.synoTro.dradeTor.merceologica
        Get
            Return fmerceologica
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.merceologica)
            SetPropertyValue("merceologica", fmerceologica, value)
        End Set
    End Property
    ''' <summary>
    ''' sconto1 to sconto10 are ten independent columns. Nothing in this class combines them or
    ''' checks their range.
    ''' </summary>
    Private fsconto1 As Decimal
    Public Property sconto1 As Decimal
        Get
            Return fsconto1
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto1", fsconto1, value)
        End Set
    End Property
    Private fsconto2 As Decimal
    Public Property sconto2 As Decimal
        Get
            Return fsconto2
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto2", fsconto2, value)
        End Set
    End Property
    Private fsconto3 As Decimal
    Public Property sconto3 As Decimal
        Get
            Return fsconto3
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto3", fsconto3, value)
        End Set
    End Property
    Private fsconto4 As Decimal
    Public Property sconto4 As Decimal
        Get
            Return fsconto4
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto4", fsconto4, value)
        End Set
    End Property
    Private fsconto5 As Decimal
    Public Property sconto5 As Decimal
        Get
            Return fsconto5
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto5", fsconto5, value)
        End Set
    End Property
    Private fsconto6 As Decimal
    Public Property sconto6 As Decimal
        Get
            Return fsconto6
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto6", fsconto6, value)
        End Set
    End Property
    Private fsconto7 As Decimal
    Public Property sconto7 As Decimal
        Get
            Return fsconto7
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto7", fsconto7, value)
        End Set
    End Property
    Private fsconto8 As Decimal
    Public Property sconto8 As Decimal
        Get
            Return fsconto8
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto8", fsconto8, value)
        End Set
    End Property
    Private fsconto9 As Decimal
    Public Property sconto9 As Decimal
        Get
            Return fsconto9
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto9", fsconto9, value)
        End Set
    End Property
    Private fsconto10 As Decimal
    Public Property sconto10 As Decimal
        Get
            Return fsconto10
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sconto10", fsconto10, value)
        End Set
    End Property
End Class

End Namespace
