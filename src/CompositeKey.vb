' An immutable pair of two values with value equality, for use as a dictionary or set key. Two
' pairs are equal when both components are equal, and Nothing equals only Nothing. GetHashCode
' follows the same rule, so equal pairs hash alike.
Imports System.Text

Friend NotInheritable Class CompositeKey(Of T1, T2)
    Implements IEquatable(Of CompositeKey(Of T1, T2))

    Public Sub New(ByVal key As T1, ByVal value As T2)
        Me._first = key
        Me._second = value
    End Sub

    Public Overloads Function Equals(ByVal other As CompositeKey(Of T1, T2)) As Boolean Implements IEquatable(Of CompositeKey(Of T1, T2)).Equals
        ' Each component is compared the same way: Nothing with Nothing is equal, Nothing with a
        ' value is unequal, and otherwise the component's own Equals decides. result stays True
        ' when no check returns.
        Dim result As Boolean = True
        If other Is Nothing Then
            Return False
        End If
        With other
            If Me._first Is Nothing Then
                If ._first IsNot Nothing Then Return False
            Else
                If ._first Is Nothing Then Return False
            End If

            If Me._first IsNot Nothing AndAlso ._first IsNot Nothing AndAlso Not Me._first.Equals(._first) Then Return False

            If Me._second Is Nothing Then
                If ._second IsNot Nothing Then Return False
            Else
                If ._second Is Nothing Then Return False
            End If

            If Me._second IsNot Nothing AndAlso ._second IsNot Nothing AndAlso Not Me._second.Equals(._second) Then Return False
        End With
        Return result
    End Function

    Public Overrides Function Equals(ByVal other As Object) As Boolean
        ' TryCast turns any other type, including a pair with different type arguments, into
        ' Nothing, which compares unequal.
        Return Me.Equals(TryCast(other, CompositeKey(Of T1, T2)))
    End Function

    Public Overrides Function GetHashCode() As Integer
        Dim hash As Integer = 141250719
        ' Each step runs in Long and is cut back to 32 bits through BitConverter, so it never
        ' raises VB's Integer OverflowException. A Nothing component only skips its add, which
        ' keeps hashes consistent with Equals.
        hash = BitConverter.ToInt32(BitConverter.GetBytes(CLng(hash) * -1521134295L), 0)
        If Me._first IsNot Nothing Then
            hash = BitConverter.ToInt32(BitConverter.GetBytes(CLng(hash) + Me._first.GetHashCode()), 0)
        End If
        hash = BitConverter.ToInt32(BitConverter.GetBytes(CLng(hash) * -1521134295L), 0)
        If Me._second IsNot Nothing Then
            hash = BitConverter.ToInt32(BitConverter.GetBytes(CLng(hash) + Me._second.GetHashCode()), 0)
        End If
        Return hash
    End Function

    Public Overrides Function ToString() As String
        ' The text shows both components by name inside braces. Nothing components come out as
        ' empty text.
        Dim builder As StringBuilder = New StringBuilder(StringDecoder.GetString(1378994737))
        builder.AppendFormat(StringDecoder.GetString(1378994744), StringDecoder.GetString(1379123619), Me._first)
        builder.AppendFormat(StringDecoder.GetString(1378994698), StringDecoder.GetString(1378994717), Me._second)
        builder.Append("}"c)
        Return builder.ToString()
    End Function

    Private ReadOnly _first As T1
    Public ReadOnly Property First() As T1
        Get
            Return Me._first
        End Get
    End Property

    Private ReadOnly _second As T2
    Public ReadOnly Property Second() As T2
        Get
            Return Me._second
        End Get
    End Property
End Class
