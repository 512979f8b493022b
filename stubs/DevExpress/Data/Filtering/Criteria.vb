' Stand-in for DevExpress.Data.Filtering: criteria operators, their text form and their evaluation against objects.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace DevExpress.Data.Filtering

    Public Enum BinaryOperatorType
        Equal
        NotEqual
        Greater
        Less
        LessOrEqual
        GreaterOrEqual
        [Like]
        BitwiseAnd
        BitwiseOr
        BitwiseXor
        Divide
        Modulo
        Multiply
        Plus
        Minus
    End Enum

    Public Enum UnaryOperatorType
        BitwiseNot
        Plus
        Minus
        [Not]
        IsNull
    End Enum

    Public Enum GroupOperatorType
        [And]
        [Or]
    End Enum

    Public Enum Aggregate
        Exists
        Count
        Max
        Min
        Avg
        Sum
        [Single]
    End Enum

    ''' <summary>
    ''' This stub lists only part of DevExpress's FunctionOperatorType, which also has date and math
    ''' functions such as AddDays and Round. The member order here does not match the library, so
    ''' numeric casts of these values differ from it.
    ''' </summary>
    Public Enum FunctionOperatorType
        Custom
        Iif
        IsNull
        IsNullOrEmpty
        Trim
        Len
        Substring
        Upper
        Lower
        Concat
        Contains
        StartsWith
        EndsWith
        Now
        Today
        GetDate
    End Enum

    Public MustInherit Class CriteriaOperator
        Public Shared Function Parse(ByVal criteria As String, ByVal ParamArray parameters() As Object) As CriteriaOperator
            If String.IsNullOrWhiteSpace(criteria) Then Return Nothing
            Return New CriteriaParser(criteria, parameters).ParseAll()
        End Function

        Public Shared Function [And](ByVal ParamArray operands() As CriteriaOperator) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.And, operands)
        End Function

        Public Shared Function [Or](ByVal ParamArray operands() As CriteriaOperator) As CriteriaOperator
            Return GroupOperator.Combine(GroupOperatorType.Or, operands)
        End Function

        Public Overloads Shared Function ToString(ByVal op As CriteriaOperator) As String
            Return If(op Is Nothing, String.Empty, op.ToString())
        End Function

        ''' <summary>
        ''' Unlike DevExpress, which copies the operator tree directly, this stub prints the
        ''' operator to text and parses it back. A value that Literal renders as a quoted string
        ''' therefore returns as a String. An example is an OperandValue holding an object that is
        ''' not a string, number, date, Guid, Boolean, enum or persistent object.
        ''' </summary>
        Public Shared Function Clone(ByVal op As CriteriaOperator) As CriteriaOperator
            Return If(op Is Nothing, Nothing, Parse(op.ToString()))
        End Function

        Friend MustOverride Function Eval(ByVal c As EvalContext) As Object
        Friend MustOverride Function Text() As String

        Public Overrides Function ToString() As String
            Return Text()
        End Function
    End Class

    Friend Class EvalContext
        Public Obj As Object
        Public Parent As EvalContext
        Public Rows As IEnumerable
        Public Sub New(ByVal o As Object, ByVal p As EvalContext, Optional ByVal rows As IEnumerable = Nothing)
            Obj = o : Parent = p : Me.Rows = rows
        End Sub
    End Class

    Public Class OperandProperty
        Inherits CriteriaOperator
        Public Property PropertyName As String
        Public Sub New()
        End Sub
        Public Sub New(ByVal propertyName As String)
            Me.PropertyName = propertyName
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Dim name = PropertyName
            While name.StartsWith("^.")
                c = If(c.Parent, c) : name = name.Substring(2)
            End While
            Return CriteriaEval.GetPath(c.Obj, name)
        End Function
        Friend Overrides Function Text() As String
            Return "[" & PropertyName & "]"
        End Function
    End Class

    Public Class OperandValue
        Inherits CriteriaOperator
        Public Property Value As Object
        Public Sub New()
        End Sub
        Public Sub New(ByVal value As Object)
            Me.Value = value
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Return Value
        End Function
        Friend Overrides Function Text() As String
            Return CriteriaEval.Literal(Value)
        End Function
    End Class

    Public Class ConstantValue
        Inherits OperandValue
        Public Sub New(ByVal value As Object)
            MyBase.New(value)
        End Sub
    End Class

    Public Class OperandParameter
        Inherits OperandValue
        Public Sub New(ByVal value As Object)
            MyBase.New(value)
        End Sub
    End Class

    Public Class BinaryOperator
        Inherits CriteriaOperator
        Public Property LeftOperand As CriteriaOperator
        Public Property RightOperand As CriteriaOperator
        Public Property OperatorType As BinaryOperatorType
        Public Sub New()
        End Sub
        Public Sub New(ByVal left As CriteriaOperator, ByVal right As CriteriaOperator, ByVal type As BinaryOperatorType)
            LeftOperand = left : RightOperand = right : OperatorType = type
        End Sub
        Public Sub New(ByVal propertyName As String, ByVal value As Object, Optional ByVal type As BinaryOperatorType = BinaryOperatorType.Equal)
            Me.New(New OperandProperty(propertyName), New OperandValue(value), type)
        End Sub
        Public Sub New(ByVal propertyName As String, ByVal value As Object)
            Me.New(propertyName, value, BinaryOperatorType.Equal)
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Dim a = LeftOperand.Eval(c), b = RightOperand.Eval(c)
            Select Case OperatorType
                Case BinaryOperatorType.Equal, BinaryOperatorType.NotEqual
                    Dim eq As Object
                    If a Is Nothing OrElse b Is Nothing Then
                        ' A null value on the value side reads as Is Null, as the ORM writes it into SQL.
                        If TypeOf RightOperand Is OperandValue OrElse TypeOf LeftOperand Is OperandValue Then eq = (a Is Nothing AndAlso b Is Nothing) Else Return Nothing
                    Else
                        eq = (CriteriaEval.Compare(a, b) = 0)
                    End If
                    Return If(OperatorType = BinaryOperatorType.Equal, eq, Not CBool(eq))
                Case BinaryOperatorType.Greater, BinaryOperatorType.Less, BinaryOperatorType.GreaterOrEqual, BinaryOperatorType.LessOrEqual
                    If a Is Nothing OrElse b Is Nothing Then Return Nothing
                    Dim r = CriteriaEval.Compare(a, b)
                    Select Case OperatorType
                        Case BinaryOperatorType.Greater : Return r > 0
                        Case BinaryOperatorType.Less : Return r < 0
                        Case BinaryOperatorType.GreaterOrEqual : Return r >= 0
                        Case Else : Return r <= 0
                    End Select
                Case BinaryOperatorType.Like
                    If a Is Nothing OrElse b Is Nothing Then Return Nothing
                    Return CriteriaEval.IsLike(CriteriaEval.Str(a), CriteriaEval.Str(b))
                Case Else
                    Return CriteriaEval.Arith(OperatorType, a, b)
            End Select
        End Function
        Friend Overrides Function Text() As String
            Dim ops() As String = {"=", "<>", ">", "<", "<=", ">=", "Like", "&", "|", "^", "/", "%", "*", "+", "-"}
            Return CriteriaEval.Wrap(LeftOperand) & " " & ops(OperatorType) & " " & CriteriaEval.Wrap(RightOperand)
        End Function
    End Class

    Public Class UnaryOperator
        Inherits CriteriaOperator
        Public Property Operand As CriteriaOperator
        Public Property OperatorType As UnaryOperatorType
        Public Sub New()
        End Sub
        Public Sub New(ByVal type As UnaryOperatorType, ByVal operand As CriteriaOperator)
            OperatorType = type : Me.Operand = operand
        End Sub
        Public Sub New(ByVal type As UnaryOperatorType, ByVal propertyName As String)
            Me.New(type, New OperandProperty(propertyName))
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Dim v = Operand.Eval(c)
            Select Case OperatorType
                Case UnaryOperatorType.IsNull : Return v Is Nothing
                Case UnaryOperatorType.Not
                    Dim b = CriteriaEval.ToBool(v)
                    Return If(b Is Nothing, Nothing, CObj(Not CBool(b)))
                Case UnaryOperatorType.Minus : Return If(v Is Nothing, Nothing, CriteriaEval.Arith(BinaryOperatorType.Minus, 0, v))
                Case UnaryOperatorType.BitwiseNot : Return If(v Is Nothing, Nothing, CObj(Not CLng(v)))
                Case Else : Return v
            End Select
        End Function
        Friend Overrides Function Text() As String
            Select Case OperatorType
                Case UnaryOperatorType.IsNull : Return CriteriaEval.Wrap(Operand) & " Is Null"
                Case UnaryOperatorType.Not : Return "Not " & CriteriaEval.Wrap(Operand)
                Case UnaryOperatorType.Minus : Return "-" & CriteriaEval.Wrap(Operand)
                Case UnaryOperatorType.BitwiseNot : Return "~" & CriteriaEval.Wrap(Operand)
                Case Else : Return "+" & CriteriaEval.Wrap(Operand)
            End Select
        End Function
    End Class

    Public Class GroupOperator
        Inherits CriteriaOperator
        Public Property OperatorType As GroupOperatorType
        Public ReadOnly Property Operands As New List(Of CriteriaOperator)
        Public Sub New()
        End Sub
        Public Sub New(ByVal ParamArray operands() As CriteriaOperator)
            Me.New(GroupOperatorType.And, operands)
        End Sub
        Public Sub New(ByVal type As GroupOperatorType, ByVal ParamArray operands() As CriteriaOperator)
            OperatorType = type
            If operands IsNot Nothing Then Me.Operands.AddRange(operands.Where(Function(o) o IsNot Nothing))
        End Sub
        Public Sub New(ByVal type As GroupOperatorType, ByVal operands As IEnumerable(Of CriteriaOperator))
            Me.New(type, operands.ToArray())
        End Sub
        Public Shared Function Combine(ByVal type As GroupOperatorType, ByVal ParamArray operands() As CriteriaOperator) As CriteriaOperator
            Dim ops = If(operands, {}).Where(Function(o) o IsNot Nothing).ToArray()
            If ops.Length = 0 Then Return Nothing
            If ops.Length = 1 Then Return ops(0)
            Return New GroupOperator(type, ops)
        End Function
        Public Shared Function Combine(ByVal type As GroupOperatorType, ByVal operands As IEnumerable(Of CriteriaOperator)) As CriteriaOperator
            Return Combine(type, operands.ToArray())
        End Function
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Dim unknown = False, isAnd = OperatorType = GroupOperatorType.And
            For Each op In Operands
                Dim b = CriteriaEval.ToBool(op.Eval(c))
                If b Is Nothing Then
                    unknown = True
                ElseIf CBool(b) <> isAnd Then
                    Return Not isAnd
                End If
            Next
            Return If(unknown, Nothing, CObj(isAnd))
        End Function
        Friend Overrides Function Text() As String
            If Operands.Count = 0 Then Return "True"
            Return String.Join(If(OperatorType = GroupOperatorType.And, " And ", " Or "), Operands.Select(Function(o) CriteriaEval.Wrap(o)))
        End Function
    End Class

    Public Class InOperator
        Inherits CriteriaOperator
        Public Property LeftOperand As CriteriaOperator
        Public ReadOnly Property Operands As New List(Of CriteriaOperator)
        Public Sub New()
        End Sub
        Public Sub New(ByVal left As CriteriaOperator, ByVal ParamArray operands() As CriteriaOperator)
            LeftOperand = left
            Me.Operands.AddRange(operands)
        End Sub
        Public Sub New(ByVal propertyName As String, ByVal values As IEnumerable)
            LeftOperand = New OperandProperty(propertyName)
            For Each v In values
                Operands.Add(New OperandValue(v))
            Next
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Dim v = LeftOperand.Eval(c)
            If v Is Nothing Then Return Nothing
            For Each op In Operands
                Dim o = op.Eval(c)
                If o IsNot Nothing AndAlso CriteriaEval.Compare(v, o) = 0 Then Return True
            Next
            Return False
        End Function
        Friend Overrides Function Text() As String
            Return CriteriaEval.Wrap(LeftOperand) & " In (" & String.Join(", ", Operands.Select(Function(o) o.Text())) & ")"
        End Function
    End Class

    Public Class BetweenOperator
        Inherits CriteriaOperator
        Public Property TestExpression As CriteriaOperator
        Public Property BeginExpression As CriteriaOperator
        Public Property EndExpression As CriteriaOperator
        Public Sub New(ByVal test As CriteriaOperator, ByVal b As CriteriaOperator, ByVal e As CriteriaOperator)
            TestExpression = test : BeginExpression = b : EndExpression = e
        End Sub
        Public Sub New(ByVal propertyName As String, ByVal b As Object, ByVal e As Object)
            Me.New(New OperandProperty(propertyName), New OperandValue(b), New OperandValue(e))
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Dim v = TestExpression.Eval(c), b = BeginExpression.Eval(c), e = EndExpression.Eval(c)
            If v Is Nothing OrElse b Is Nothing OrElse e Is Nothing Then Return Nothing
            Return CriteriaEval.Compare(v, b) >= 0 AndAlso CriteriaEval.Compare(v, e) <= 0
        End Function
        Friend Overrides Function Text() As String
            Return CriteriaEval.Wrap(TestExpression) & " Between(" & BeginExpression.Text() & ", " & EndExpression.Text() & ")"
        End Function
    End Class

    Public Class FunctionOperator
        Inherits CriteriaOperator
        Public Property OperatorType As FunctionOperatorType
        Public ReadOnly Property Operands As New List(Of CriteriaOperator)
        Friend Name As String
        Public Sub New(ByVal type As FunctionOperatorType, ByVal ParamArray operands() As CriteriaOperator)
            OperatorType = type : Name = type.ToString()
            Me.Operands.AddRange(operands)
        End Sub
        Friend Sub New(ByVal name As String, ByVal operands As IEnumerable(Of CriteriaOperator))
            Me.Name = name
            Dim t As FunctionOperatorType
            OperatorType = If([Enum].TryParse(name, True, t), t, FunctionOperatorType.Custom)
            Me.Operands.AddRange(operands)
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Dim a = Operands.Select(Function(o) o.Eval(c)).ToArray()
            Dim s = Function(i As Integer) CriteriaEval.Str(a(i))
            Select Case OperatorType
                Case FunctionOperatorType.Iif
                    For i = 0 To a.Length - 2 Step 2
                        If CriteriaEval.IsTrue(a(i)) Then Return a(i + 1)
                    Next
                    Return a(a.Length - 1)
                Case FunctionOperatorType.IsNull
                    If a.Length = 1 Then Return a(0) Is Nothing
                    Return If(a(0), a(1))
                Case FunctionOperatorType.IsNullOrEmpty : Return a(0) Is Nothing OrElse s(0) = ""
                Case FunctionOperatorType.Now : Return DateTime.Now
                Case FunctionOperatorType.Today, FunctionOperatorType.GetDate
                    If a.Length = 0 Then Return DateTime.Today
                    Return If(a(0) Is Nothing, Nothing, CObj(CDate(a(0)).Date))
            End Select
            If a.Any(Function(x) x Is Nothing) Then Return Nothing
            Select Case OperatorType
                Case FunctionOperatorType.Trim : Return s(0).Trim()
                Case FunctionOperatorType.Len : Return s(0).Length
                Case FunctionOperatorType.Upper : Return s(0).ToUpperInvariant()
                Case FunctionOperatorType.Lower : Return s(0).ToLowerInvariant()
                Case FunctionOperatorType.Substring : Return If(a.Length > 2, s(0).Substring(CInt(a(1)), CInt(a(2))), s(0).Substring(CInt(a(1))))
                Case FunctionOperatorType.Concat : Return String.Concat(a.Select(Function(x) CriteriaEval.Str(x)))
                Case FunctionOperatorType.Contains : Return s(0).IndexOf(s(1), StringComparison.OrdinalIgnoreCase) >= 0
                Case FunctionOperatorType.StartsWith : Return s(0).StartsWith(s(1), StringComparison.OrdinalIgnoreCase)
                Case FunctionOperatorType.EndsWith : Return s(0).EndsWith(s(1), StringComparison.OrdinalIgnoreCase)
            End Select
            ' Custom, plus any name that FunctionOperator's name constructor maps to Custom,
            ' always ends here when evaluated. DevExpress evaluates many more functions than the
            ' stub's short list.
            Throw New NotSupportedException("Criteria function " & Name)
        End Function
        Friend Overrides Function Text() As String
            Return Name & "(" & String.Join(", ", Operands.Select(Function(o) o.Text())) & ")"
        End Function
    End Class

    Public Class AggregateOperand
        Inherits CriteriaOperator
        Public Property CollectionProperty As OperandProperty
        Public Property AggregatedExpression As CriteriaOperator
        Public Property AggregateType As Aggregate
        Public Property Condition As CriteriaOperator
        Public Sub New(ByVal collection As OperandProperty, ByVal expression As CriteriaOperator, ByVal type As Aggregate, ByVal condition As CriteriaOperator)
            CollectionProperty = collection : AggregatedExpression = expression : AggregateType = type : Me.Condition = condition
        End Sub
        Public Sub New(ByVal collectionProperty As String, ByVal type As Aggregate)
            Me.New(New OperandProperty(collectionProperty), Nothing, type, Nothing)
        End Sub
        Friend Overrides Function Eval(ByVal c As EvalContext) As Object
            Dim rows As IEnumerable = If(CollectionProperty Is Nothing, c.Rows, TryCast(CollectionProperty.Eval(c), IEnumerable))
            Dim vals As New List(Of Object)
            Dim n = 0
            If rows IsNot Nothing Then
                For Each r In rows
                    Dim rc = New EvalContext(r, If(CollectionProperty Is Nothing, c.Parent, c))
                    If Condition IsNot Nothing AndAlso Not CriteriaEval.IsTrue(Condition.Eval(rc)) Then Continue For
                    n += 1
                    If AggregatedExpression IsNot Nothing Then
                        Dim v = AggregatedExpression.Eval(rc)
                        If v IsNot Nothing Then vals.Add(v)
                    End If
                Next
            End If
            Select Case AggregateType
                Case Aggregate.Exists : Return n > 0
                Case Aggregate.Count : Return If(AggregatedExpression Is Nothing, n, vals.Count)
                Case Aggregate.Single : Return If(AggregatedExpression Is Nothing, Nothing, vals.FirstOrDefault())
            End Select
            If vals.Count = 0 Then Return Nothing
            Select Case AggregateType
                Case Aggregate.Sum : Return vals.Aggregate(Function(x, y) CriteriaEval.Arith(BinaryOperatorType.Plus, x, y))
                Case Aggregate.Avg : Return CriteriaEval.Arith(BinaryOperatorType.Divide, vals.Aggregate(Function(x, y) CriteriaEval.Arith(BinaryOperatorType.Plus, x, y)), CDec(vals.Count))
                Case Aggregate.Max : Return vals.Aggregate(Function(x, y) If(CriteriaEval.Compare(y, x) > 0, y, x))
                Case Else : Return vals.Aggregate(Function(x, y) If(CriteriaEval.Compare(y, x) < 0, y, x))
            End Select
        End Function
        Friend Overrides Function Text() As String
            Dim s = If(CollectionProperty Is Nothing, "", CollectionProperty.Text())
            If Condition IsNot Nothing Then s &= "[" & Condition.Text() & "]"
            If AggregateType = Aggregate.Exists AndAlso s <> "" AndAlso Condition IsNot Nothing Then Return s
            Return If(s = "", "", s & ".") & AggregateType.ToString() & "(" & If(AggregatedExpression Is Nothing, "", AggregatedExpression.Text()) & ")"
        End Function
    End Class

    Friend Module CriteriaEval
        Friend Function ToBool(ByVal v As Object) As Object
            If v Is Nothing OrElse TypeOf v Is Boolean Then Return v
            If TypeOf v Is String Then Return CStr(v) <> ""
            If IsNum(v) Then Return CDec(v) <> 0
            Return True
        End Function

        Friend Function IsTrue(ByVal v As Object) As Boolean
            Dim b = ToBool(v)
            Return TypeOf b Is Boolean AndAlso CBool(b)
        End Function

        Friend Function Fit(ByVal op As CriteriaOperator, ByVal obj As Object) As Boolean
            Return op Is Nothing OrElse IsTrue(op.Eval(New EvalContext(obj, Nothing)))
        End Function

        Friend Function IsNum(ByVal v As Object) As Boolean
            If v Is Nothing Then Return False
            Select Case Type.GetTypeCode(v.GetType())
                Case TypeCode.Byte, TypeCode.SByte, TypeCode.Int16, TypeCode.Int32, TypeCode.Int64, TypeCode.UInt16, TypeCode.UInt32, TypeCode.UInt64, TypeCode.Single, TypeCode.Double, TypeCode.Decimal
                    Return True
            End Select
            Return False
        End Function

        Friend Function Str(ByVal v As Object) As String
            If v Is Nothing Then Return Nothing
            Return Convert.ToString(v, CultureInfo.InvariantCulture)
        End Function

        Private Function Norm(ByVal v As Object) As Object
            If TypeOf v Is Xpo.PersistentBase Then Return DirectCast(v, Xpo.PersistentBase).KeyValue
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v)
            If TypeOf v Is Boolean Then Return If(CBool(v), 1D, 0D)
            If TypeOf v Is Char Then Return v.ToString()
            If TypeOf v Is TimeSpan Then Return CDec(DirectCast(v, TimeSpan).TotalSeconds)
            Return v
        End Function

        Friend Function Compare(ByVal a As Object, ByVal b As Object) As Integer
            ' As the real evaluator: a text operand is first converted to the other operand's type, when it converts.
            If TypeOf a Is String Xor TypeOf b Is String Then
                If TypeOf a Is String Then a = ToTypeOf(a, b) Else b = ToTypeOf(b, a)
            End If
            a = Norm(a) : b = Norm(b)
            If IsNum(a) AndAlso IsNum(b) Then
                If TypeOf a Is Double OrElse TypeOf a Is Single OrElse TypeOf b Is Double OrElse TypeOf b Is Single Then Return CDbl(a).CompareTo(CDbl(b))
                Return CDec(a).CompareTo(CDec(b))
            End If
            If TypeOf a Is DateTime OrElse TypeOf b Is DateTime Then
                Dim da, db As DateTime
                If ToDate(a, da) AndAlso ToDate(b, db) Then Return da.CompareTo(db)
            End If
            If TypeOf a Is Guid OrElse TypeOf b Is Guid Then
                Dim ga, gb As Guid
                If Guid.TryParse(Str(a), ga) AndAlso Guid.TryParse(Str(b), gb) Then Return ga.CompareTo(gb)
            End If
            If TypeOf a Is Byte() AndAlso TypeOf b Is Byte() Then Return If(DirectCast(a, Byte()).SequenceEqual(DirectCast(b, Byte())), 0, 1)
            If IsNum(a) OrElse IsNum(b) Then
                Dim x, y As Decimal
                If ToDec(a, x) AndAlso ToDec(b, y) Then Return x.CompareTo(y)
            End If
            Return String.Compare(Str(a), Str(b), StringComparison.OrdinalIgnoreCase)
        End Function

        Private Function ToTypeOf(ByVal v As Object, ByVal other As Object) As Object
            If TypeOf other IsNot IConvertible Then Return v
            Try
                Return Convert.ChangeType(v, other.GetType(), CultureInfo.CurrentCulture)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return v
            End Try
        End Function

        Private Function ToDec(ByVal v As Object, ByRef d As Decimal) As Boolean
            If IsNum(v) Then d = Convert.ToDecimal(v) : Return True
            Return Decimal.TryParse(Str(v), NumberStyles.Number, CultureInfo.CurrentCulture, d)
        End Function

        Private Function ToDate(ByVal v As Object, ByRef d As DateTime) As Boolean
            If TypeOf v Is DateTime Then d = CDate(v) : Return True
            Return DateTime.TryParse(Str(v), CultureInfo.CurrentCulture, DateTimeStyles.None, d) OrElse DateTime.TryParse(Str(v), CultureInfo.InvariantCulture, DateTimeStyles.None, d)
        End Function

        Friend Function IsLike(ByVal s As String, ByVal pattern As String) As Boolean
            Dim rx = "^" & Regex.Escape(pattern).Replace("%", ".*").Replace("_", ".") & "$"
            Return Regex.IsMatch(s, rx, RegexOptions.IgnoreCase Or RegexOptions.Singleline)
        End Function

        Friend Function Arith(ByVal t As BinaryOperatorType, ByVal a As Object, ByVal b As Object) As Object
            If a Is Nothing OrElse b Is Nothing Then Return Nothing
            If t = BinaryOperatorType.Plus AndAlso (TypeOf a Is String OrElse TypeOf b Is String) Then Return Str(a) & Str(b)
            If TypeOf a Is DateTime AndAlso TypeOf b Is TimeSpan Then Return If(t = BinaryOperatorType.Minus, CDate(a) - DirectCast(b, TimeSpan), CDate(a) + DirectCast(b, TimeSpan))
            If TypeOf a Is DateTime AndAlso TypeOf b Is DateTime Then Return CDate(a) - CDate(b)
            a = Norm(a) : b = Norm(b)
            Dim intish = Function(v As Object) TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte
            If intish(a) AndAlso intish(b) AndAlso t <> BinaryOperatorType.Divide Then
                Dim x = CLng(a), y = CLng(b)
                Dim r As Long
                Select Case t
                    Case BinaryOperatorType.Plus : r = x + y
                    Case BinaryOperatorType.Minus : r = x - y
                    Case BinaryOperatorType.Multiply : r = x * y
                    Case BinaryOperatorType.Modulo : r = x Mod y
                    Case BinaryOperatorType.BitwiseAnd : r = x And y
                    Case BinaryOperatorType.BitwiseOr : r = x Or y
                    Case Else : r = x Xor y
                End Select
                If TypeOf a Is Long OrElse TypeOf b Is Long OrElse r > Integer.MaxValue OrElse r < Integer.MinValue Then Return r
                Return CInt(r)
            End If
            If TypeOf a Is Double OrElse TypeOf a Is Single OrElse TypeOf b Is Double OrElse TypeOf b Is Single Then
                Dim x = Convert.ToDouble(a, CultureInfo.InvariantCulture), y = Convert.ToDouble(b, CultureInfo.InvariantCulture)
                Select Case t
                    Case BinaryOperatorType.Plus : Return x + y
                    Case BinaryOperatorType.Minus : Return x - y
                    Case BinaryOperatorType.Multiply : Return x * y
                    Case BinaryOperatorType.Divide : Return x / y
                    Case Else : Return x Mod y
                End Select
            End If
            Dim p = Convert.ToDecimal(a, CultureInfo.InvariantCulture), q = Convert.ToDecimal(b, CultureInfo.InvariantCulture)
            Select Case t
                Case BinaryOperatorType.Plus : Return p + q
                Case BinaryOperatorType.Minus : Return p - q
                Case BinaryOperatorType.Multiply : Return p * q
                Case BinaryOperatorType.Divide : Return p / q
                Case Else : Return p Mod q
            End Select
        End Function

        Friend Function GetPath(ByVal obj As Object, ByVal path As String) As Object
            If path = "This" OrElse path = "" Then Return obj
            For Each part In path.Split("."c)
                If obj Is Nothing Then Return Nothing
                obj = GetMember(obj, part)
            Next
            Return obj
        End Function

        Friend Function GetMember(ByVal obj As Object, ByVal name As String) As Object
            If TypeOf obj Is Xpo.PersistentBase Then
                Dim m = DirectCast(obj, Xpo.PersistentBase).ClassInfo.FindMember(name)
                If m IsNot Nothing Then Return m.GetValue(obj)
            End If
            Dim drv = TryCast(obj, DataRowView)
            If drv IsNot Nothing Then obj = drv.Row
            Dim dr = TryCast(obj, DataRow)
            If dr IsNot Nothing Then
                If Not dr.Table.Columns.Contains(name) Then Throw New Xpo.Exceptions.InvalidPropertyPathException(name)
                Return If(IsDBNull(dr(name)), Nothing, dr(name))
            End If
            Dim pd = TypeDescriptor.GetProperties(obj).Find(name, True)
            If pd Is Nothing Then Throw New Xpo.Exceptions.InvalidPropertyPathException(name)
            Dim v = pd.GetValue(obj)
            Return If(IsDBNull(v), Nothing, v)
        End Function

        Friend Function Wrap(ByVal op As CriteriaOperator) As String
            If op Is Nothing Then Return "null"
            Dim t = op.Text()
            If TypeOf op Is GroupOperator OrElse TypeOf op Is BinaryOperator Then Return "(" & t & ")"
            Return t
        End Function

        Friend Function Literal(ByVal v As Object) As String
            If v Is Nothing Then Return "null"
            If TypeOf v Is String Then Return "'" & CStr(v).Replace("'", "''") & "'"
            If TypeOf v Is Boolean Then Return If(CBool(v), "True", "False")
            If TypeOf v Is DateTime Then Return "#" & CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture) & "#"
            If TypeOf v Is Guid Then Return "{" & v.ToString() & "}"
            If TypeOf v Is Decimal Then Return Str(v) & "m"
            If TypeOf v Is Xpo.PersistentBase Then Return Literal(DirectCast(v, Xpo.PersistentBase).KeyValue)
            If TypeOf v Is [Enum] Then Return Convert.ToInt64(v).ToString()
            If IsNum(v) Then Return Str(v)
            Return "'" & Str(v).Replace("'", "''") & "'"
        End Function
    End Module

End Namespace

Namespace DevExpress.Data.Filtering.Helpers
    Public Class ExpressionEvaluator
        Private ReadOnly _criteria As CriteriaOperator
        ''' <summary>
        ''' The properties argument is ignored in both constructors. Members are resolved per object
        ''' at evaluation time through GetMember, which tries persistent class info, then DataRow
        ''' columns, then TypeDescriptor. DevExpress instead resolves property names through the
        ''' descriptors passed in.
        ''' </summary>
        Public Sub New(ByVal properties As PropertyDescriptorCollection, ByVal criteria As CriteriaOperator)
            _criteria = criteria
        End Sub
        Public Sub New(ByVal properties As PropertyDescriptorCollection, ByVal criteria As String)
            _criteria = CriteriaOperator.Parse(criteria)
        End Sub
        Public Function Fit(ByVal obj As Object) As Boolean
            Return CriteriaEval.Fit(_criteria, obj)
        End Function
        Public Function Evaluate(ByVal obj As Object) As Object
            Return If(_criteria Is Nothing, Nothing, _criteria.Eval(New EvalContext(obj, Nothing)))
        End Function
    End Class
End Namespace
