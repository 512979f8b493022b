' Stand-in for the exceptions of DevExpress.Xpo.Exceptions and DevExpress.Xpo.DB.Exceptions.
Namespace DevExpress.Xpo.Exceptions
    Public Class InvalidPropertyPathException
        Inherits Exception
        Public Sub New(ByVal path As String)
            MyBase.New("Can't find property '" & path & "'")
        End Sub
    End Class

    Public Class PropertyMissingException
        Inherits Exception
        Public Sub New(ByVal className As String, ByVal propertyName As String)
            MyBase.New("The '" & className & "' class has no '" & propertyName & "' property")
        End Sub
    End Class

    Public Class KeyPropertyAbsentException
        Inherits Exception
        Public Sub New(ByVal className As String)
            MyBase.New("The '" & className & "' class has no key property")
        End Sub
    End Class

End Namespace

Namespace DevExpress.Xpo.DB.Exceptions
    Public Class SqlExecutionErrorException
        Inherits Exception
        Public ReadOnly Property Sql As String
        Public Sub New(ByVal sql As String, ByVal inner As Exception)
            MyBase.New("Executing Sql '" & sql & "' failed: " & inner.Message, inner)
            Me.Sql = sql
        End Sub
    End Class

    Public Class ConstraintViolationException
        Inherits SqlExecutionErrorException
        Public Sub New(ByVal sql As String, ByVal inner As Exception)
            MyBase.New(sql, inner)
        End Sub
    End Class

    Public Class LockingException
        Inherits Exception
        Public Sub New()
            MyBase.New("Cannot persist the object. It was modified or deleted (purged) by another application.")
        End Sub
    End Class

    Public Class SchemaCorrectionNeededException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New("The database schema does not match the persistent classes: " & message)
        End Sub
    End Class

    Public Class UnableToOpenDatabaseException
        Inherits Exception
        Public Sub New(ByVal connection As String, ByVal inner As Exception)
            MyBase.New("Unable to open database. Connection string: '" & connection & "'" & If(inner Is Nothing, "", "; Error: '" & inner.Message & "'"), inner)
        End Sub
    End Class
End Namespace
