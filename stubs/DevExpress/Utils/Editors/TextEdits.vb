' Stand-in for DevExpress.XtraEditors text editors (TextEdit, ButtonEdit, MemoEdit, CalcEdit, HyperLinkEdit) and their repository items.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors
    Public Class TextBoxMaskBox
        Inherits TextBox
    End Class

    ' Hosts a TextBox: the text shown is the formatted EditValue, typed text is parsed back (mask, ParseEditValue).
    Public Class TextEdit
        Inherits BaseEdit
        Public Sub New()
            Dim c = CreateInnerControl()
            SetInner(c)
            AddHandler c.TextChanged, Sub() If Updating = 0 Then OnInnerTextChanged()
            If TypeOf c Is TextBox Then AddHandler c.KeyPress, AddressOf BoxKeyPress
        End Sub
        Protected Overridable Function CreateInnerControl() As Control
            Return New TextBoxMaskBox
        End Function
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTextEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTextEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTextEdit)
            End Get
        End Property
        Public ReadOnly Property MaskBox As TextBoxMaskBox
            Get
                Return TryCast(Inner, TextBoxMaskBox)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            Dim b = TryCast(Inner, TextBox)
            If b IsNot Nothing Then
                Dim p = Properties
                b.ReadOnly = p.ReadOnly OrElse p.TextEditStyle <> TextEditStyles.Standard
                ' In this stub a MaxLength of 0 caps the box at 32767 characters, the WinForms
                ' TextBox default. DevExpress treats a MaxLength of 0 as no length limit.
                b.MaxLength = If(p.MaxLength > 0, p.MaxLength, 32767)
                b.UseSystemPasswordChar = p.UseSystemPasswordChar
                b.PasswordChar = p.PasswordChar
                b.CharacterCasing = p.CharacterCasing
                b.Visible = p.TextEditStyle <> TextEditStyles.HideTextEditor
                b.TextAlign = If(p.Appearance.TextOptions.HAlignment = HorzAlignment.Far, HorizontalAlignment.Right, If(p.Appearance.TextOptions.HAlignment = HorzAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End If
            MyBase.OnPropertiesChanged()
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Dim s = If(Inner.ContainsFocus, Properties.GetEditText(value), Properties.GetDisplayText(Me, value))
            If Inner.Text <> s Then Inner.Text = s
        End Sub
        Protected Overrides Sub OnInnerFocusChanged(focused As Boolean)
            UpdateInner()
        End Sub
        Protected Overridable Sub OnInnerTextChanged()
            Dim e As New ConvertEditValueEventArgs(Inner.Text)
            If Not Properties.RaiseParseEditValue(Me, e) Then e.Value = Properties.ParseText(Inner.Text, EditValue)
            SetValueFromUser(e.Value)
        End Sub
        Private Sub BoxKeyPress(sender As Object, e As KeyPressEventArgs)
            If Properties.Mask.MaskType <> MaskType.None AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim b = CType(Inner, TextBox)
                Dim t = b.Text.Remove(b.SelectionStart, b.SelectionLength).Insert(b.SelectionStart, e.KeyChar)
                If Not Properties.Mask.IsValid(t) Then e.Handled = True
            End If
        End Sub
        Protected Overrides Sub OnValidating(e As CancelEventArgs)
            If Not Properties.Mask.IsValid(TypedText()) Then
                Dim a As New InvalidValueExceptionEventArgs("Invalid value", Inner.Text)
                RaiseInvalidValue(a)
                If a.ExceptionMode = ExceptionMode.DisplayError OrElse a.ExceptionMode = ExceptionMode.ThrowException Then ErrorText = a.ErrorText : e.Cancel = True : Return
            End If
            Properties.RaiseValidating(Me, e)
            MyBase.OnValidating(e)
        End Sub
        ' Text the mask checks: what the box holds.
        Protected Overridable Function TypedText() As String
            Return Inner.Text
        End Function
        Public Overrides Property Text As String
            Get
                Return Inner.Text
            End Get
            Set(value As String)
                MyBase.Text = value
            End Set
        End Property
        Public Overrides Sub SelectAll()
            TryCast(Inner, TextBox)?.SelectAll()
        End Sub
        Public Sub DeselectAll()
            TryCast(Inner, TextBox)?.DeselectAll()
        End Sub
        Public Overloads Sub [Select](start As Integer, length As Integer)
            TryCast(Inner, TextBox)?.Select(start, length)
        End Sub
        Public Sub ScrollToCaret()
            TryCast(Inner, TextBox)?.ScrollToCaret()
        End Sub
        Public Property SelectionStart As Integer
            Get
                Return If(TryCast(Inner, TextBox)?.SelectionStart, 0)
            End Get
            Set(value As Integer)
                If TypeOf Inner Is TextBox Then CType(Inner, TextBox).SelectionStart = value
            End Set
        End Property
        Public Property SelectionLength As Integer
            Get
                Return If(TryCast(Inner, TextBox)?.SelectionLength, 0)
            End Get
            Set(value As Integer)
                If TypeOf Inner Is TextBox Then CType(Inner, TextBox).SelectionLength = value
            End Set
        End Property
        Public Property SelectedText As String
            Get
                Return If(TryCast(Inner, TextBox)?.SelectedText, "")
            End Get
            Set(value As String)
                If TypeOf Inner Is TextBox Then CType(Inner, TextBox).SelectedText = value
            End Set
        End Property
    End Class

    ' A TextEdit with a row of buttons on the right (Properties.Buttons) that raise ButtonClick.
    Public Class ButtonEdit
        Inherits TextEdit
        Private ReadOnly bar As New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False, .Margin = Padding.Empty, .Padding = Padding.Empty}
        Public Sub New()
            Controls.Add(bar)
            OnPropertiesChanged()
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemButtonEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemButtonEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemButtonEdit)
            End Get
        End Property
        ' Whether a designer button gets a WinForms button (drop-down kinds are the hosted control's own).
        Protected Overridable Function ShowsButton(b As EditorButton) As Boolean
            Return b.Visible
        End Function
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If bar Is Nothing Then Return
            bar.Controls.Clear()
            For Each eb In Properties.Buttons.Where(AddressOf ShowsButton).ToList()
                Dim b As New Button With {.Text = eb.DisplayText(), .Image = eb.Image, .Enabled = eb.Enabled, .Margin = Padding.Empty, .Tag = eb, .TabStop = False,
                    .Width = If(eb.Width > 0, eb.Width, Math.Max(22, TextRenderer.MeasureText(eb.DisplayText(), Font).Width + 8)), .Height = Math.Max(18, Height - 2)}
                AddHandler b.Click, Sub() PerformClick(eb)
                bar.Controls.Add(b)
            Next
            bar.Visible = bar.Controls.Count > 0
        End Sub
        Public Sub PerformClick(button As EditorButton)
            Dim e As New ButtonPressedEventArgs(button)
            Properties.RaiseButtonPressed(Me, e)
            Properties.RaiseButtonClick(Me, e)
        End Sub
        Public Custom Event ButtonClick As ButtonPressedEventHandler
            AddHandler(value As ButtonPressedEventHandler)
                AddHandler Properties.ButtonClick, value
            End AddHandler
            RemoveHandler(value As ButtonPressedEventHandler)
                RemoveHandler Properties.ButtonClick, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ButtonPressedEventArgs)
            End RaiseEvent
        End Event
        Public Custom Event ButtonPressed As ButtonPressedEventHandler
            AddHandler(value As ButtonPressedEventHandler)
                AddHandler Properties.ButtonPressed, value
            End AddHandler
            RemoveHandler(value As ButtonPressedEventHandler)
                RemoveHandler Properties.ButtonPressed, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ButtonPressedEventArgs)
            End RaiseEvent
        End Event
    End Class

    Public Class MemoEdit
        Inherits TextEdit
        Protected Overrides Function CreateInnerControl() As Control
            ' In this stub the memo's scroll bars are always vertical, and Properties.ScrollBars,
            ' WordWrap and LinesCount are stored but never applied to the box. DevExpress's
            ' MemoEdit does apply these settings to its editor.
            Return New TextBoxMaskBox With {.Multiline = True, .ScrollBars = ScrollBars.Vertical, .AcceptsReturn = True}
        End Function
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemMemoEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemMemoEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemMemoEdit)
            End Get
        End Property
    End Class

    Public Class CalcEdit
        Inherits ButtonEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCalcEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCalcEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCalcEdit)
            End Get
        End Property
        Protected Overrides Function ShowsButton(b As EditorButton) As Boolean
            ' This stub shows no button and opens no popup, so the value can only be typed.
            ' DevExpress's CalcEdit has a drop-down button that opens a calculator.
            Return False
        End Function
        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing OrElse TypeOf EditValue Is DBNull, 0D, Convert.ToDecimal(EditValue))
            End Get
            Set(v As Decimal)
                EditValue = v
            End Set
        End Property
    End Class

    ' Text with a link: Click (or Ctrl+Enter) raises OpenLink and starts the link unless handled.
    Public Class HyperLinkEdit
        Inherits ButtonEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemHyperLinkEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemHyperLinkEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemHyperLinkEdit)
            End Get
        End Property
        Public Sub New()
            AddHandler Inner.DoubleClick, Sub() ShowBrowser()
            Inner.ForeColor = Color.Blue
        End Sub
        Public Event OpenLink As OpenLinkEventHandler
        Public Sub ShowBrowser()
            Dim link = If(String.IsNullOrEmpty(Properties.Caption), Text, Text)
            Dim e As New OpenLinkEventArgs(link)
            RaiseEvent OpenLink(Me, e)
            If Not e.Handled AndAlso Not String.IsNullOrEmpty(Convert.ToString(e.EditValue)) Then
                Try
                    Process.Start(Convert.ToString(e.EditValue))
                Catch ex As Exception
                End Try
            End If
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors.Controls
    Public Class OpenLinkEventArgs
        Inherits EventArgs
        Public Sub New(value As Object)
            EditValue = value
        End Sub
        Public Property EditValue As Object
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub OpenLinkEventHandler(sender As Object, e As OpenLinkEventArgs)
End Namespace

