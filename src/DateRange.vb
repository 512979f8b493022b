''' <summary>
''' Represents a closed span of dates with inclusive start and end, where setting the end checks
''' that it is not before the current start. The two-date constructor sets the start first and then
''' goes through SetEnd, so a range built from two dates has start ≤ end. Containment, overlap and
''' intersection tests read both bounds through Start() and End(). Intersections that find no common
''' span return CreateEmpty, a range with both bounds at Date.MinValue.
''' </summary>
Public NotInheritable Class DateRange
    Implements ICloneable

#Region "Constructors"

    ''' <summary>
    ''' Leaves both bounds at Date.MinValue, so the result equals CreateEmpty() under Equals.
    ''' </summary>
    Public Sub New()

    End Sub

    ''' <summary>
    ''' Throws ArgumentException when fine is earlier than inizio; equal dates give a zero-length
    ''' range.
    ''' </summary>
    Public Sub New(ByVal inizio As Date, ByVal fine As Date)
        Me._start = inizio
        Me.SetEnd(fine)
    End Sub

#End Region ' Constructors

#Region "Public Methods"

    Public Function Contains(ByVal data As Date) As Boolean
        ' Both bounds are inclusive: a date equal to the start or the end counts as contained.
        If data < _start OrElse data > [End]() Then
            Return False
        Else
            Return True
        End If
    End Function

    ''' <summary>
    ''' Nothing is never contained; otherwise periodo must lie wholly inside this range, with
    ''' touching bounds allowed.
    ''' </summary>
    Public Function Contains(ByVal periodo As DateRange) As Boolean
        If periodo Is Nothing Then
            Return False
        Else
            If periodo.Start() < _start OrElse periodo.[End]() > _end Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Two ranges are equal when both bounds match; any argument that is not a DateRange gives
    ''' False.
    ''' </summary>
    Public Overloads Overrides Function Equals(ByVal obj As Object) As Boolean
        Dim TempoSecondario As DateRange = TryCast(obj, DateRange)

        If TempoSecondario Is Nothing Then
            Return False
        Else
            If Me.Start() <> TempoSecondario.Start() OrElse Me.[End]() <> TempoSecondario.[End]() Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' A Nothing argument sets no limit: the other range is returned as the same instance, and two
    ''' Nothing arguments give an empty range.
    ''' </summary>
    Public Shared Function Intersection(ByVal primo As DateRange, ByVal secondo As DateRange) As DateRange

        ' Se primo è nothing...
        If primo Is Nothing Then

            ' ... se secondo è nothing
            If secondo Is Nothing Then
                ' Ritorno un periodo vuoto con Min ed Max a zero
                Return CreateEmpty()
            Else
                ' Oppure ritorno secondo
                Return secondo
            End If

        Else
            ' ... altrimenti se secondo è nothing
            If secondo Is Nothing Then
                ' ... ritorno primo
                Return primo
            End If
        End If

        ' Se i periodi non si intersecano ritorno un periodo vuoto
        Dim inizioMax, fineMin As Long
        Dim d1, d2 As Date

        ' Takes the latest start and the earliest end in ticks. Example: ticks 100–500 and 300–900
        ' give 300–500, while 100–200 and 300–900 give end 200 < start 300, hence an empty range.
        d1 = primo.Start()
        inizioMax = d1.Ticks
        d2 = secondo.Start()
        inizioMax = Math.Max(inizioMax, d2.Ticks)

        d2 = primo.[End]()
        fineMin = d2.Ticks
        d1 = secondo.[End]()
        fineMin = Math.Min(fineMin, d1.Ticks)

        ' Equal ticks are kept, so ranges that only touch yield a zero-length range.
        If fineMin < inizioMax Then
            ' Può essere ==
            Return CreateEmpty()
        End If

        Dim ckI As New Date(inizioMax)
        Dim ckF As New Date(fineMin)

        Return New DateRange(ckI, ckF)
    End Function

    ''' <summary>
    ''' Touching bounds count as overlap: with 0–10 and 10–20 this returns True, while
    ''' OverlapsExclusive returns False.
    ''' </summary>
    Public Function Overlaps(ByVal periodo As DateRange) As Boolean
        If periodo Is Nothing Then
            Return False
        Else
            If periodo.[End]() < Start() OrElse periodo.Start() > [End]() Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    Public Function OverlapsExclusive(ByVal periodo As DateRange) As Boolean
        If periodo Is Nothing Then
            Return False
        Else
            If periodo.[End]() <= Start() OrElse periodo.Start() >= [End]() Then
                Return False
            Else
                Return True
            End If
        End If
    End Function

    ''' <summary>
    ''' Unlike Intersection, periodo is used directly, so it must not be Nothing.
    ''' </summary>
    Public Function Intersect(ByVal periodo As DateRange) As DateRange
        Dim inizio As Date = If(periodo.Start() > Start(), periodo.Start(), Start())
        Dim fine As Date = If(periodo.[End]() > [End](), [End](), periodo.[End]())

        If fine < inizio Then
            ' Devo restituire un tempo vuoto
            Return CreateEmpty()
        Else
            Return New DateRange(inizio, fine)
        End If
    End Function

#End Region ' Public Methods

#Region "Public Shared Methods"

    Public Shared Function CreateEmpty() As DateRange

        Return New DateRange(DateTime.MinValue, DateTime.MinValue)

    End Function ' Empty

#End Region

#Region "Public Accessors"

    Public Function Start() As DateTime
        Return Me._start
    End Function

    Public Sub SetStart(ByVal valore As DateTime)
        Me._start = valore
    End Sub

    Private _start As Date = Empty

    Public Function [End]() As DateTime
        Return Me._end
    End Function

    Public Sub SetEnd(ByVal valore As DateTime)
        ' The check compares against the current start, which is why the constructor assigns
        ' _start before calling this.
        If (valore - Me._start).Ticks < 0 Then
            Throw New ArgumentException(StringDecoder.GetString(1379034167))
        End If

        Me._end = valore
    End Sub

#End Region ' Public Accessors

#Region "ICloneable Members"

    ' Esegue clonazione in senso stretto
    Public Function Clone() As Object Implements ICloneable.Clone
        ' Goes through the constructor, so SetEnd checks the bounds again.
        Return New DateRange(Me._start, Me._end)
    End Function ' Clone

    ' Private fields
    Private _end As Date
    ' Static public fields
    Friend Shared ReadOnly Empty As Date = Date.MinValue
#End Region
End Class
