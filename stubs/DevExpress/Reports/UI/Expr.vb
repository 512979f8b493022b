' Stand-in for the XtraReports expression language (calculated fields, filter strings): fields, parameters, operators, common functions, aggregates.
Imports System.Globalization
Imports System.Text.RegularExpressions

Namespace Global.DevExpress.XtraReports.UI
    Friend Class Expr
        Private ReadOnly s As String, b As ReportBuilder
        Private ctx As RowCtx, pos As Integer
        ''' <summary>
        ''' Aggregates are written here as plain calls such as sum(...) and are evaluated over the
        ''' current row scope. The library's criteria language instead writes them on a collection,
        ''' as in [Items].Sum(...), and report summaries use names such as sumSum(...).
        ''' </summary>
        Private Shared ReadOnly AggNames As String() = {"sum", "count", "avg", "min", "max"}

        Private Sub New(text As String, builder As ReportBuilder, c As RowCtx)
            s = If(text, "") : b = builder : ctx = c
        End Sub

        ''' <summary>
        ''' Any parse, conversion or cast error here returns Nothing instead of raising. In the
        ''' library, CriteriaOperator.Parse throws on malformed criteria text.
        ''' </summary>
        Shared Function Eval(text As String, builder As ReportBuilder, c As RowCtx) As Object
            If String.IsNullOrWhiteSpace(text) Then Return Nothing
            Try
                Return New Expr(text, builder, c).POr()
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException OrElse TypeOf ex Is IndexOutOfRangeException OrElse TypeOf ex Is ArgumentException
                Return Nothing
            End Try
        End Function

        Shared Function IsAggregate(text As String) As Boolean
            Return text IsNot Nothing AndAlso Regex.IsMatch(text, "\b(sum|count|avg|min|max)\s*\(", RegexOptions.IgnoreCase)
        End Function

        Shared Function Truthy(v As Object) As Boolean
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return False
            If TypeOf v Is Boolean Then Return CBool(v)
            If IsNum(v) Then Return Convert.ToDecimal(v) <> 0
            Return Not String.IsNullOrEmpty(Convert.ToString(v))
        End Function

        Shared Function IsNum(v As Object) As Boolean
            Return TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte OrElse TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse
                TypeOf v Is Single OrElse TypeOf v Is UInteger OrElse TypeOf v Is ULong OrElse TypeOf v Is UShort OrElse TypeOf v Is SByte OrElse TypeOf v Is [Enum]
        End Function

        Shared Function Compare(a As Object, c As Object) As Integer
            If TypeOf a Is DBNull Then a = Nothing
            If TypeOf c Is DBNull Then c = Nothing
            If a Is Nothing OrElse c Is Nothing Then Return If(a Is Nothing, If(c Is Nothing, 0, -1), 1)
            If a.Equals(c) Then Return 0
            If IsNum(a) AndAlso IsNum(c) Then Return Convert.ToDecimal(a).CompareTo(Convert.ToDecimal(c))
            If TypeOf a Is Date AndAlso TypeOf c Is Date Then Return CDate(a).CompareTo(CDate(c))
            If TypeOf a Is Boolean AndAlso TypeOf c Is Boolean Then Return CBool(a).CompareTo(CBool(c))
            If IsNum(a) AndAlso TypeOf c Is String OrElse TypeOf a Is String AndAlso IsNum(c) Then
                Dim x, y As Decimal
                If Decimal.TryParse(Convert.ToString(a, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, x) AndAlso
                   Decimal.TryParse(Convert.ToString(c, CultureInfo.InvariantCulture), NumberStyles.Any, CultureInfo.InvariantCulture, y) Then Return x.CompareTo(y)
            End If
            If TypeOf a Is String AndAlso TypeOf c Is String Then Return String.Compare(CStr(a), CStr(c), StringComparison.CurrentCulture)
            If TypeOf a Is IComparable AndAlso a.GetType() Is c.GetType() Then Return CType(a, IComparable).CompareTo(c)
            Return String.Compare(a.ToString(), c.ToString(), StringComparison.OrdinalIgnoreCase)
        End Function

        Shared Function Aggregate(func As String, vals As List(Of Object), count As Integer) As Object
            Select Case func.ToLowerInvariant()
                Case "count", "recordnumber" : Return count
                Case "dcount" : Return vals.Distinct().Count()
                Case "min" : Return vals.OrderBy(Function(v) v, Comparer(Of Object).Create(AddressOf Compare)).FirstOrDefault()
                Case "max" : Return vals.OrderByDescending(Function(v) v, Comparer(Of Object).Create(AddressOf Compare)).FirstOrDefault()
            End Select
            Dim nums = If(func.ToLowerInvariant() = "dsum", vals.Distinct(), vals).Where(AddressOf IsNum).Select(Function(v) Convert.ToDecimal(v)).ToList()
            If func.ToLowerInvariant() = "avg" Then Return If(nums.Count = 0, CObj(Nothing), nums.Average())
            Return nums.Sum()
        End Function

        ' ---- lexer ----
        Private Sub Ws()
            While pos < s.Length AndAlso Char.IsWhiteSpace(s(pos))
                pos += 1
            End While
        End Sub
        Private Function Peek(t As String) As Boolean
            Ws()
            If String.Compare(s, pos, t, 0, t.Length, StringComparison.OrdinalIgnoreCase) <> 0 Then Return False
            Return Not Char.IsLetter(t(t.Length - 1)) OrElse pos + t.Length >= s.Length OrElse Not (Char.IsLetterOrDigit(s(pos + t.Length)) OrElse s(pos + t.Length) = "_"c)
        End Function
        Private Function Accept(ParamArray ts As String()) As String
            For Each t In ts
                If Peek(t) Then pos += t.Length : Return t.ToLowerInvariant()
            Next
            Return Nothing
        End Function
        Private Sub Expect(t As String)
            If Accept(t) Is Nothing Then Throw New FormatException("Expected " & t & " at " & pos)
        End Sub
        Private Function Until(c As Char) As String
            Dim st = pos
            While pos < s.Length AndAlso s(pos) <> c
                pos += 1
            End While
            Dim r = s.Substring(st, pos - st)
            pos += 1
            Return r
        End Function

        ' ---- grammar ----
        Private Function POr() As Object
            Dim v = PAnd()
            While Accept("or", "||") IsNot Nothing
                Dim r = PAnd()
                v = Truthy(v) OrElse Truthy(r)
            End While
            Return v
        End Function
        Private Function PAnd() As Object
            Dim v = PNot()
            While Accept("and", "&&") IsNot Nothing
                Dim r = PNot()
                v = Truthy(v) AndAlso Truthy(r)
            End While
            Return v
        End Function
        Private Function PNot() As Object
            If Accept("not", "!") IsNot Nothing Then Return Not Truthy(PNot())
            Return PCmp()
        End Function
        Private Function PCmp() As Object
            Dim a = PAdd()
            If Accept("is") IsNot Nothing Then
                Dim neg = Accept("not") IsNot Nothing
                Expect("null")
                Return (a Is Nothing) Xor neg
            End If
            Dim negate = Accept("not") IsNot Nothing
            Dim r As Object = Nothing
            If Accept("between") IsNot Nothing Then
                Expect("(") : Dim lo = POr() : Expect(",") : Dim hi = POr() : Expect(")")
                r = Compare(a, lo) >= 0 AndAlso Compare(a, hi) <= 0
            ElseIf Accept("in") IsNot Nothing Then
                Dim found = False
                Expect("(")
                Do
                    If Compare(a, POr()) = 0 Then found = True
                Loop While Accept(",") IsNot Nothing
                Expect(")")
                r = found
            ElseIf Accept("like") IsNot Nothing Then
                Dim p = Regex.Escape(Convert.ToString(PAdd())).Replace("%", ".*").Replace("_", ".")
                r = a IsNot Nothing AndAlso Regex.IsMatch(Convert.ToString(a), "^" & p & "$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            Else
                Dim op = Accept("==", "=", "<>", "!=", "<=", ">=", "<", ">")
                If op Is Nothing Then Return a
                Dim c = Compare(a, PAdd())
                Select Case op
                    Case "=", "==" : r = (c = 0)
                    Case "<>", "!=" : r = (c <> 0)
                    Case "<" : r = (c < 0)
                    Case ">" : r = (c > 0)
                    Case "<=" : r = (c <= 0)
                    Case Else : r = (c >= 0)
                End Select
            End If
            Return CBool(r) Xor negate
        End Function
        Private Function PAdd() As Object
            Dim v = PMul()
            Do
                Dim op = Accept("+", "-")
                If op Is Nothing Then Return v
                Dim r = PMul()
                If op = "+" AndAlso (TypeOf v Is String OrElse TypeOf r Is String) Then
                    v = Convert.ToString(v) & Convert.ToString(r)
                ElseIf v Is Nothing OrElse r Is Nothing Then
                    v = Nothing
                ElseIf TypeOf v Is Date AndAlso TypeOf r Is Date Then
                    v = CDate(v) - CDate(r)
                Else
                    v = If(op = "+", Convert.ToDecimal(v) + Convert.ToDecimal(r), Convert.ToDecimal(v) - Convert.ToDecimal(r))
                End If
            Loop
        End Function
        Private Function PMul() As Object
            Dim v = PUnary()
            Do
                Dim op = Accept("*", "/", "%")
                If op Is Nothing Then Return v
                Dim r = PUnary()
                If v Is Nothing OrElse r Is Nothing Then v = Nothing : Continue Do
                Dim x = Convert.ToDecimal(v), y = Convert.ToDecimal(r)
                v = If(op = "*", x * y, If(y = 0, CObj(Nothing), If(op = "/", x / y, x Mod y)))
            Loop
        End Function
        Private Function PUnary() As Object
            If Accept("-") IsNot Nothing Then
                Dim v = PUnary()
                Return If(v Is Nothing, Nothing, CObj(-Convert.ToDecimal(v)))
            End If
            Accept("+")
            Return PPrim()
        End Function
        Private Function PPrim() As Object
            Ws()
            If pos >= s.Length Then Throw New FormatException("Unexpected end")
            Dim c = s(pos)
            If c = "("c Then
                pos += 1 : Dim v = POr() : Expect(")") : Return v
            ElseIf c = "["c Then
                pos += 1 : Return Field(Until("]"c))
            ElseIf c = "'"c Then
                Dim sb As New Text.StringBuilder
                pos += 1
                Do
                    sb.Append(Until("'"c))
                    If pos < s.Length AndAlso s(pos) = "'"c Then sb.Append("'"c) : pos += 1 Else Exit Do
                Loop
                Return sb.ToString()
            ElseIf c = "#"c Then
                pos += 1 : Return Date.Parse(Until("#"c), CultureInfo.InvariantCulture)
            ElseIf c = "{"c Then
                pos += 1 : Return New Guid(Until("}"c))
            ElseIf c = "?"c Then
                pos += 1
                Dim st = pos
                While pos < s.Length AndAlso (Char.IsLetterOrDigit(s(pos)) OrElse s(pos) = "_"c)
                    pos += 1
                End While
                Return Field("Parameters." & s.Substring(st, pos - st))
            ElseIf Char.IsDigit(c) OrElse c = "."c Then
                Dim st = pos
                While pos < s.Length AndAlso (Char.IsDigit(s(pos)) OrElse s(pos) = "."c)
                    pos += 1
                End While
                Dim t = s.Substring(st, pos - st)
                ' Type suffix letters are skipped and never change the result type. In the
                ' library's criteria language, a suffix selects the numeric type, such as m for
                ' Decimal or f for Single.
                While pos < s.Length AndAlso "mMdDfFlLuU".IndexOf(s(pos)) >= 0
                    pos += 1
                End While
                ' Any literal with a dot becomes Decimal here. In the library's criteria language,
                ' an unsuffixed literal such as 1.5 is a Double.
                If t.Contains(".") Then Return Decimal.Parse(t, CultureInfo.InvariantCulture)
                Dim n As Long = Long.Parse(t, CultureInfo.InvariantCulture)
                Return If(n <= Integer.MaxValue, CObj(CInt(n)), n)
            ElseIf Char.IsLetter(c) OrElse c = "_"c Then
                Dim st = pos
                While pos < s.Length AndAlso (Char.IsLetterOrDigit(s(pos)) OrElse s(pos) = "_"c)
                    pos += 1
                End While
                Dim name = s.Substring(st, pos - st).ToLowerInvariant()
                Select Case name
                    Case "true" : Return True
                    Case "false" : Return False
                    Case "null" : Return Nothing
                End Select
                Expect("(")
                Return Func(name)
            End If
            Throw New FormatException("Unexpected " & c)
        End Function

        Private Function Field(name As String) As Object
            If ctx Is Nothing OrElse b Is Nothing Then Return Nothing
            Return b.GetValue(ctx, name)
        End Function

        Private Function Func(name As String) As Object
            If Array.IndexOf(AggNames, name) >= 0 Then Return Agg(name)
            Dim a As New List(Of Object)
            If Accept(")") Is Nothing Then
                Do
                    a.Add(POr())
                Loop While Accept(",") IsNot Nothing
                Expect(")")
            End If
            Dim str = Function(i As Integer) Convert.ToString(a(i))
            Select Case name
                Case "iif"
                    For i = 0 To a.Count - 2 Step 2
                        If Truthy(a(i)) Then Return a(i + 1)
                    Next
                    Return a(a.Count - 1)
                Case "isnull" : Return If(a.Count = 1, CObj(a(0) Is Nothing), If(a(0), a(1)))
                Case "isnullorempty" : Return String.IsNullOrEmpty(str(0))
                Case "concat" : Return String.Concat(a.Select(Function(x) Convert.ToString(x)))
                Case "tostr" : Return str(0)
                Case "trim" : Return str(0).Trim()
                Case "upper" : Return str(0).ToUpper()
                Case "lower" : Return str(0).ToLower()
                Case "len" : Return str(0).Length
                Case "substring" : Return If(a.Count > 2, str(0).Substring(CInt(a(1)), CInt(a(2))), str(0).Substring(CInt(a(1))))
                Case "contains" : Return str(0).IndexOf(str(1), StringComparison.CurrentCultureIgnoreCase) >= 0
                Case "startswith" : Return str(0).StartsWith(str(1), StringComparison.CurrentCultureIgnoreCase)
                Case "endswith" : Return str(0).EndsWith(str(1), StringComparison.CurrentCultureIgnoreCase)
                Case "abs" : Return Math.Abs(Convert.ToDecimal(a(0)))
                Case "round" : Return Math.Round(Convert.ToDecimal(a(0)), If(a.Count > 1, CInt(a(1)), 0), MidpointRounding.AwayFromZero)
                Case "now" : Return Now
                Case "today", "localdatetimetoday" : Return Today
                Case "getyear" : Return CDate(a(0)).Year
                Case "getmonth" : Return CDate(a(0)).Month
                Case "getday" : Return CDate(a(0)).Day
                Case "getdate" : Return CDate(a(0)).Date
                Case "formatstring" : Return String.Format(str(0), a.Skip(1).ToArray())
            End Select
            Throw New FormatException("Unknown function " & name)
        End Function

        ' Aggregates evaluate their argument once per row of the current scope.
        Private Function Agg(name As String) As Object
            Dim scope = If(ctx Is Nothing OrElse ctx.Scope Is Nothing, New List(Of Object), ctx.Scope)
            If Accept(")") IsNot Nothing Then Return Aggregate(name, New List(Of Object), scope.Count)
            Dim st = pos, saved = ctx, vals As New List(Of Object)
            For Each row In scope
                pos = st
                ctx = New RowCtx With {.Row = row, .Rows = saved.Rows, .Scope = scope, .Parent = saved.Parent, .Level = saved.Level}
                Dim v = POr()
                If v IsNot Nothing Then vals.Add(v)
            Next
            pos = st
            ctx = Nothing
            POr()
            ctx = saved
            Expect(")")
            Return Aggregate(name, vals, scope.Count)
        End Function
    End Class
End Namespace
