' Stand-in for DevExpress.XtraPrinting.BarCode: the Code 128 symbology (real code sets A, B, C, check digit and bar widths).
Namespace Global.DevExpress.XtraPrinting.BarCode
    Public Enum Code128Charset
        CharsetA = 0 : CharsetB = 1 : CharsetC = 2 : CharsetAuto = 3
    End Enum

    Public MustInherit Class BarCodeGeneratorBase
        ''' Widths in modules of the symbol's elements, alternating bar and space, starting with a bar.
        Friend MustOverride Function Elements(text As String) As List(Of Integer)
    End Class

    Public Class Code128Generator : Inherits BarCodeGeneratorBase
        Public Property CharacterSet As Code128Charset = Code128Charset.CharsetA
        Public Property AddLeadingZero As Boolean

        Private Shared ReadOnly Patterns As String() = (
            "212222 222122 222221 121223 121322 131222 122213 122312 132212 221213 221312 231212 112232 122132 122231 113222 " &
            "123122 123221 223211 221132 221231 213212 223112 312131 311222 321122 321221 312212 322112 322211 212123 212321 " &
            "232121 111323 131123 131321 112313 132113 132311 211313 231113 231311 112133 112331 132131 113123 113321 133121 " &
            "313121 211331 231131 213113 213311 213131 311123 311321 331121 312113 312311 332111 314111 221411 431111 111224 " &
            "111422 121124 121421 141122 141221 112214 112412 122114 122411 142112 142211 241211 221114 413111 241112 134111 " &
            "111242 121142 121241 114212 124112 124211 411212 421112 421211 212141 214121 412121 111143 111341 131141 114113 " &
            "114311 411113 411311 113141 114131 311141 411131 211412 211214 211232 2331112").Split(" "c)

        ''' Symbol values (start code first, without check and stop) for the text in the chosen code sets.
        Friend Function Values(text As String) As List(Of Integer)
            Dim v As New List(Of Integer)
            Dim cs = CharacterSet
            If AddLeadingZero AndAlso cs = Code128Charset.CharsetC AndAlso text.Length Mod 2 = 1 Then text = "0" & text
            If cs = Code128Charset.CharsetC AndAlso Not (text.Length Mod 2 = 0 AndAlso text.All(AddressOf Char.IsDigit)) Then cs = Code128Charset.CharsetAuto
            If cs = Code128Charset.CharsetA AndAlso text.Any(Function(c) AscW(c) > 95) Then cs = Code128Charset.CharsetAuto
            If cs = Code128Charset.CharsetB AndAlso text.Any(Function(c) AscW(c) < 32) Then cs = Code128Charset.CharsetAuto
            Dim cur = -1 ' 0 = A, 1 = B, 2 = C
            Dim i = 0
            While i < text.Length
                Dim want As Integer
                If cs <> Code128Charset.CharsetAuto Then
                    want = CInt(cs)
                Else
                    Dim run = 0
                    While i + run < text.Length AndAlso Char.IsDigit(text(i + run))
                        run += 1
                    End While
                    Dim atEnd = (i + run = text.Length)
                    If cur = 2 AndAlso run >= 2 Then
                        want = 2
                    ElseIf run >= 4 AndAlso (i = 0 OrElse atEnd OrElse run >= 6) Then
                        want = 2
                        If run Mod 2 = 1 AndAlso i = 0 Then want = If(AscW(text(i)) < 32, 0, 1) ' odd run at start: one digit first
                    Else
                        want = If(AscW(text(i)) < 32, 0, If(AscW(text(i)) > 95 OrElse cur <> 0, 1, 0))
                    End If
                End If
                If want <> cur Then
                    If cur = -1 Then v.Add(103 + want) Else v.Add(If(want = 2, 99, If(want = 1, 100, 101)))
                    cur = want
                End If
                If cur = 2 Then
                    v.Add(CInt(text.Substring(i, 2))) : i += 2
                Else
                    Dim c = AscW(text(i))
                    v.Add(If(cur = 0 AndAlso c < 32, c + 64, c - 32)) : i += 1
                End If
            End While
            If v.Count = 0 Then v.Add(104)
            Return v
        End Function

        Friend Overrides Function Elements(text As String) As List(Of Integer)
            Dim v = Values(If(text, ""))
            Dim sum = v(0)
            For i = 1 To v.Count - 1
                sum += i * v(i)
            Next
            v.Add(sum Mod 103)
            v.Add(106)
            Dim e As New List(Of Integer)
            For Each x In v
                e.AddRange(Patterns(x).Select(Function(ch) AscW(ch) - 48))
            Next
            Return e
        End Function
    End Class
End Namespace
