' Two persistent XPO classes in namespace tmp, each bound to the Session passed to its
' constructor. ordine stores an article Guid and code, a description, a supplier Guid and code,
' and a Decimal quantity; caricoExtraOrdine stores only the article Guid, code, description and
' quantity. Every property getter returns its backing field directly, while every setter goes
' through SetPropertyValue. That call updates the field by reference and raises a change
' notification under the given name, which is how XPO tracks edits before saving.
Imports DevExpress.Xpo

Namespace tmp

    Public Class ordine
        Inherits XPObject

        ''' <summary>
        ''' Guid fields stay Guid.Empty, string fields stay Nothing and fqta stays 0 until set, so a
        ''' new unsaved ordine carries those values.
        ''' </summary>
        Private fgidArticolo As System.Guid
        Private fidArticolo As String
        Private fdescrizione As String
        Private fgidFornitore As System.Guid
        Private fcodiceFornitore As String
        Private fqta As Decimal

        ''' <summary>
        ''' The session decides where this object is loaded from and saved to, so it must be the one
        ''' the caller later commits.
        ''' </summary>
        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Public Property gidArticolo() As System.Guid
            Get
                Return fgidArticolo
            End Get
            Set(ByVal value As System.Guid)
                ' The name passed must match the property name exactly, or change notification
                ' reports the wrong member.
                SetPropertyValue("gidArticolo", fgidArticolo, value)
            End Set
        End Property

        Public Property idArticolo() As String
            Get
                Return fidArticolo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("idArticolo", fidArticolo, value)
            End Set
        End Property

        Public Property descrizione() As String
            Get
                Return fdescrizione
            End Get
            Set(ByVal value As String)
                SetPropertyValue("descrizione", fdescrizione, value)
            End Set
        End Property

        Public Property gidFornitore() As System.Guid
            Get
                Return fgidFornitore
            End Get
            Set(ByVal value As System.Guid)
                SetPropertyValue("gidFornitore", fgidFornitore, value)
            End Set
        End Property

        Public Property codiceFornitore() As String
            Get
                Return fcodiceFornitore
            End Get
            Set(ByVal value As String)
                SetPropertyValue("codiceFornitore", fcodiceFornitore, value)
            End Set
        End Property

        Public Property qta() As Decimal
            Get
                Return fqta
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("qta", fqta, value)
            End Set
        End Property

        ''' <summary>
        ''' XPO calls this only for objects created in code, not for ones loaded from storage, so
        ''' default values would go here rather than in the constructor.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

    End Class

    ''' <summary>
    ''' Holds a subset of ordine's fields, with no supplier data, and is stored on its own as a
    ''' separate persistent class.
    ''' </summary>
    Public Class caricoExtraOrdine
        Inherits XPObject

        Private _gidArticolo As System.Guid
        Private _qta As Decimal
        Private _idArticolo As String
        Private _descrizione As String

        Public Sub New(ByVal session As Session)
            MyBase.New(session)
        End Sub

        Public Property gidArticolo() As System.Guid
            Get
                Return _gidArticolo
            End Get
            Set(ByVal value As System.Guid)
                ' As in ordine, the setter raises change notification under the property's own
                ' name, and a write with an equal value changes nothing.
                SetPropertyValue("gidArticolo", _gidArticolo, value)
            End Set
        End Property

        Public Property qta() As Decimal
            Get
                Return _qta
            End Get
            Set(ByVal value As Decimal)
                SetPropertyValue("qta", _qta, value)
            End Set
        End Property

        Public Property idArticolo() As String
            Get
                Return _idArticolo
            End Get
            Set(ByVal value As String)
                SetPropertyValue("idArticolo", _idArticolo, value)
            End Set
        End Property

        Public Property descrizione() As String
            Get
                Return _descrizione
            End Get
            Set(ByVal value As String)
                SetPropertyValue("descrizione", _descrizione, value)
            End Set
        End Property

        ''' <summary>
        ''' Runs only for newly created instances and, like ordine's, sets no defaults beyond what
        ''' the base class does.
        ''' </summary>
        Public Overrides Sub AfterConstruction()
            MyBase.AfterConstruction()
        End Sub

    End Class

End Namespace
