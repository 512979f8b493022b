' Defines a flat persistent XPO record whose fields are strings, decimals, Guids, a Short,
' Booleans and nullable decimal and date values. Each property keeps its value in a private field
' and writes through SetPropertyValue, so the owning Session sees each change and saves it on
' commit. No value here is derived from another: totals, net prices and taxed prices are stored
' exactly as set. An instance needs a Session, and AfterConstruction runs when it is first
' created, not when it is loaded.
Namespace tmp
 ''' <summary>
 ''' The attribute maps the class to the quoted persistent name instead of the class name, so that
 ''' string, not tmpDoc, names the table; changing it points the class at a different table.
 ''' </summary>
 <DevExpress.Xpo.Persistent("{750574C8-F4DE-4938-9133-3AA48D001C8B}")> _
    Public Class tmpDoc
        Inherits DevExpress.Xpo.XPObject
#Region "Constructor"
        ''' <summary>
        ''' XPO uses this Session constructor both to create new records and to build objects from
        ''' loaded rows; the session owns the object and tracks its changes.
        ''' </summary>
        Public Sub New(ByVal session As DevExpress.Xpo.Session)
            MyBase.New(session)
        End Sub
#End Region
        Private fidArticolo As String
        Public Property idArticolo As String
            Get
                Return fidArticolo
            End Get
            Set(ByVal value As String)
                ' The name string must match the property name exactly; XPO raises a change only
                ' when the value differs, and a mismatched string would report it under the wrong
                ' member.
                SetPropertyValue("idArticolo", fidArticolo, value)
            End Set
        End Property
        Private fdescrizione As String
        ''' <summary>
        ''' Size(250) sets this column's length; the other string properties keep XPO's default
        ''' string size, so long text there may not fit.
        ''' </summary>
        <DevExpress.Xpo.Size(250)> _
        Public Property descrizione As String
            Get
                Return fdescrizione
            End Get
            Set(ByVal value As String)
                SetPropertyValue("descrizione", fdescrizione, value)
            End Set
        End Property
        Private fdesCassa As String
        Public Property desCassa As String
            Get
                Return fdesCassa
            End Get
            Set(ByVal value As String)
                SetPropertyValue("desCassa", fdesCassa, value)
            End Set
        End Property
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
        ''' A Guid is not nullable, so an unassigned value is saved as the type's default rather
        ''' than as NULL.
        ''' </summary>
        Private fidIva As System.Guid
        Public Property idIva As System.Guid
            Get
                Return fidIva
            End Get
            Set(ByVal value As System.Guid)
                SetPropertyValue("idIva", fidIva, value)
            End Set
        End Property
        Private fpercIva As Decimal
        Public Property percIva As Decimal
            Get
                Return fpercIva
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("percIva", fpercIva, value)
            End Set
        End Property
        Private ftotRigo As Decimal
        Public Property totRigo As Decimal
            Get
                Return ftotRigo
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("totRigo", ftotRigo, value)
            End Set
        End Property
        Private ftotRigoIvato As Decimal
        Public Property totRigoIvato As Decimal
            Get
                Return ftotRigoIvato
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("totRigoIvato", ftotRigoIvato, value)
            End Set
        End Property
        ''' <summary>
        ''' Stored as a 16-bit integer, so only values from -32768 to 32767 can be held.
        ''' </summary>
        Private fidDipartimento As Short
        Public Property idDipartimento As Short
            Get
                Return fidDipartimento
            End Get
            Set(ByVal value As Short)
                SetPropertyValue("idDipartimento", fidDipartimento, value)
            End Set
        End Property
        Private fprezzoAcquisto As Decimal
        Public Property prezzoAcquisto As Decimal
            Get
                Return fprezzoAcquisto
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("prezzoAcquisto", fprezzoAcquisto, value)
            End Set
        End Property
        ''' <summary>
        ''' Nullable, so an unset sconto is saved as NULL and stays distinct from an explicit 0.
        ''' </summary>
        Private fsconto As System.Nullable(Of Decimal)
        Public Property sconto As System.Nullable(Of Decimal)
            Get
                Return fsconto
            End Get
            Set(ByVal value As System.Nullable(Of Decimal))
                SetPropertyValue("sconto", fsconto, value)
            End Set
        End Property
        Private flistinoNetto As Decimal
        Public Property listinoNetto As Decimal
            Get
                Return flistinoNetto
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("listinoNetto", flistinoNetto, value)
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
        Private fIVASuListino As Boolean
        Public Property IVASuListino As Boolean
            Get
                Return fIVASuListino
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("IVASuListino", fIVASuListino, value)
            End Set
        End Property
        ''' <summary>
        ''' Also nullable: with no date the column holds NULL rather than a default DateTime.
        ''' </summary>
        Private fdataScadenza As System.Nullable(Of DateTime)
        Public Property dataScadenza As System.Nullable(Of DateTime)
            Get
                Return fdataScadenza
            End Get
            Set(ByVal value As System.Nullable(Of DateTime))
                SetPropertyValue("dataScadenza", fdataScadenza, value)
            End Set
        End Property
        ''' <summary>
        ''' gidStaff and staff are stored side by side; nothing here keeps the Guid and the text in
        ''' agreement.
        ''' </summary>
        Private fgidStaff As System.Guid
        Public Property gidStaff As System.Guid
            Get
                Return fgidStaff
            End Get
            Set(ByVal value As System.Guid)
                SetPropertyValue("gidStaff", fgidStaff, value)
            End Set
        End Property
        Private fstaff As String
        Public Property staff As String
            Get
                Return fstaff
            End Get
            Set(ByVal value As String)
                SetPropertyValue("staff", fstaff, value)
            End Set
        End Property
        ''' <summary>
        ''' Set to False in AfterConstruction for new objects only; loaded rows keep their stored
        ''' value.
        ''' </summary>
        Private fskipReg As Boolean
        Public Property skipReg As Boolean
            Get
                Return fskipReg
            End Get
            Set(ByVal value As Boolean)
                SetPropertyValue("skipReg", fskipReg, value)
            End Set
        End Property
        Private fgidTipoCliente As System.Guid
        Public Property gidTipoCliente As System.Guid
            Get
                Return fgidTipoCliente
            End Get
            Set(ByVal value As System.Guid)
                SetPropertyValue("gidTipoCliente", fgidTipoCliente, value)
            End Set
        End Property


        ''' <summary>
        ''' XPO calls this only for objects created in code, not for ones loaded from the database,
        ''' so defaults set here never overwrite stored data.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
            skipReg = False
        End Sub
    End Class
End Namespace
