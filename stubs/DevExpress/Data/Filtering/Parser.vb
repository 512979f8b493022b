' Stand-in for the criteria-language parser of DevExpress.Data.Filtering (CriteriaOperator.Parse).
Imports System.Globalization

Namespace DevExpress.Data.Filtering

    Public Class CriteriaParserException
        Inherits Exception
        Public Sub New(ByVal message As String)
            MyBase.New(message)
        End Sub
    End Class

    Friend Class CriteriaParser
        Private ReadOnly _s As String
        Private ReadOnly _params() As Object
        Private _pos, _param As Integer
        Private _tok As String
        Private _kind As Char ' i identifier, n number, s string, d date, g guid, p ?, b [name], o operator, e end
        Private _val As Object

        Public Sub New(ByVal s As String, ByVal params() As Object)
            _s = s : _params = If(params, {})
            [Next]()
        End Sub

        Public Function ParseAll() As CriteriaOperator
            Dim r = ParseOr()
            If _kind <> "e"c Then Throw New CriteriaParserException("Unexpected '" & _tok & "' in criteria: " & _s)
            Return r
        End Function

        Private Sub [Next]()
            While _pos < _s.Length AndAlso Char.IsWhiteSpace(_s(_pos))
                _pos += 1
            End While
            If _pos >= _s.Length Then _kind = "e"c : _tok = "" : Return
            Dim c = _s(_pos), st = _pos
            If Char.IsDigit(c) OrElse (c = "."c AndAlso _pos + 1 < _s.Length AndAlso Char.IsDigit(_s(_pos + 1))) Then
                While _pos < _s.Length AndAlso (Char.IsDigit(_s(_pos)) OrElse _s(_pos) = "."c)
                    _pos += 1
                End While
                Dim t = _s.Substring(st, _pos - st)
                Dim suf = If(_pos < _s.Length, Char.ToLowerInvariant(_s(_pos)), " "c)
                If "mfdl".IndexOf(suf) >= 0 AndAlso (_pos + 1 >= _s.Length OrElse Not Char.IsLetterOrDigit(_s(_pos + 1))) Then _pos += 1 Else suf = " "c
                If suf = "m"c Then
                    _val = Decimal.Parse(t, CultureInfo.InvariantCulture)
                ElseIf suf = "f"c OrElse suf = "d"c OrElse t.Contains(".") Then
                    _val = Double.Parse(t, CultureInfo.InvariantCulture)
                Else
                    Dim l = Long.Parse(t, CultureInfo.InvariantCulture)
                    _val = If(l <= Integer.MaxValue AndAlso suf <> "l"c, CObj(CInt(l)), l)
                End If
                _kind = "n"c : _tok = t : Return
            End If
            If Char.IsLetter(c) OrElse c = "_"c OrElse c = "^"c OrElse c = "@"c Then
                While _pos < _s.Length AndAlso (Char.IsLetterOrDigit(_s(_pos)) OrElse "_.^@".IndexOf(_s(_pos)) >= 0)
                    _pos += 1
                End While
                _tok = _s.Substring(st, _pos - st).TrimStart("@"c) : _kind = "i"c : Return
            End If
            Select Case c
                Case "'"c
                    Dim sb As New Text.StringBuilder
                    _pos += 1
                    Do
                        If _pos >= _s.Length Then Throw New CriteriaParserException("Unterminated string in criteria: " & _s)
                        If _s(_pos) = "'"c Then
                            If _pos + 1 < _s.Length AndAlso _s(_pos + 1) = "'"c Then sb.Append("'"c) : _pos += 2 : Continue Do
                            _pos += 1 : Exit Do
                        End If
                        sb.Append(_s(_pos)) : _pos += 1
                    Loop
                    _val = sb.ToString() : _kind = "s"c : _tok = "'" : Return
                Case "#"c, "{"c, "["c
                    Dim close = If(c = "#"c, "#"c, If(c = "{"c, "}"c, "]"c))
                    Dim e = _s.IndexOf(close, _pos + 1)
                    If e < 0 Then Throw New CriteriaParserException("Missing " & close & " in criteria: " & _s)
                    _tok = _s.Substring(_pos + 1, e - _pos - 1) : _pos = e + 1
                    If c = "#"c Then _kind = "d"c : _val = DateTime.Parse(_tok, CultureInfo.InvariantCulture)
                    If c = "{"c Then _kind = "g"c : _val = New Guid(_tok)
                    ' Every bracketed name becomes an ordinary property here. So the DevExpress
                    ' free-join form [<Type>][condition] gives an aggregate over a property named
                    ' <Type>, not a join over that type.
                    If c = "["c Then _kind = "b"c
                    Return
                Case "?"c
                    _pos += 1 : _kind = "p"c : _tok = "?" : Return
            End Select
            For Each op In {"<>", "!=", "<=", ">=", "==", "&&", "||", "=", "<", ">", "!", "(", ")", ",", "+", "-", "*", "/", "%", "&", "|", "~", "."}
                If String.CompareOrdinal(_s, _pos, op, 0, op.Length) = 0 Then
                    _pos += op.Length : _tok = op : _kind = "o"c : Return
                End If
            Next
            Throw New CriteriaParserException("Unexpected character '" & c & "' in criteria: " & _s)
        End Sub

        Private Function IsTok(ByVal ParamArray t() As String) As Boolean
            If _kind = "o"c OrElse _kind = "i"c Then Return t.Any(Function(x) String.Equals(x, _tok, StringComparison.OrdinalIgnoreCase))
            Return False
        End Function

        Private Sub Expect(ByVal t As String)
            If Not IsTok(t) Then Throw New CriteriaParserException("Expected '" & t & "' in criteria: " & _s)
            [Next]()
        End Sub

        Private Function ParseOr() As CriteriaOperator
            Dim l = ParseAnd()
            While IsTok("or", "||")
                [Next]()
                l = Join(GroupOperatorType.Or, l, ParseAnd())
            End While
            Return l
        End Function

        Private Function ParseAnd() As CriteriaOperator
            Dim l = ParseNot()
            While IsTok("and", "&&")
                [Next]()
                l = Join(GroupOperatorType.And, l, ParseNot())
            End While
            Return l
        End Function

        Private Shared Function Join(ByVal t As GroupOperatorType, ByVal l As CriteriaOperator, ByVal r As CriteriaOperator) As CriteriaOperator
            Dim g = TryCast(l, GroupOperator)
            If g IsNot Nothing AndAlso g.OperatorType = t Then g.Operands.Add(r) : Return g
            Return New GroupOperator(t, l, r)
        End Function

        Private Function ParseNot() As CriteriaOperator
            If IsTok("not", "!") Then
                [Next]()
                Return New UnaryOperator(UnaryOperatorType.Not, ParseNot())
            End If
            Return ParseCompare()
        End Function

        Private Function ParseCompare() As CriteriaOperator
            Dim l = ParseAdd()
            Dim ops() As String = {"=", "==", "<>", "!=", "<", "<=", ">", ">="}
            Dim types() As BinaryOperatorType = {BinaryOperatorType.Equal, BinaryOperatorType.Equal, BinaryOperatorType.NotEqual, BinaryOperatorType.NotEqual, BinaryOperatorType.Less, BinaryOperatorType.LessOrEqual, BinaryOperatorType.Greater, BinaryOperatorType.GreaterOrEqual}
            If _kind = "o"c AndAlso Array.IndexOf(ops, _tok) >= 0 Then
                Dim t = types(Array.IndexOf(ops, _tok))
                [Next]()
                Return New BinaryOperator(l, ParseAdd(), t)
            End If
            Dim negate = False
            If IsTok("not") Then [Next]() : negate = True
            Dim r As CriteriaOperator = Nothing
            If IsTok("like") Then
                [Next]() : r = New BinaryOperator(l, ParseAdd(), BinaryOperatorType.Like)
            ElseIf IsTok("in") Then
                [Next]() : r = New InOperator(l, ParseArgs().ToArray())
            ElseIf IsTok("between") Then
                [Next]()
                Dim a = ParseArgs()
                r = New BetweenOperator(l, a(0), a(1))
            ElseIf IsTok("is") AndAlso Not negate Then
                [Next]()
                Dim negated = IsTok("not")
                If negated Then [Next]()
                Expect("null")
                r = New UnaryOperator(UnaryOperatorType.IsNull, l)
                If negated Then r = New UnaryOperator(UnaryOperatorType.Not, r)
                Return r
            ElseIf negate Then
                Throw New CriteriaParserException("Unexpected 'Not' in criteria: " & _s)
            Else
                Return l
            End If
            Return If(negate, New UnaryOperator(UnaryOperatorType.Not, r), r)
        End Function

        Private Function ParseArgs() As List(Of CriteriaOperator)
            Dim l As New List(Of CriteriaOperator)
            Expect("(")
            If IsTok(")") Then [Next]() : Return l
            Do
                l.Add(ParseOr())
                If IsTok(")") Then [Next]() : Return l
                Expect(",")
            Loop
        End Function

        Private Function ParseAdd() As CriteriaOperator
            Dim l = ParseMul()
            While IsTok("+", "-", "&", "|")
                Dim t = If(_tok = "+", BinaryOperatorType.Plus, If(_tok = "-", BinaryOperatorType.Minus, If(_tok = "&", BinaryOperatorType.BitwiseAnd, BinaryOperatorType.BitwiseOr)))
                [Next]()
                l = New BinaryOperator(l, ParseMul(), t)
            End While
            Return l
        End Function

        Private Function ParseMul() As CriteriaOperator
            Dim l = ParseUnary()
            While IsTok("*", "/", "%")
                Dim t = If(_tok = "*", BinaryOperatorType.Multiply, If(_tok = "/", BinaryOperatorType.Divide, BinaryOperatorType.Modulo))
                [Next]()
                l = New BinaryOperator(l, ParseUnary(), t)
            End While
            Return l
        End Function

        Private Function ParseUnary() As CriteriaOperator
            If IsTok("-") Then [Next]() : Return New UnaryOperator(UnaryOperatorType.Minus, ParseUnary())
            If IsTok("+") Then [Next]() : Return ParseUnary()
            If IsTok("~") Then [Next]() : Return New UnaryOperator(UnaryOperatorType.BitwiseNot, ParseUnary())
            Return ParsePrimary()
        End Function

        Private Shared ReadOnly Aggregates() As String = {"Exists", "Count", "Max", "Min", "Avg", "Sum", "Single"}

        Private Function AggIndex(ByVal name As String) As Integer
            For i = 0 To Aggregates.Length - 1
                If String.Equals(Aggregates(i), name, StringComparison.OrdinalIgnoreCase) Then Return i
            Next
            Return -1
        End Function

        Private Function ParsePrimary() As CriteriaOperator
            Select Case _kind
                Case "n"c, "s"c, "d"c, "g"c
                    Dim v = _val
                    [Next]()
                    Return New OperandValue(v)
                Case "p"c
                    [Next]()
                    ' A ? without a given value stays a parameter with no value (as a designer's CriteriaString).
                    _param += 1
                    Return New OperandParameter(If(_param <= _params.Length, _params(_param - 1), Nothing))
                Case "b"c
                    Dim name = _tok
                    [Next]()
                    Return ParseAfterProperty(name)
                Case "i"c
                    Dim name = _tok
                    Select Case name.ToLowerInvariant()
                        Case "true", "false"
                            [Next]() : Return New OperandValue(name.ToLowerInvariant() = "true")
                        Case "null"
                            [Next]() : Return New OperandValue(Nothing)
                    End Select
                    [Next]()
                    If IsTok("(") Then
                        Dim args = ParseArgs()
                        Dim ai = AggIndex(name)
                        If ai >= 0 Then Return New AggregateOperand(Nothing, args.FirstOrDefault(), CType(ai, Aggregate), Nothing)
                        Dim dot = name.LastIndexOf("."c)
                        If dot > 0 AndAlso AggIndex(name.Substring(dot + 1)) >= 0 Then Return New AggregateOperand(New OperandProperty(name.Substring(0, dot)), args.FirstOrDefault(), CType(AggIndex(name.Substring(dot + 1)), Aggregate), Nothing)
                        Return New FunctionOperator(name, args)
                    End If
                    If AggIndex(name) > 0 AndAlso Not IsTok("[") Then Return New AggregateOperand(Nothing, Nothing, CType(AggIndex(name), Aggregate), Nothing)
                    Return ParseAfterProperty(name)
                Case Else
                    If IsTok("(") Then
                        [Next]()
                        Dim r = ParseOr()
                        Expect(")")
                        Return r
                    End If
            End Select
            Throw New CriteriaParserException("Unexpected '" & _tok & "' in criteria: " & _s)
        End Function

        Private Function ParseAfterProperty(ByVal name As String) As CriteriaOperator
            Dim prop As New OperandProperty(name)
            Dim cond As CriteriaOperator = Nothing, hasCond = False
            If _kind = "b"c Then
                cond = New CriteriaParser(_tok, _params.Skip(_param).ToArray()).ParseAllCounting(_param)
                hasCond = True
                [Next]()
            End If
            If IsTok(".") Then
                [Next]()
                Dim ai = AggIndex(_tok)
                If ai < 0 Then Throw New CriteriaParserException("Unknown aggregate '" & _tok & "' in criteria: " & _s)
                [Next]()
                Dim expr As CriteriaOperator = Nothing
                If IsTok("(") Then expr = ParseArgs().FirstOrDefault()
                Return New AggregateOperand(prop, expr, CType(ai, Aggregate), cond)
            End If
            If hasCond Then Return New AggregateOperand(prop, Nothing, Aggregate.Exists, cond)
            Return prop
        End Function

        Private Function ParseAllCounting(ByRef outer As Integer) As CriteriaOperator
            Dim r = If(_kind = "e"c, Nothing, ParseAll())
            outer += _param
            Return r
        End Function
    End Class

End Namespace