Namespace Global.DevExpress.XtraEditors.Repository
    Public Class RepositoryItemTextEdit
        Inherits RepositoryItem
        Private fMaxLength As Integer
        Private fStyle As TextEditStyles
        Public ReadOnly Property Mask As New MaskProperties
        Public Property MaxLength As Integer
            Get
                Return fMaxLength
            End Get
            Set(value As Integer)
                fMaxLength = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property TextEditStyle As TextEditStyles
            Get
                Return fStyle
            End Get
            Set(value As TextEditStyles)
                fStyle = value : OnPropertiesChanged()
            End Set
        End Property
        ''' <summary>
        ''' Only the MaxLength and TextEditStyle setters call OnPropertiesChanged. A later change to
        ''' UseSystemPasswordChar, PasswordChar or CharacterCasing therefore reaches the box only at
        ''' the next change to one of those two, whereas DevExpress applies it at once.
        ''' NullValuePrompt and HideSelection are never passed to the box at all.
        ''' </summary>
        Public Property UseSystemPasswordChar As Boolean
        Public Property PasswordChar As Char
        Public Property CharacterCasing As CharacterCasing
        Public Property NullValuePrompt As String
        Public Property NullValuePromptShowForEmptyValue As Boolean
        Public Property ShowNullValuePromptWhenFocused As Boolean
        Public Property HideSelection As Boolean = True
        Public Property ContextImage As Image

        Protected Overrides Function FormatValue(value As Object, fmt As FormatInfo) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return NullText
            If fmt.FormatType = FormatType.None AndAlso Mask.MaskType = MaskType.Numeric AndAlso Mask.EditMask <> "" AndAlso TypeOf value Is IFormattable AndAlso Not TypeOf value Is String Then
                Try
                    Return CType(value, IFormattable).ToString(Mask.EditMask, Mask.Culture)
                Catch ex As FormatException
                End Try
            End If
            If fmt.FormatType = FormatType.None AndAlso Mask.MaskType = MaskType.DateTime AndAlso Mask.EditMask <> "" AndAlso TypeOf value Is Date Then Return CDate(value).ToString(Mask.EditMask)
            Return MyBase.FormatValue(value, fmt)
        End Function
        ' Text put in the box while editing.
        Public Overridable Function GetEditText(value As Object) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return ""
            If EditFormat.FormatType <> FormatType.None Then Return EditFormat.GetDisplayText(value)
            If Mask.MaskType = MaskType.DateTime Then Return FormatValue(value, EditFormat)
            Return Convert.ToString(value)
        End Function
        ' Value for typed text: by mask (numeric, date) or by the type of the current value; else the text itself.
        Public Overridable Function ParseText(text As String, current As Object) As Object
            Dim numeric = Mask.MaskType = MaskType.Numeric OrElse IsNumber(current)
            If Mask.MaskType = MaskType.DateTime OrElse TypeOf current Is Date Then
                If text = "" Then Return Nothing
                Dim d As Date
                If Date.TryParse(text, d) Then Return d
                Return If(Mask.MaskType = MaskType.DateTime, current, text)
            End If
            If numeric Then
                If text = "" Then Return Nothing
                Dim v As Decimal
                If Decimal.TryParse(text, Globalization.NumberStyles.Any, If(Mask.Culture, Globalization.CultureInfo.CurrentCulture), v) Then
                    If IsNumber(current) Then Return Convert.ChangeType(v, current.GetType())
                    Return v
                End If
                Return If(Mask.MaskType = MaskType.Numeric, current, text)
            End If
            Return text
        End Function
        Friend Shared Function IsNumber(v As Object) As Boolean
            Return TypeOf v Is Decimal OrElse TypeOf v Is Double OrElse TypeOf v Is Single OrElse TypeOf v Is Integer OrElse TypeOf v Is Long OrElse TypeOf v Is Short OrElse TypeOf v Is Byte
        End Function
        ''' <summary>
        ''' This stub's Assign copies only the mask, MaxLength, TextEditStyle and the two password
        ''' settings. CharacterCasing, NullValuePrompt, HideSelection and ContextImage keep their
        ''' old values, whereas DevExpress's Assign copies these settings from the source item.
        ''' </summary>
        Public Overrides Sub Assign(item As RepositoryItem)
            MyBase.Assign(item)
            Dim t = TryCast(item, RepositoryItemTextEdit)
            If t Is Nothing Then Return
            Mask.Assign(t.Mask) : fMaxLength = t.MaxLength : fStyle = t.TextEditStyle
            UseSystemPasswordChar = t.UseSystemPasswordChar : PasswordChar = t.PasswordChar
        End Sub
    End Class

    Public Class RepositoryItemButtonEdit
        Inherits RepositoryItemTextEdit
        Public Sub New()
            AddHandler Buttons.CollectionChanged, Sub() OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Buttons As New EditorButtonCollection
        Public Property ButtonsStyle As BorderStyles
        Public Event ButtonClick As ButtonPressedEventHandler
        Public Event ButtonPressed As ButtonPressedEventHandler
        Public Sub RaiseButtonClick(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonClick(sender, e)
        End Sub
        Public Sub RaiseButtonPressed(sender As Object, e As ButtonPressedEventArgs)
            RaiseEvent ButtonPressed(sender, e)
        End Sub
    End Class

    Public Class RepositoryItemMemoEdit
        Inherits RepositoryItemTextEdit
        Public Property ScrollBars As ScrollBars = ScrollBars.Vertical
        Public Property WordWrap As Boolean = True
        Public Property LinesCount As Integer
    End Class

    Public Class RepositoryItemCalcEdit
        Inherits RepositoryItemButtonEdit
        Public Sub New()
            Mask.MaskType = MaskType.Numeric
        End Sub
        Public Property Precision As Integer = 6
        Public Property ShowCloseButton As Boolean
    End Class

    Public Class RepositoryItemHyperLinkEdit
        Inherits RepositoryItemButtonEdit
        Public Property Caption As String
        Public Property SingleClick As Boolean
        Public Property LinkColor As Color
    End Class
End Namespace
