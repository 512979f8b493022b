' Persistent classes of the program (XPO), dradeTor.
Imports DevExpress.Xpo

Namespace dradeTor

Public Class cliente
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Public Const IDSTRCLIENTE As String = "cliente"
    ''' <summary>
    ''' Recomputes the cached balance sospeso as the sum of debito minus credito over every
    ''' clienteConto row whose cliente is this object. For example, rows (debito 100, credito 0) and
    ''' (debito 20, credito 50) give 100 + (20 − 50) = 70. With no rows the total stays 0. When
    ''' salva is False, the new value is only set in memory and the caller must save it later.
    ''' </summary>
    Public Sub calcolaSospeso(ByVal salva As Boolean)
        Dim tot As Decimal = 0
        ' clienteConto.cliente is a plain reference rather than an association, so there is no
        ' collection to walk; the rows are fetched by a criteria that compares the cliente
        ' property to this object. The collection is loaded when the loop first enumerates it.
        For Each c As clienteConto In New XPCollection(Of clienteConto)(Session, New DevExpress.Data.Filtering.BinaryOperator("cliente", Me))
            tot += c.debito - c.credito
        Next
        ' The value goes through the sospeso property, not the field, so SetPropertyValue records
        ' the change and a later Save writes it.
        sospeso = tot
        If salva Then Save()
    End Sub
    ''' <summary>
    ''' Customer number kept apart from the persistent key inherited from the base class.
    ''' </summary>
    Private fidCliente As Integer
    ''' <summary>
    ''' Indexed without Unique gives idCliente a non-unique database index, so nothing here stops
    ''' two customers from sharing a number.
    ''' </summary>
    <Indexed>
    Public Property idCliente As Integer
        Get
            Return fidCliente
        End Get
        Set(ByVal value As Integer)
            ' SetPropertyValue stores the value in the backing field and raises XPO's change
            ' notification under the given name. That name must match the property name for change
            ' tracking to work, and every persistent property below follows the same pattern.
            SetPropertyValue("idCliente", fidCliente, value)
        End Set
    End Property
    Private fdescrizione1 As String
    Public Property descrizione1 As String
        Get
            Return fdescrizione1
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione1", fdescrizione1, value)
        End Set
    End Property
    Private fNome As String
    Public Property Nome As String
        Get
            Return fNome
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Nome", fNome, value)
        End Set
    End Property
    Private fCognome As String
    Public Property Cognome As String
        Get
            Return fCognome
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Cognome", fCognome, value)
        End Set
    End Property
    Private ftitolare As String
    Public Property titolare As String
        Get
            Return ftitolare
        End Get
        Set(ByVal value As String)
            SetPropertyValue("titolare", ftitolare, value)
        End Set
    End Property
    Private fReferente As String
    Public Property Referente As String
        Get
            Return fReferente
        End Get
        Set(ByVal value As String)
            SetPropertyValue("Referente", fReferente, value)
        End Set
    End Property
    Private ftessera As String
    Public Property tessera As String
        Get
            Return ftessera
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tessera", ftessera, value)
        End Set
    End Property
    Private fCF As String
    Public Property CF As String
        Get
            Return fCF
        End Get
        Set(ByVal value As String)
            SetPropertyValue("CF", fCF, value)
        End Set
    End Property
    Private fPIVA As String
    Public Property PIVA As String
        Get
            Return fPIVA
        End Get
        Set(ByVal value As String)
            SetPropertyValue("PIVA", fPIVA, value)
        End Set
    End Property
    Private fvia As String
    Public Property via As String
        Get
            Return fvia
        End Get
        Set(ByVal value As String)
            SetPropertyValue("via", fvia, value)
        End Set
    End Property
    Private fnCivico As String
    Public Property nCivico As String
        Get
            Return fnCivico
        End Get
        Set(ByVal value As String)
            SetPropertyValue("nCivico", fnCivico, value)
        End Set
    End Property
    Private fzip As String
    Public Property zip As String
        Get
            Return fzip
        End Get
        Set(ByVal value As String)
            SetPropertyValue("zip", fzip, value)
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
    Private femail As String
    Public Property email As String
        Get
            Return femail
        End Get
        Set(ByVal value As String)
            SetPropertyValue("email", femail, value)
        End Set
    End Property
    Private fsesso As String
    Public Property sesso As String
        Get
            Return fsesso
        End Get
        Set(ByVal value As String)
            SetPropertyValue("sesso", fsesso, value)
        End Set
    End Property
    ''' <summary>
    ''' Non-nullable Date, so an unset birth date holds Date.MinValue rather than null.
    ''' </summary>
    Private fdataNascita As Date
    Public Property dataNascita As Date
        Get
            Return fdataNascita
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("dataNascita", fdataNascita, value)
        End Set
    End Property
    Private fnote As String
    ''' <summary>
    ''' Unlimited size maps note to an unbounded text column instead of XPO's default 100-character
    ''' string column.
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
    ''' Cached balance written by calcolaSospeso; a positive value means debits exceed credits. It
    ''' is not kept in step automatically when clienteConto rows change.
    ''' </summary>
    Private fsospeso As Decimal
    Public Property sospeso As Decimal
        Get
            Return fsospeso
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("sospeso", fsospeso, value)
        End Set
    End Property
    ''' <summary>
    ''' Nullable, so "no visit recorded" is stored as null instead of a sentinel date.
    ''' </summary>
    Private fultimaVisita As Date?
    Public Property ultimaVisita As Date?
        Get
            Return fultimaVisita
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue("ultimaVisita", fultimaVisita, value)
        End Set
    End Property
    ''' <summary>
    ''' Nullable integer: null and 0 are stored as different values.
    ''' </summary>
    Private fscontoExtraClienteNuovo As Integer?
    Public Property scontoExtraClienteNuovo As Integer?
        Get
            Return fscontoExtraClienteNuovo
        End Get
        Set(ByVal value As Integer?)
            SetPropertyValue("scontoExtraClienteNuovo", fscontoExtraClienteNuovo, value)
        End Set
    End Property
    ''' <summary>
    ''' Reference to a tipoCliente lookup row, persisted as a foreign key.
    ''' </summary>
    Private ftipoCliente As Global.synoTro.dradeTor.tipoCliente
    Public Property tipoCliente As Global.synoTro.dradeTor.tipoCliente
        Get
            Return ftipoCliente
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.tipoCliente)
            SetPropertyValue("tipoCliente", ftipoCliente, value)
        End Set
    End Property
    ''' <summary>
    ''' Computed on read and never stored. The emptiness test runs on Cognome &amp; Nome joined
    ''' without a space, so it falls back to descrizione only when both parts are null or
    ''' whitespace. Otherwise it returns "Cognome Nome" with the outer spaces trimmed: Cognome "X"
    ''' and Nome Nothing give "X ", which trims to "X".
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property NomeCognome As String
        Get
            Return If(String.IsNullOrWhiteSpace(Cognome & Nome), descrizione, Trim(Cognome & " " & Nome))
        End Get
    End Property
    ''' <summary>
    ''' Returns the inherited descrizione unchanged, under a second name.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property ragioneSociale As String
        Get
            Return descrizione
        End Get
    End Property
    ''' <summary>
    ''' One end of the "cliente-appuntamenti" association; appuntamento.cliente carries the same
    ''' association name, which is how XPO pairs the two sides. The string passed to GetCollection
    ''' must equal the property name.
    ''' </summary>
    <Association("cliente-appuntamenti")>
    Public ReadOnly Property appuntamenti As XPCollection(Of appuntamento)
        Get
            Return GetCollection(Of appuntamento)("appuntamenti")
        End Get
    End Property
    ''' <summary>
    ''' Collection end of the "cliente-docTess" association; the docTes side must declare the same
    ''' association name for XPO to pair them.
    ''' </summary>
    <Association("cliente-docTess")>
    Public ReadOnly Property docTess As XPCollection(Of docTes)
        Get
            Return GetCollection(Of docTes)("docTess")
        End Get
    End Property
End Class

''' <summary>
''' Lookup type with no fields of its own; cliente.tipoCliente refers to it.
''' </summary>
Public Class tipoCliente
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
End Class

