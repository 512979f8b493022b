' A persistent XPO object holding a Guid id and a barcode string, always tied to a Session; it can
' be created empty or with both values filled in at once.
Imports DevExpress.Xpo

Class testClass
    Inherits XPObject

    Private m_id As System.Guid
    Private m_barcode As String

    Public Sub New(ByVal s As Session)
        MyBase.New(s)
    End Sub
    Public Sub New(ByVal s As Session, ByVal id As System.Guid, ByVal barcode As String)
        MyBase.New(s)

        ' Plain field assignment here skips SetPropertyValue, so no change notification is raised
        ' for these starting values.
        Me.m_id = id
        Me.m_barcode = barcode
    End Sub

    Public Property id() As System.Guid
        Get
            Return m_id
        End Get
        Set(ByVal value As System.Guid)
            ' SetPropertyValue writes into m_id by reference and raises a change notification
            ' under "id", so the string must match the property name.
            SetPropertyValue("id", m_id, value)
        End Set
    End Property

    Public Property barcode() As String
        Get
            Return m_barcode
        End Get
        Set(ByVal value As String)
            SetPropertyValue("barcode", m_barcode, value)
        End Set
    End Property
End Class
