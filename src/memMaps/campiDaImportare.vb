' Persistent XPO record holding a description and an integer indice, plus the map objects linked
' to it.
Imports DevExpress.Xpo

Namespace memMaps
Public Class campiDaImportare
    Inherits XPObject

    Public Sub New(ByVal session As Session)
        MyBase.New(session)
    End Sub
    Public Overrides Sub AfterConstruction()
        MyBase.AfterConstruction()
    End Sub

    Private fdescrizione As String
    Public Property descrizione As String
        Set(ByVal value As String)
            ' SetPropertyValue raises change notification, so the owning session knows the value
            ' must be saved.
            SetPropertyValue("descrizione", fdescrizione, value)
        End Set
        Get
            Return fdescrizione
        End Get
    End Property

    Private findice As Integer
    Public Property indice As Integer
        Set(ByVal value As Integer)
            SetPropertyValue("indice", findice, value)
        End Set
        Get
            Return findice
        End Get
    End Property

    ''' <summary>
    ''' XPO pairs this collection with the property on map that carries the same association name;
    ''' GetCollection builds it on first access.
    ''' </summary>
    <Association("mapReferencescampiDaImportare", GetType(map))> _
    Public ReadOnly Property maps As XPCollection(Of map)
        Get
            Return GetCollection(Of map)("maps")
        End Get
    End Property


End Class
End Namespace
