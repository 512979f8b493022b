' Persistent XPO record keeping an integer idFornitore, a description and a gid as independent
' columns. Each setter goes through SetPropertyValue, so the owning session tracks changes. Apart
' from the Oid key that XPObject supplies, nothing here marks idFornitore or gid as unique, so
' duplicates are stored as given.
Imports DevExpress.Xpo

Namespace memMaps
Public Class impFornitore
    Inherits XPObject
    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fidFornitore As Integer
    Public Property idFornitore As Integer
        Set(ByVal value As Integer)
            SetPropertyValue("idFornitore", fidFornitore, value)
        End Set
        Get
            Return fidFornitore
        End Get
    End Property

    Private fdescrizione As String
    Public Property descrizione As String
        Set(ByVal value As String)
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
        Get
            Return fdescrizione
        End Get
    End Property

    Private fgid As Guid
    Public Property gid As Guid
        Set(ByVal value As Guid)
            SetPropertyValue("gid", fgid, value)
        End Set
        Get
            Return fgid
        End Get
    End Property

End Class
End Namespace
