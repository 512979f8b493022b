' Stand-in for the DevExpress.Xpo mapping attributes (Persistent, NonPersistent, Key, Size, Association, Aggregated, Indexed...).
Namespace DevExpress.Xpo

    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class PersistentAttribute
        Inherits Attribute
        Public ReadOnly Property MapTo As String
        Public Sub New()
        End Sub
        Public Sub New(ByVal mapTo As String)
            Me.MapTo = mapTo
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class Or AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class NonPersistentAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class KeyAttribute
        Inherits Attribute
        Public ReadOnly Property AutoGenerate As Boolean
        Public Sub New()
        End Sub
        Public Sub New(ByVal autoGenerate As Boolean)
            Me.AutoGenerate = autoGenerate
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class SizeAttribute
        Inherits Attribute
        Public Const Unlimited As Integer = -1
        Public Const DefaultStringMappingFieldSize As Integer = 100
        Public ReadOnly Property Size As Integer
        Public Sub New(ByVal size As Integer)
            Me.Size = size
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class AssociationAttribute
        Inherits Attribute
        Public ReadOnly Property Name As String
        Public ReadOnly Property ElementType As Type
        Public Sub New()
        End Sub
        Public Sub New(ByVal name As String)
            Me.Name = name
        End Sub
        Public Sub New(ByVal name As String, ByVal elementType As Type)
            Me.Name = name : Me.ElementType = elementType
        End Sub
        Public Sub New(ByVal elementType As Type)
            Me.ElementType = elementType
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class AggregatedAttribute
        Inherits Attribute
    End Class

    <AttributeUsage(AttributeTargets.Property Or AttributeTargets.Field)>
    Public NotInheritable Class IndexedAttribute
        Inherits Attribute
        Public Property Name As String
        Public Property Unique As Boolean
        Public Sub New()
        End Sub
        ''' <summary>
        ''' The additional field names are ignored in this stub. In XPO, the real attribute keeps
        ''' them so that the index can span several columns.
        ''' </summary>
        Public Sub New(ByVal ParamArray additionalFields() As String)
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class OptimisticLockingAttribute
        Inherits Attribute
        Public ReadOnly Property Enabled As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(ByVal enabled As Boolean)
            Me.Enabled = enabled
        End Sub
    End Class

    <AttributeUsage(AttributeTargets.Class)>
    Public NotInheritable Class DeferredDeletionAttribute
        Inherits Attribute
        Public ReadOnly Property Enabled As Boolean = True
        Public Sub New()
        End Sub
        Public Sub New(ByVal enabled As Boolean)
            Me.Enabled = enabled
        End Sub
    End Class

End Namespace
