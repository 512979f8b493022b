' Stand-in for DevExpress.Utils (basic enums, formats, appearance objects, Guard).
Namespace Global.DevExpress.Utils
    Public Enum DefaultBoolean
        [True] = 0
        [False] = 1
        [Default] = 2
    End Enum
    Public Enum HorzAlignment
        [Default]
        Near
        Center
        Far
    End Enum
    Public Enum VertAlignment
        [Default]
        Top
        Center
        Bottom
    End Enum
    Public Enum WordWrap
        [Default]
        Wrap
        NoWrap
    End Enum
    Public Enum Trimming
        [Default]
        None
        Character
        Word
        EllipsisCharacter
        EllipsisWord
        EllipsisPath
    End Enum
    Public Enum HKeyPrefix
        [Default]
        None
        Show
        Hide
    End Enum
    Public Enum Locations
        [Default]
        Left
        Top
        Right
        Bottom
    End Enum
    Public Enum FormatType
        None
        Numeric
        DateTime
        Custom
    End Enum

    Public Class FormatInfo
        Public Property FormatType As FormatType = FormatType.None
        Public Property FormatString As String = ""
        Public Property Format As IFormatProvider
        Public Function GetDisplayText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If FormatType = FormatType.None OrElse String.IsNullOrEmpty(FormatString) Then Return Convert.ToString(value)
            Try
                Dim f = FormatString
                If Not f.Contains("{") Then f = "{0:" & f & "}"
                Return String.Format(If(Format, Globalization.CultureInfo.CurrentCulture), f, value)
            Catch ex As FormatException
                Return Convert.ToString(value)
            End Try
        End Function
        Public Sub Assign(other As FormatInfo)
            FormatType = other.FormatType : FormatString = other.FormatString : Format = other.Format
        End Sub
    End Class

    Public Class AppearanceOptions
        Public Property UseFont As Boolean
        Public Property UseForeColor As Boolean
        Public Property UseBackColor As Boolean
        Public Property UseBorderColor As Boolean
        Public Property UseTextOptions As Boolean
        Public Property UseImage As Boolean
    End Class

    Public Class TextOptions
        Public Property HAlignment As HorzAlignment
        Public Property VAlignment As VertAlignment
        Public Property WordWrap As WordWrap
        Public Property Trimming As Trimming
        Public Property HotkeyPrefix As HKeyPrefix
        Public Function ToContentAlignment() As ContentAlignment
            Dim v = If(VAlignment = VertAlignment.Top, 0, If(VAlignment = VertAlignment.Bottom, 2, 1))
            Dim h = If(HAlignment = HorzAlignment.Center, 1, If(HAlignment = HorzAlignment.Far, 2, 0))
            Return CType(1 << (v * 4 + h), ContentAlignment)
        End Function
    End Class

    ' Keeps what the designer sets; owners read it back through Changed (Font, colours, alignment).
    Public Class AppearanceObject
        Implements IDisposable
        Private fFont As Font, fFore As Color, fBack As Color
        Public Event Changed As EventHandler
        Public ReadOnly Property Options As New AppearanceOptions
        Public ReadOnly Property TextOptions As New TextOptions
        Public Property Font As Font
            Get
                Return If(fFont, Control.DefaultFont)
            End Get
            Set(value As Font)
                fFont = value : Options.UseFont = value IsNot Nothing : OnChanged()
            End Set
        End Property
        Public Property ForeColor As Color
            Get
                Return fFore
            End Get
            Set(value As Color)
                fFore = value : Options.UseForeColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        Public Property BackColor As Color
            Get
                Return fBack
            End Get
            Set(value As Color)
                fBack = value : Options.UseBackColor = Not value.IsEmpty : OnChanged()
            End Set
        End Property
        ''' <summary>
        ''' These properties only store their value and raise no Changed event, unlike the Font and
        ''' colour setters above; in DevExpress, every appearance setting raises Changed.
        ''' </summary>
        Public Property BackColor2 As Color
        Public Property BorderColor As Color
        Public Property GradientMode As Drawing2D.LinearGradientMode
        Public Property Image As Image
        Public Property ImageAlign As ContentAlignment
        Public Property FontSizeDelta As Integer
        Public Property FontStyleDelta As FontStyle
        ''' <summary>
        ''' This returns the set font unchanged, ignoring FontSizeDelta and FontStyleDelta, whereas
        ''' DevExpress applies both deltas to the font it returns.
        ''' </summary>
        Public Function GetFont() As Font
            Return Font
        End Function
        Public Function GetForeColor() As Color
            Return If(fFore.IsEmpty, SystemColors.ControlText, fFore)
        End Function
        ''' <summary>
        ''' Only part of the settings is copied: GradientMode, ImageAlign, the font deltas,
        ''' UseBorderColor, UseTextOptions, UseImage, Trimming and HotkeyPrefix keep their old
        ''' values, whereas the DevExpress Assign copies them all.
        ''' </summary>
        Public Sub Assign(source As AppearanceObject)
            If source Is Nothing Then Return
            fFont = source.fFont : fFore = source.fFore : fBack = source.fBack
            BackColor2 = source.BackColor2 : BorderColor = source.BorderColor : Image = source.Image
            Options.UseFont = source.Options.UseFont : Options.UseForeColor = source.Options.UseForeColor
            Options.UseBackColor = source.Options.UseBackColor
            TextOptions.HAlignment = source.TextOptions.HAlignment : TextOptions.VAlignment = source.TextOptions.VAlignment
            TextOptions.WordWrap = source.TextOptions.WordWrap
            OnChanged()
        End Sub
        Public Sub Reset()
            fFont = Nothing : fFore = Color.Empty : fBack = Color.Empty
            Options.UseFont = False : Options.UseForeColor = False : Options.UseBackColor = False
            OnChanged()
        End Sub
        Protected Sub OnChanged()
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        ' Puts the set font and colours on a WinForms control.
        Public Sub ApplyTo(c As Control)
            If c Is Nothing Then Return
            If fFont IsNot Nothing Then c.Font = fFont
            If Not fFore.IsEmpty Then c.ForeColor = fFore
            If Not fBack.IsEmpty AndAlso fBack.A = 255 Then c.BackColor = fBack
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class SerializableAppearanceObject
        Inherits AppearanceObject
    End Class

    Public Class StateAppearances
        Public ReadOnly Property Normal As New AppearanceObject
        Public ReadOnly Property Hovered As New AppearanceObject
        Public ReadOnly Property Pressed As New AppearanceObject
        Public ReadOnly Property Disabled As New AppearanceObject
        Public ReadOnly Property Focused As New AppearanceObject
        Public ReadOnly Property Selected As New AppearanceObject
    End Class

    <TypeConverter(GetType(ExpandableObjectConverter))>
    Public Structure PointFloat
        Public Property X As Single
        Public Property Y As Single
        Public Sub New(x As Single, y As Single)
            Me.X = x : Me.Y = y
        End Sub
        Public Overrides Function ToString() As String
            Return X & ";" & Y
        End Function
    End Structure

    Public NotInheritable Class Guard
        Public Shared Sub ArgumentNotNull(value As Object, name As String)
            If value Is Nothing Then Throw New ArgumentNullException(name)
        End Sub
        Public Shared Sub ArgumentIsNotNullOrEmpty(value As String, name As String)
            If String.IsNullOrEmpty(value) Then Throw New ArgumentException("The string is null or empty.", name)
        End Sub
    End Class

    Public Class KeyShortcut
        Public Sub New()
        End Sub
        Public Sub New(key As Keys)
            Me.Key = key
        End Sub
        Public Property Key As Keys
        Public ReadOnly Property IsExist As Boolean
            Get
                Return Key <> Keys.None
            End Get
        End Property
        Public Shared ReadOnly Property Empty As New KeyShortcut
        Public Overrides Function ToString() As String
            Return If(IsExist, New KeysConverter().ConvertToString(Key), "")
        End Function
    End Class
End Namespace
