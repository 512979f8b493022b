' Label rows and label layouts (XPO, in-memory store of the label printing).
Imports DevExpress.Xpo

Namespace dati

''' <summary>
''' Rows of this class get an automatic integer key from XPObject. The article fields below are
''' plain copies, with no reference to dradeTor.articolo, so a later change to an article does not
''' reach a row already made.
''' </summary>
Public Class stampaArticoli
    Inherits XPObject
    ''' <summary>
    ''' XPO creates and loads these objects through a session, and this constructor only passes that
    ''' session to the base.
    ''' </summary>
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fidArticolo As String
    Public Property idArticolo As String
        Get
            Return fidArticolo
        End Get
        Set(ByVal value As String)
            ' SetPropertyValue stores the value in the field and raises the change under the name
            ' given. That name must match the property, or the session tracks the wrong member.
            SetPropertyValue("idArticolo", fidArticolo, value)
        End Set
    End Property
    Private fdescrizione As String
    Public Property descrizione As String
        Get
            Return fdescrizione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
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
    Private flistinoIvato As Decimal
    Public Property listinoIvato As Decimal
        Get
            Return flistinoIvato
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("listinoIvato", flistinoIvato, value)
        End Set
    End Property
    Private fpromozione As Decimal
    Public Property promozione As Decimal
        Get
            Return fpromozione
        End Get
        Set(ByVal value As Decimal)
            SetPropertyValue("promozione", fpromozione, value)
        End Set
    End Property
    ''' <summary>
    ''' There is no range check here, so zero or negative counts are stored as given.
    ''' </summary>
    Private fnEtichette As Integer
    Public Property nEtichette As Integer
        Get
            Return fnEtichette
        End Get
        Set(ByVal value As Integer)
            SetPropertyValue("nEtichette", fnEtichette, value)
        End Set
    End Property
End Class

''' <summary>
''' No fields are declared here, so the only stored data is the key that XPObject provides.
''' </summary>
Public Class reports
    Inherits XPObject
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
End Class

End Namespace
