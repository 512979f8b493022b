' Stand-in for DevExpress.XtraEditors.Controls and .Mask (editor buttons, enums, event args, mask settings).
Namespace Global.DevExpress.XtraEditors.Controls
    Public Enum ButtonPredefines
        Separator = -5
        Glyph = 0
        Close
        Right
        Left
        Up
        Down
        Ellipsis
        Combo
        SpinUp
        SpinDown
        SpinRight
        SpinLeft
        Plus
        Minus
        Redo
        Undo
        OK
        Delete
        DropDown
        Search
        Clear
    End Enum
    Public Enum TextEditStyles
        Standard
        DisableTextEditor
        HideTextEditor
    End Enum
    Public Enum BorderStyles
        [Default]
        NoBorder
        Simple
        Flat
        HotFlat
        UltraFlat
        Style3D
        Office2003
    End Enum
    Public Enum EditValueChangedFiringMode
        [Default]
        Buffered
    End Enum
    Public Enum SearchMode
        OnlyInPopup
        AutoComplete
        AutoFilter
        AutoSearch
    End Enum
    Public Enum FilterButtonShowMode
        [Default]
        Button
        SmartTag
    End Enum
    Public Enum ExceptionMode
        [Default]
        DisplayError
        ThrowException
        NoAction
        Ignore
    End Enum
    Public Enum PictureSizeMode
        Clip
        Stretch
        Zoom
        StretchHorizontal
        StretchVertical
        Squeeze
    End Enum
    Public Enum SpinStyles
        Vertical
        Horizontal
    End Enum
    Public Enum BestFitMode
        None
        BestFit
        BestFitResizePopup
    End Enum
    Public Enum CheckStyles
        Standard
        Radio
    End Enum

    Public Class EditorButton
        Public Sub New()
            Me.New(ButtonPredefines.Ellipsis)
        End Sub
        Public Sub New(kind As ButtonPredefines)
            Me.Kind = kind
        End Sub
        ''' <summary>
        ''' Here imageLocation, appearance and enableImageTransparency are accepted but dropped, so
        ''' Appearance stays a fresh default object. The DevExpress constructor applies all of them
        ''' to the button.
        ''' </summary>
        Public Sub New(kind As ButtonPredefines, caption As String, width As Integer, enabled As Boolean, visible As Boolean, isLeft As Boolean,
                       imageLocation As ImageLocation, image As Image, shortcut As DevExpress.Utils.KeyShortcut, appearance As DevExpress.Utils.AppearanceObject,
                       toolTip As String, tag As Object, superTip As DevExpress.Utils.SuperToolTip, enableImageTransparency As Boolean)
            Me.Kind = kind : Me.Caption = caption : Me.Width = width : Me.Enabled = enabled : Me.Visible = visible : Me.IsLeft = isLeft
            Me.Image = image : Me.Shortcut = shortcut : Me.ToolTip = toolTip : Me.Tag = tag : Me.SuperTip = superTip
        End Sub
        Public Property Kind As ButtonPredefines
        Public Property Caption As String = ""
        Public Property Width As Integer = -1
        Public Property Enabled As Boolean = True
        Public Property Visible As Boolean = True
        Public Property IsLeft As Boolean
        Public Property Image As Image
        Public Property Shortcut As DevExpress.Utils.KeyShortcut
        Public Property ToolTip As String
        Public Property Tag As Object
        Public Property SuperTip As DevExpress.Utils.SuperToolTip
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public Property Index As Integer
        ' Text shown on the stand-in button.
        Public Function DisplayText() As String
            If Not String.IsNullOrEmpty(Caption) Then Return Caption
            Select Case Kind
                Case ButtonPredefines.Combo, ButtonPredefines.DropDown, ButtonPredefines.Down : Return "v"
                Case ButtonPredefines.Up : Return "^"
                Case ButtonPredefines.Left : Return "<"
                Case ButtonPredefines.Right : Return ">"
                Case ButtonPredefines.Plus, ButtonPredefines.SpinUp : Return "+"
                Case ButtonPredefines.Minus, ButtonPredefines.SpinDown : Return "-"
                Case ButtonPredefines.Clear, ButtonPredefines.Delete, ButtonPredefines.Close : Return "X"
                Case ButtonPredefines.OK : Return "OK"
                Case ButtonPredefines.Search : Return "?"
                Case ButtonPredefines.Glyph : Return If(Image Is Nothing, "*", "")
                Case Else : Return "..."
            End Select
        End Function
    End Class

    Public Class EditorButtonCollection
        Inherits System.Collections.ObjectModel.Collection(Of EditorButton)
        Public Event CollectionChanged As EventHandler
        Public Sub AddRange(buttons As EditorButton())
            For Each b In buttons : Add(b) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As EditorButton)
            MyBase.InsertItem(index, item) : Renumber()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Renumber()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Renumber()
        End Sub
        Private Sub Renumber()
            For i = 0 To Count - 1 : Items(i).Index = i : Next
            RaiseEvent CollectionChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class ChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(oldValue As Object, newValue As Object)
            Me.OldValue = oldValue : Me.NewValue = newValue
        End Sub
        Public ReadOnly Property OldValue As Object
        Public Property NewValue As Object
    End Class
    Public Delegate Sub ChangingEventHandler(sender As Object, e As ChangingEventArgs)

    Public Class ConvertEditValueEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub ConvertEditValueEventHandler(sender As Object, e As ConvertEditValueEventArgs)

    Public Class ButtonPressedEventArgs
        Inherits EventArgs
        Public Sub New(button As EditorButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As EditorButton
    End Class
    Public Delegate Sub ButtonPressedEventHandler(sender As Object, e As ButtonPressedEventArgs)

    Public Class ProcessNewValueEventArgs
        Inherits EventArgs
        Public Sub New(displayValue As Object)
            Me.DisplayValue = displayValue
        End Sub
        Public Property DisplayValue As Object
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub ProcessNewValueEventHandler(sender As Object, e As ProcessNewValueEventArgs)

    Public Class ExceptionEventArgs
        Inherits EventArgs
        Public Sub New(errorText As String, ex As Exception)
            Me.ErrorText = errorText : Me.Exception = ex
        End Sub
        Public Property ErrorText As String
        Public ReadOnly Property Exception As Exception
        Public Property ExceptionMode As ExceptionMode = ExceptionMode.DisplayError
        Public Property WindowCaption As String
    End Class
    Public Class InvalidValueExceptionEventArgs
        Inherits ExceptionEventArgs
        Public Sub New(errorText As String, value As Object)
            MyBase.New(errorText, Nothing)
            Me.Value = value
        End Sub
        Public Property Value As Object
    End Class
    Public Delegate Sub InvalidValueExceptionEventHandler(sender As Object, e As InvalidValueExceptionEventArgs)

    Public Class BaseContainerValidateEditorEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            Me.Value = value
        End Sub
        Public Property Value As Object
        Public Property Valid As Boolean = True
        Public Property ErrorText As String
    End Class
    Public Delegate Sub BaseContainerValidateEditorEventHandler(sender As Object, e As BaseContainerValidateEditorEventArgs)

    Public Class CustomDisplayTextEventArgs
        Inherits EventArgs
        Public Sub New(value As Object, text As String)
            Me.Value = value : Me.DisplayText = text
        End Sub
        Public ReadOnly Property Value As Object
        Public Property DisplayText As String
    End Class
    Public Delegate Sub CustomDisplayTextEventHandler(sender As Object, e As CustomDisplayTextEventArgs)
End Namespace

Namespace Global.DevExpress.XtraEditors.Mask
    Public Enum MaskType
        None
        DateTime
        DateTimeAdvancingCaret
        Numeric
        RegEx
        Regular
        Simple
        Custom
        TimeSpan
    End Enum
    Public Enum AutoCompleteType
        [Default]
        None
        Strong
        Optimistic
    End Enum
    Public Class MaskProperties
        Public Property MaskType As MaskType
        Public Property EditMask As String = ""
        Public Property UseMaskAsDisplayFormat As Boolean
        Public Property SaveLiteral As Boolean = True
        Public Property ShowPlaceHolders As Boolean = True
        Public Property IgnoreMaskBlank As Boolean = True
        Public Property PlaceHolder As Char = "_"c
        Public Property AutoComplete As AutoCompleteType
        Public Property Culture As Globalization.CultureInfo
        ''' <summary>
        ''' In this stub, BeginUpdate and EndUpdate do nothing, and the class raises no change
        ''' notifications at all. In DevExpress the pair suspends change notifications until
        ''' EndUpdate.
        ''' </summary>
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
        End Sub
        ''' <summary>
        ''' This copies only MaskType, EditMask and UseMaskAsDisplayFormat. SaveLiteral,
        ''' ShowPlaceHolders, IgnoreMaskBlank, PlaceHolder, AutoComplete and Culture keep their old
        ''' values here, whereas DevExpress Assign copies every mask setting.
        ''' </summary>
        Public Sub Assign(m As MaskProperties)
            MaskType = m.MaskType : EditMask = m.EditMask : UseMaskAsDisplayFormat = m.UseMaskAsDisplayFormat
        End Sub
        ' Checks typed text against the mask (RegEx must match whole; numeric must parse).
        Public Function IsValid(text As String) As Boolean
            Select Case MaskType
                Case MaskType.RegEx, MaskType.Regular
                    Return String.IsNullOrEmpty(text) OrElse System.Text.RegularExpressions.Regex.IsMatch(text, "^(?:" & EditMask & ")$")
                Case MaskType.Numeric
                    Dim d As Decimal
                    Return String.IsNullOrEmpty(text) OrElse text = "-" OrElse Decimal.TryParse(text, Globalization.NumberStyles.Any, If(Culture, Globalization.CultureInfo.CurrentCulture), d)
                Case Else
                    Return True
            End Select
        End Function
    End Class
End Namespace
