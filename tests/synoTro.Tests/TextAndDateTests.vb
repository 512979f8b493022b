''' <summary>
''' Checks the text helpers and date ranges on fixed inputs: normalizing swaps each accented letter
''' and the semicolon one for one, truncation keeps the leading characters, and touching, distant
''' and backward ranges each get a set result.
''' </summary>
Public Class TextAndDateTests

    <Fact>
    Public Sub NormalizeReplacesAccentsAndSeparatorsKeepingLength()
        Assert.Equal("citta e perche a b", TextUtils.Normalize("città è perché a;b"))
        Assert.Equal("abc", TextUtils.Truncate("abcdef", 3))
        Assert.True(TextUtils.IsNullOrDbNull(DBNull.Value))
    End Sub

    <Fact>
    Public Sub IntersectionOfTouchingRangesIsZeroLengthAndOfApartRangesEmpty()
        Dim a As New DateRange(#1/1/2026 9:00:00 AM#, #1/1/2026 11:00:00 AM#)
        Dim b As New DateRange(#1/1/2026 11:00:00 AM#, #1/1/2026 1:00:00 PM#)
        ' Sharing only 11:00, the two ranges meet in a zero-length range: Overlaps counts it and
        ' OverlapsExclusive does not.
        Assert.Equal(New DateRange(#1/1/2026 11:00:00 AM#, #1/1/2026 11:00:00 AM#), DateRange.Intersection(a, b))
        Assert.False(a.OverlapsExclusive(b))
        Assert.True(a.Overlaps(b))
        Dim c As New DateRange(#1/2/2026#, #1/3/2026#)
        Assert.Equal(DateRange.CreateEmpty(), DateRange.Intersection(a, c))
    End Sub

    <Fact>
    Public Sub EndBeforeStartIsRefused()
        Assert.Throws(Of ArgumentException)(Function() New DateRange(#1/2/2026#, #1/1/2026#))
    End Sub

End Class
