' Stand-in for DevExpress.XtraEditors.DXErrorProvider (DXValidationProvider and its validation rules, checked for real).
Namespace Global.DevExpress.XtraEditors.DXErrorProvider
    Public Enum ErrorType
        [Default]
        None
        Information
        Warning
        Critical
        User1
        User2
        User3
        User4
        User5
        User6
        User7
        User8
        User9
    End Enum
    Public Enum ConditionOperator
        None
        Equals
        NotEquals
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        BeginsWith
        EndsWith
        Contains
        NotContains
        [Like]
        NotLike
        IsBlank
        IsNotBlank
        AnyOf
        NotAnyOf
    End Enum
    Public Enum CompareControlOperator
        None
        Equals
        NotEquals
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
    End Enum
    Public Enum ValidationMode
        [Default]
        Auto
        Manual
    End Enum

    Public MustInherit Class ValidationRuleBase
        Public Property ErrorText As String = "Invalid value"
        Public Property ErrorType As ErrorType = ErrorType.Default
        Public Property CaseSensitive As Boolean
        Public MustOverride Function Validate(control As Control, value As Object) As Boolean
        ' The value a rule checks: EditValue of an editor, Text of other controls.
        Public Shared Function ValueOf(c As Control) As Object
            If TypeOf c Is BaseEdit Then Return CType(c, BaseEdit).EditValue
            Return c?.Text
        End Function
        Protected Shared Function IsBlank(v As Object) As Boolean
            Return v Is Nothing OrElse TypeOf v Is DBNull OrElse (TypeOf v Is String AndAlso String.IsNullOrEmpty(CStr(v)))
        End Function
        Protected Function Test(a As Object, b As Object, ok As Func(Of Integer, Boolean)) As Boolean
            Dim r = Compare(a, b)
            Return r.HasValue AndAlso ok(r.Value)
        End Function
        ' Compares numbers as numbers, dates as dates, anything else as text; Nothing when not comparable.
        Protected Function Compare(a As Object, b As Object) As Integer?
            If IsBlank(a) OrElse IsBlank(b) Then Return Nothing
            Dim da, db As Decimal
            If Decimal.TryParse(Convert.ToString(a), da) AndAlso Decimal.TryParse(Convert.ToString(b), db) AndAlso Not TypeOf a Is Date Then Return da.CompareTo(db)
            If TypeOf a Is Date OrElse TypeOf b Is Date Then
                Dim ta, tb As Date
                If Date.TryParse(Convert.ToString(a), ta) AndAlso Date.TryParse(Convert.ToString(b), tb) Then Return ta.CompareTo(tb)
                Return Nothing
            End If
            Return String.Compare(Convert.ToString(a), Convert.ToString(b), If(CaseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase))
        End Function
    End Class

    Public Class ConditionValidationRule
        Inherits ValidationRuleBase
        Public Sub New()
        End Sub
        Public Sub New(op As ConditionOperator, value1 As Object)
            ConditionOperator = op : Me.Value1 = value1
        End Sub
        Public Property ConditionOperator As ConditionOperator
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public ReadOnly Property Values As New List(Of Object)
        Public Overrides Function Validate(control As Control, value As Object) As Boolean
            Dim s = If(IsBlank(value), "", Convert.ToString(value))
            Dim p1 = Convert.ToString(Value1)
            Dim cmp = If(CaseSensitive, StringComparison.CurrentCulture, StringComparison.CurrentCultureIgnoreCase)
            Select Case ConditionOperator
                Case ConditionOperator.None : Return True
                Case ConditionOperator.IsBlank : Return IsBlank(value)
                Case ConditionOperator.IsNotBlank : Return Not IsBlank(value)
                Case ConditionOperator.Equals : Return Test(value, Value1, Function(r) r = 0)
                Case ConditionOperator.NotEquals : Return Not Test(value, Value1, Function(r) r = 0)
                Case ConditionOperator.Less : Return Test(value, Value1, Function(r) r < 0)
                Case ConditionOperator.Greater : Return Test(value, Value1, Function(r) r > 0)
                Case ConditionOperator.GreaterOrEqual : Return Test(value, Value1, Function(r) r >= 0)
                Case ConditionOperator.LessOrEqual : Return Test(value, Value1, Function(r) r <= 0)
                Case ConditionOperator.Between : Return Test(value, Value1, Function(r) r >= 0) AndAlso Test(value, Value2, Function(r) r <= 0)
                Case ConditionOperator.NotBetween : Return Not (Test(value, Value1, Function(r) r >= 0) AndAlso Test(value, Value2, Function(r) r <= 0))
                Case ConditionOperator.BeginsWith : Return s.StartsWith(p1, cmp)
                Case ConditionOperator.EndsWith : Return s.EndsWith(p1, cmp)
                Case ConditionOperator.Contains : Return s.IndexOf(p1, cmp) >= 0
                Case ConditionOperator.NotContains : Return s.IndexOf(p1, cmp) < 0
                Case ConditionOperator.Like : Return LikeMatch(s, p1)
                Case ConditionOperator.NotLike : Return Not LikeMatch(s, p1)
                Case ConditionOperator.AnyOf : Return Values.Any(Function(v) Test(value, v, Function(r) r = 0))
                Case ConditionOperator.NotAnyOf : Return Not Values.Any(Function(v) Test(value, v, Function(r) r = 0))
            End Select
            Return True
        End Function
        Private Function LikeMatch(s As String, pattern As String) As Boolean
            Dim rx = "^" & System.Text.RegularExpressions.Regex.Escape(pattern).Replace("%", ".*").Replace("_", ".") & "$"
            Return System.Text.RegularExpressions.Regex.IsMatch(s, rx, If(CaseSensitive, System.Text.RegularExpressions.RegexOptions.None, System.Text.RegularExpressions.RegexOptions.IgnoreCase))
        End Function
    End Class

    Public Class CompareAgainstControlValidationRule
        Inherits ValidationRuleBase
        Public Property Control As Control
        Public Property CompareControlOperator As CompareControlOperator
        Public Overrides Function Validate(c As Control, value As Object) As Boolean
            Dim n = Compare(value, ValueOf(Control))
            If Not n.HasValue Then Return True
            Dim r = n.Value
            Select Case CompareControlOperator
                Case CompareControlOperator.Equals : Return r = 0
                Case CompareControlOperator.NotEquals : Return r <> 0
                Case CompareControlOperator.Less : Return r < 0
                Case CompareControlOperator.Greater : Return r > 0
                Case CompareControlOperator.GreaterOrEqual : Return r >= 0
                Case CompareControlOperator.LessOrEqual : Return r <= 0
            End Select
            Return True
        End Function
    End Class

    Public Class ValidationFailedEventArgs
        Inherits EventArgs
        Public Sub New(c As Control, errorText As String, errorType As ErrorType)
            InvalidControl = c : Me.ErrorText = errorText : Me.ErrorType = errorType
        End Sub
        Public ReadOnly Property InvalidControl As Control
        Public Property ErrorText As String
        Public Property ErrorType As ErrorType
    End Class
    Public Delegate Sub ValidationFailedEventHandler(sender As Object, e As ValidationFailedEventArgs)
    Public Class ValidationSucceededEventArgs
        Inherits EventArgs
        Public Sub New(c As Control)
            ValidatedControl = c
        End Sub
        Public ReadOnly Property ValidatedControl As Control
    End Class
    Public Delegate Sub ValidationSucceededEventHandler(sender As Object, e As ValidationSucceededEventArgs)

    ' Checks each control against its rule; failing controls get an error mark (WinForms ErrorProvider) and are listed in InvalidControls.
    Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly rules As New Dictionary(Of Control, ValidationRuleBase)
        Private ReadOnly invalid As New List(Of Control)
        Private ReadOnly marks As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property ValidationMode As ValidationMode
        Public Event ValidationFailed As ValidationFailedEventHandler
        Public Event ValidationSucceeded As ValidationSucceededEventHandler
        Public Sub SetValidationRule(c As Control, rule As ValidationRuleBase)
            If c Is Nothing Then Return
            If rule Is Nothing Then rules.Remove(c) : RemoveControlError(c) Else rules(c) = rule
            If rule IsNot Nothing AndAlso ValidationMode = ValidationMode.Auto Then AddHandler c.Validating, Sub(s, e) Validate(c)
        End Sub
        Public Function GetValidationRule(c As Control) As ValidationRuleBase
            Dim r As ValidationRuleBase = Nothing
            rules.TryGetValue(c, r)
            Return r
        End Function
        Public ReadOnly Property InvalidControls As IList(Of Control)
            Get
                Return invalid.ToList()
            End Get
        End Property
        Public Function GetInvalidControls() As IList(Of Control)
            Return InvalidControls
        End Function
        Public Function Validate() As Boolean
            Dim ok = True
            For Each c In rules.Keys.ToList()
                If Not Validate(c) Then ok = False
            Next
            Return ok
        End Function
        Public Function Validate(c As Control) As Boolean
            Dim rule = GetValidationRule(c)
            If rule Is Nothing Then Return True
            If rule.Validate(c, ValidationRuleBase.ValueOf(c)) Then
                RemoveControlError(c)
                RaiseEvent ValidationSucceeded(Me, New ValidationSucceededEventArgs(c))
                Return True
            End If
            If Not invalid.Contains(c) Then invalid.Add(c)
            ' The rule's ErrorType reaches only the ValidationFailed event: the mark set here is
            ' the same plain WinForms icon for every type, whereas DevExpress shows a different
            ' icon for each ErrorType.
            marks.SetError(c, rule.ErrorText)
            If TypeOf c Is BaseEdit Then CType(c, BaseEdit).ErrorText = rule.ErrorText
            RaiseEvent ValidationFailed(Me, New ValidationFailedEventArgs(c, rule.ErrorText, rule.ErrorType))
            Return False
        End Function
        Public Sub RemoveControlError(c As Control)
            invalid.Remove(c)
            marks.SetError(c, "")
            If TypeOf c Is BaseEdit Then CType(c, BaseEdit).ErrorText = Nothing
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then marks.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class DXErrorProvider
        Inherits Component
        Private ReadOnly marks As New ErrorProvider
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property ContainerControl As ContainerControl
        Public Sub SetError(c As Control, text As String, Optional type As ErrorType = ErrorType.Default)
            ' The type argument is ignored, so every error gets the same WinForms icon, whereas
            ' the DevExpress DXErrorProvider chooses the icon from the ErrorType.
            marks.SetError(c, text)
        End Sub
        Public Function GetError(c As Control) As String
            Return marks.GetError(c)
        End Function
        Public Sub ClearErrors()
            marks.Clear()
        End Sub
    End Class
End Namespace