''' <summary>
''' Ledger row for a customer. Its debito and credito are the only inputs to cliente.calcolaSospeso.
''' </summary>
Public Class clienteConto
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Not declared as an association, so cliente exposes no collection of these rows and they are
    ''' found by query instead.
    ''' </summary>
    Private fcliente As Global.synoTro.dradeTor.cliente
    Public Property cliente As Global.synoTro.dradeTor.cliente
        Get
            Return fcliente
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.cliente)
            SetPropertyValue("cliente", fcliente, value)
        End Set
    End Property
    Private ftipo As String
    Public Property tipo As String
        Get
            Return ftipo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tipo", ftipo, value)
        End Set
    End Property
    ''' <summary>
    ''' Added to the customer's balance in calcolaSospeso.
    ''' </summary>
    Private fdebito As Decimal
    Public Property debito As Decimal
        Get
            Return fdebito
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("debito", fdebito, value)
        End Set
    End Property
    ''' <summary>
    ''' Subtracted from the customer's balance in calcolaSospeso.
    ''' </summary>
    Private fcredito As Decimal
    Public Property credito As Decimal
        Get
            Return fcredito
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("credito", fcredito, value)
        End Set
    End Property
End Class

''' <summary>
''' Derives from XPObject directly rather than from the project's base classes, so it gets XPO's
''' auto-incremented integer Oid key. It links a customer to an articolo with an optional date.
''' </summary>
Public Class clienteServizi
    Inherits XPObject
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
    ''' Nullable, so a record with no date keeps null, distinct from any real date.
    ''' </summary>
    Private fdataFruizione As Date?
    Public Property dataFruizione As Date?
        Get
            Return fdataFruizione
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue("dataFruizione", fdataFruizione, value)
        End Set
    End Property
End Class

''' <summary>
''' Staff member record; besides its stored fields it exposes id, misc, color and image as read-only
''' aliases that add no columns.
''' </summary>
Public Class staff
    Inherits XPO_DESC
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fnome As String
    Public Property nome As String
        Get
            Return fnome
        End Get
        Set(ByVal value As String)
            SetPropertyValue("nome", fnome, value)
        End Set
    End Property
    Private fnomeVisualizzato As String
    Public Property nomeVisualizzato As String
        Get
            Return fnomeVisualizzato
        End Get
        Set(ByVal value As String)
            SetPropertyValue("nomeVisualizzato", fnomeVisualizzato, value)
        End Set
    End Property
    Private ftessera As String
    Public Property tessera As String
        Get
            Return ftessera
        End Get
        Set(ByVal value As String)
            SetPropertyValue("tessera", ftessera, value)
        End Set
    End Property
    Private fuser As String
    Public Property user As String
        Get
            Return fuser
        End Get
        Set(ByVal value As String)
            SetPropertyValue("user", fuser, value)
        End Set
    End Property
    Private fpassword As String
    Public Property password As String
        Get
            Return fpassword
        End Get
        Set(ByVal value As String)
            SetPropertyValue("password", fpassword, value)
        End Set
    End Property
    ''' <summary>
    ''' Stored as a Win32 COLORREF integer (0x00BBGGRR) and read and written through CColor. For
    ''' example, pure red is stored as 255 and pure blue as 16711680.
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
    Private ffoto As Image
    Public Property foto As Image
        Get
            Return ffoto
        End Get
        Set(ByVal value As Image)
            SetPropertyValue("foto", ffoto, value)
        End Set
    End Property
    ''' <summary>
    ''' Converts between colore and a Color on every access. ToWin32 drops the alpha channel, so a
    ''' semi-transparent color comes back opaque. The setter goes through colore, so the change is
    ''' tracked and saved.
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
    ''' <summary>
    ''' Exposes the inherited gid read-only, without a column of its own.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property id As Guid
        Get
            Return gid
        End Get
    End Property
    ''' <summary>
    ''' Returns nomeVisualizzato under another name.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property misc As String
        Get
            Return nomeVisualizzato
        End Get
    End Property
    ''' <summary>
    ''' Same value as CColor, but read-only.
    ''' </summary>
    <NonPersistent>
    Public ReadOnly Property color As Color
        Get
            Return CColor
        End Get
    End Property
    <NonPersistent>
    Public ReadOnly Property image As Image
        Get
            Return foto
        End Get
    End Property
    ''' <summary>
    ''' Collection end of the "staff-docTesCollection" association; the docTes side must use the
    ''' same name.
    ''' </summary>
    <Association("staff-docTesCollection")>
    Public ReadOnly Property docTesCollection As XPCollection(Of docTes)
        Get
            Return GetCollection(Of docTes)("docTesCollection")
        End Get
    End Property
End Class

''' <summary>
''' Scheduled appointment for a customer, optionally assigned to a staff member through resource,
''' with its own line items in appuntamentoArticolis.
''' </summary>
Public Class appuntamento
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' Reference end of "cliente-appuntamenti"; setting it also updates the matching
    ''' cliente.appuntamenti collection once loaded.
    ''' </summary>
    Private fcliente As Global.synoTro.dradeTor.cliente
    <Association("cliente-appuntamenti")>
    Public Property cliente As Global.synoTro.dradeTor.cliente
        Get
            Return fcliente
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.cliente)
            SetPropertyValue("cliente", fcliente, value)
        End Set
    End Property
    ''' <summary>
    ''' Plain reference, not an association, so staff has no collection of appointments. ResourceId
    ''' reads and writes this same property.
    ''' </summary>
    Private fresource As Global.synoTro.dradeTor.staff
    Public Property resource As Global.synoTro.dradeTor.staff
        Get
            Return fresource
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.staff)
            SetPropertyValue("resource", fresource, value)
        End Set
    End Property
    ''' <summary>
    ''' Backing value for the dataOra and date aliases below.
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
    Private finizio As Date
    Public Property inizio As Date
        Get
            Return finizio
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("inizio", finizio, value)
        End Set
    End Property
    Private fragsoc As String
    Public Property ragsoc As String
        Get
            Return fragsoc
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ragsoc", fragsoc, value)
        End Set
    End Property
    Private fnote As String
    <Size(SizeAttribute.Unlimited)>
    Public Property note As String
        Get
            Return fnote
        End Get
        Set(ByVal value As String)
            SetPropertyValue("note", fnote, value)
        End Set
    End Property
    Private flocation As String
    Public Property location As String
        Get
            Return flocation
        End Get
        Set(ByVal value As String)
            SetPropertyValue("location", flocation, value)
        End Set
    End Property
    Private fcolore As Integer
    Public Property colore As Integer
        Get
            Return fcolore
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("colore", fcolore, value)
        End Set
    End Property
    Private fstato As Integer
    Public Property stato As Integer
        Get
            Return fstato
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("stato", fstato, value)
        End Set
    End Property
    Private ftype As Integer
    Public Property type As Integer
        Get
            Return ftype
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("type", ftype, value)
        End Set
    End Property
    Private finizioGiornataLavorativa As Boolean
    Public Property inizioGiornataLavorativa As Boolean
        Get
            Return finizioGiornataLavorativa
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("inizioGiornataLavorativa", finizioGiornataLavorativa, value)
        End Set
    End Property
    ''' <summary>
    ''' Unlimited-size text, so recurrence data of any length fits in one column.
    ''' </summary>
    Private fRecurrenceInfo As String
    <Size(SizeAttribute.Unlimited)>
    Public Property RecurrenceInfo As String
        Get
            Return fRecurrenceInfo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("RecurrenceInfo", fRecurrenceInfo, value)
        End Set
    End Property
    Private fReminderInfo As String
    <Size(SizeAttribute.Unlimited)>
    Public Property ReminderInfo As String
        Get
            Return fReminderInfo
        End Get
        Set(ByVal value As String)
            SetPropertyValue("ReminderInfo", fReminderInfo, value)
        End Set
    End Property
    Private fNextVisitDate As Date?
    Public Property NextVisitDate As Date?
        Get
            Return fNextVisitDate
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue("NextVisitDate", fNextVisitDate, value)
        End Set
    End Property
    ''' <summary>
    ''' Each of these nullable timestamps stays null until a time is recorded for it.
    ''' </summary>
    Private finAttesa As Date?
    Public Property inAttesa As Date?
        Get
            Return finAttesa
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue("inAttesa", finAttesa, value)
        End Set
    End Property
    Private finSalone As Date?
    Public Property inSalone As Date?
        Get
            Return finSalone
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue("inSalone", finSalone, value)
        End Set
    End Property
    Private foutSalone As Date?
    Public Property outSalone As Date?
        Get
            Return foutSalone
        End Get
        Set(ByVal value As Date?)
            SetPropertyValue("outSalone", foutSalone, value)
        End Set
    End Property
    Private fnoShow As Boolean
    Public Property noShow As Boolean
        Get
            Return fnoShow
        End Get
        Set(ByVal value As Boolean)
            SetPropertyValue("noShow", fnoShow, value)
        End Set
    End Property
    Private fdurataEffettiva As Integer
    Public Property durataEffettiva As Integer
        Get
            Return fdurataEffettiva
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("durataEffettiva", fdurataEffettiva, value)
        End Set
    End Property
    ''' <summary>
    ''' Read-write alias of the inherited gid; the setter assigns gid directly rather than through
    ''' SetPropertyValue.
    ''' </summary>
    <NonPersistent>
    Public Property id As Guid
        Get
            Return gid
        End Get
        Set(ByVal value As Guid)
            gid = value
        End Set
    End Property
    ''' <summary>
    ''' Reads and writes dataInizio, so a change here is tracked through dataInizio's setter.
    ''' </summary>
    <NonPersistent>
    Public Property dataOra As Date
        Get
            Return dataInizio
        End Get
        Set(ByVal value As Date)
            dataInizio = value
        End Set
    End Property
    <NonPersistent>
    Public ReadOnly Property [date] As Date
        Get
            Return dataInizio
        End Get
    End Property
    ''' <summary>
    ''' CObj is needed because If(cond, Nothing, guid) would infer Guid and turn Nothing into
    ''' Guid.Empty; boxing keeps a null result when there is no resource. The setter looks the staff
    ''' up by primary key with GetObjectByKey, which returns Nothing when no row matches and so
    ''' clears resource. A round trip through the getter restores the same staff only if gid is
    ''' staff's key.
    ''' </summary>
    <NonPersistent>
    Public Property ResourceId As Object
        Get
            Return If(resource Is Nothing, Nothing, CObj(resource.gid))
        End Get
        Set(ByVal value As Object)
            resource = If(value Is Nothing, Nothing, Session.GetObjectByKey(Of staff)(value))
        End Set
    End Property
    ''' <summary>
    ''' Aggregated makes the line items part of the appointment, so XPO deletes them together with
    ''' it.
    ''' </summary>
    <Association("appuntamento-appuntamentoArticolis"), Aggregated>
    Public ReadOnly Property appuntamentoArticolis As XPCollection(Of appuntamentoArticoli)
        Get
            Return GetCollection(Of appuntamentoArticoli)("appuntamentoArticolis")
        End Get
    End Property
End Class

''' <summary>
''' Line item of an appointment: an articolo with a decimal quantity.
''' </summary>
Public Class appuntamentoArticoli
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fappuntamento As Global.synoTro.dradeTor.appuntamento
    ''' <summary>
    ''' Reference end of the aggregated "appuntamento-appuntamentoArticolis" association; setting it
    ''' also adds the row to that appointment's collection.
    ''' </summary>
    <Association("appuntamento-appuntamentoArticolis")>
    Public Property appuntamento As Global.synoTro.dradeTor.appuntamento
        Get
            Return fappuntamento
        End Get
        Set(ByVal value As Global.synoTro.dradeTor.appuntamento)
            SetPropertyValue("appuntamento", fappuntamento, value)
        End Set
    End Property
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
    ''' Decimal, so fractional quantities are kept exactly.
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

End Namespace
