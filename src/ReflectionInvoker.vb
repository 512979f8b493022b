' Finds one assembly referenced by the executing assembly by name prefix, then reaches types and
' members inside it through reflection. The constructor fixes the assembly and the namespace that
' all later lookups use. ResolveType turns a dotted name into a top-level type in that namespace
' and then walks its nested types. CreateInstance and GetStaticFieldValue build on ResolveType,
' while the method and property helpers work from an object's runtime type or a type the caller
' supplies. If no referenced assembly matches, curAssembly stays Nothing and every ResolveType
' call throws NullReferenceException.
Imports System.Reflection

Public NotInheritable Class ReflectionInvoker
    Private namespaceName As String
    Private curAssembly As Assembly

    Public Sub New(ByVal assemblyPrefix As String)
        ' The prefix doubles as the namespace, so types are looked up as prefix & "." & name.
        Me.New(assemblyPrefix, assemblyPrefix)
    End Sub
    Public Sub New(ByVal assemblyPrefix As String, ByVal namespaceName As String)
        Me.namespaceName = namespaceName
        Me.curAssembly = Nothing
        ' Only the first reference whose full name starts with the prefix is loaded, in the order
        ' GetReferencedAssemblies returns them.
        For Each assemblyRef In Assembly.GetExecutingAssembly.GetReferencedAssemblies
            If assemblyRef.FullName.StartsWith(assemblyPrefix) Then
                Me.curAssembly = Assembly.Load(assemblyRef)
                Exit For
            End If
        Next
    End Sub
    Public Function ResolveType(ByVal fullTypeName As String) As Type
        Dim names() As String
        Dim resolvedType As Type
        Dim n As Integer
        resolvedType = Nothing
        ' For "Outer.Inner", GetType(namespaceName & ".Outer") runs first, then
        ' GetNestedType("Inner", NonPublic). With only NonPublic given, only non-public nested
        ' types match. A step that finds nothing leaves Nothing, and the next step throws.
        names = fullTypeName.Split(New Char() {"."c})
        If names.Length > 0 Then
            resolvedType = Me.curAssembly.GetType(Me.namespaceName & "." & names(0))
        End If
        For n = 1 To names.Length - 1
            resolvedType = resolvedType.GetNestedType(names(n), BindingFlags.NonPublic)
        Next
        Return resolvedType
    End Function
    Public Function CreateInstance(ByVal fullTypeName As String, ByVal parms() As Object) As Object
        Dim resolvedType As Type
        Dim constructors() As System.Reflection.ConstructorInfo
        Dim c As Integer
        Dim x As Object
        resolvedType = Me.ResolveType(fullTypeName)
        constructors = resolvedType.GetConstructors
        ' Constructors are tried in the order GetConstructors returns them, and only public ones
        ' are included. A constructor that throws, for example because the argument count differs,
        ' is skipped. The first successful result is returned, and Nothing is returned when every
        ' attempt fails.
        For c = 0 To constructors.Length - 1
            Try
                x = constructors(c).Invoke(parms)
            Catch
                Continue For
            End Try
            Return x
        Next
        Return Nothing
    End Function
    Public Function InvokeInstanceMethod(ByVal instance As Object, ByVal methodName As String, ByVal params() As Object) As Object
        Return Me.InvokeMethodOfObject(instance, methodName, params)
    End Function
    Public Function InvokeMethodOfObject(ByVal instance As Object, ByVal methodName As String, ByVal params() As Object) As Object
        Return Me.InvokeMethodCore(instance.GetType, instance, methodName, params)
    End Function
    ''' <summary>
    ''' Lets the caller choose the type searched. Private members declared on a base class are not
    ''' found through the runtime type, but they are found when that base type is passed here.
    ''' </summary>
    Public Function InvokeMethodOnType(ByVal targetType As Type, ByVal instance As Object, ByVal methodName As String, ByVal params() As Object) As Object
        Return Me.InvokeMethodCore(targetType, instance, methodName, params)
    End Function
    Public Function InvokeMethodCore(ByVal targetType As Type, ByVal instance As Object, ByVal methodName As String, ByVal params() As Object) As Object
        Dim method As MethodInfo
        ' Matches public and non-public instance methods by name only. A missing method leaves
        ' method as Nothing, so Invoke throws NullReferenceException.
        method = targetType.GetMethod(methodName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return method.Invoke(instance, params)
    End Function
    Public Function GetPropertyValue(ByVal instance As Object, ByVal propertyName As String) As Object
        Return Me.ReadPropertyFromType(instance.GetType, instance, propertyName)
    End Function
    Public Function ReadPropertyFromType(ByVal targetType As Type, ByVal instance As Object, ByVal propertyName As String) As Object
        Dim objProperty As PropertyInfo
        objProperty = targetType.GetProperty(propertyName, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
        Return objProperty.GetValue(instance, Nothing)
    End Function
    Public Function GetStaticFieldValue(ByVal fullTypeName As String, ByVal name As String) As Object
        Dim resolvedType As Type
        Dim field As FieldInfo
        resolvedType = Me.ResolveType(fullTypeName)
        ' GetField without flags sees only public fields. Passing Nothing as the target to
        ' GetValue means the field must be static.
        field = resolvedType.GetField(name)
        Return field.GetValue(Nothing)
    End Function

End Class
