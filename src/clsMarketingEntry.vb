' Holds one marketing contact and appointment record as string properties on an XPO object. The
' class is marked non-persistent, so XPO maps it to no table. Each setter goes through XPO's
' SetPropertyValue, which stores the value in the backing field and raises change notification for
' anything bound to the object.
Imports Microsoft.VisualBasic
Imports System
Imports DevExpress.Xpo

<NonPersistentAttribute()> _
Public Class clsMarketingEntry
	Inherits XPObject
    Private _extra As String
    Private _dataAppuntamento As String
    Private _oraAppuntamento As String
    Private _collaboratore As String
    Private _promoCode As String
    Private _email As String
    Private _cell As String
    Private _cognome As String
    Private _nome As String

    ''' <summary>
    ''' The Friend constructor means only code in this assembly can create entries, and each entry
    ''' is tied to the given XPO session.
    ''' </summary>
    Friend Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub

    ''' <summary>
    ''' Derived classes can use this constructor to supply explicit XPO class metadata instead of
    ''' the metadata found from the type.
    ''' </summary>
    Protected Sub New(ByVal session As Session, ByVal classInfo As DevExpress.Xpo.Metadata.XPClassInfo)
        MyBase.New(session, classInfo)
    End Sub

    Public Property nome() As String
        Get
            Return _Nome
        End Get
        Set(ByVal Value As String)
            ' SetPropertyValue takes the backing field ByRef, so one call both assigns Value and
            ' notifies listeners. The first argument is the property name, obtained through
            ' StringDecoder.
            SetPropertyValue(StringDecoder.GetString(1379133526), _nome, Value)
        End Set
    End Property
    ''' <summary>
    ''' Size(100) gives the value a 100-character length in XPO metadata. Properties without the
    ''' attribute keep XPO's default size.
    ''' </summary>
    <Size(100)> _
    Public Property cognome() As String
        Get
            Return _cognome
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(StringDecoder.GetString(1379134371), _cognome, Value)
        End Set
    End Property

    Public Property cell() As String
        Get
            Return _cell
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(StringDecoder.GetString(1379134385), _cell, Value)
        End Set
    End Property

    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(StringDecoder.GetString(1379134394), _email, Value)
        End Set
    End Property

    Public Property promoCode() As String
        Get
            Return _promoCode
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(StringDecoder.GetString(1379134342), _promoCode, Value)
        End Set
    End Property

    <Size(100)> _
    Public Property collaboratore() As String
        Get
            Return _collaboratore
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(StringDecoder.GetString(1379134358), _collaboratore, Value)
        End Set
    End Property

    <Size(100)> _
    Public Property oraAppuntamento() As String
        Get
            Return _oraAppuntamento
        End Get
        Set(ByVal Value As String)
            ' Appointment time and date are plain strings, so nothing here parses or validates
            ' them as a time or a date.
            SetPropertyValue(StringDecoder.GetString(1379134442), _oraAppuntamento, Value)
        End Set
    End Property

    <Size(100)> _
    Public Property dataAppuntamento() As String
        Get
            Return _dataAppuntamento
        End Get
        Set(ByVal Value As String)
            SetPropertyValue(StringDecoder.GetString(1379134400), _dataAppuntamento, Value)
        End Set
    End Property
End Class
