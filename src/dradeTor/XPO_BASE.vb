' Base classes of the program's persistent classes (XPO): key gid, creation and change dates, description.
Imports DevExpress.Xpo

Namespace dradeTor

''' <summary>
''' Marked NonPersistent, this base has no table of its own. Its fields are stored in the table of
''' each persistent class built on it.
''' </summary>
<NonPersistent>
Public MustInherit Class XPO_BASE
    Inherits XPCustomObject
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    ''' <summary>
    ''' XPCustomObject brings no key of its own, so gid is the key. Nothing here fills gid or the
    ''' two dates; they hold whatever callers assign before saving.
    ''' </summary>
    Private fgid As Guid
    <Key>
    Public Property gid As Guid
        Get
            Return fgid
        End Get
        Set(ByVal value As Guid)
            SetPropertyValue("gid", fgid, value)
        End Set
    End Property
    Private fdataCreazione As Date
    Public Property dataCreazione As Date
        Get
            Return fdataCreazione
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("dataCreazione", fdataCreazione, value)
        End Set
    End Property
    Private fdataUltimaModifica As Date
    Public Property dataUltimaModifica As Date
        Get
            Return fdataUltimaModifica
        End Get
        Set(ByVal value As Date)
            SetPropertyValue("dataUltimaModifica", fdataUltimaModifica, value)
        End Set
    End Property
End Class

''' <summary>
''' Adds descrizione on top of the key and dates. The persistent classes that inherit from it get
''' all four members.
''' </summary>
<NonPersistent>
Public MustInherit Class XPO_DESC
    Inherits XPO_BASE
    Public Sub New(ByVal session As DevExpress.Xpo.Session)
        MyBase.New(session)
    End Sub
    Private fdescrizione As String
    Public Property descrizione As String
        Get
            Return fdescrizione
        End Get
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
    End Property
End Class

' Document types as stored in docTes.tipoDoc.
Public NotInheritable Class tipoFattura
    Public Const NCredito As String = "Nota Credito"
End Class

End Namespace
