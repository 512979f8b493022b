' Stand-in for DevExpress.XtraEditors value editors (CheckEdit, ToggleSwitch, SpinEdit, DateEdit, TimeEdit, RadioGroup, PictureEdit, ColorPickEdit) and their repository items.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors
    ' Hosts a CheckBox; EditValue is Properties.ValueChecked / ValueUnchecked / ValueGrayed.
    Public Class CheckEdit
        Inherits BaseEdit
        Protected ReadOnly Box As New CheckBox With {.AutoCheck = True}
        Public Sub New()
            SetInner(Box)
            EditValue = False
            AddHandler Box.CheckStateChanged, Sub()
                                                  If Updating > 0 Then Return
                                                  If Properties.ReadOnly Then UpdateInner() : Return
                                                  Dim p = Properties
                                                  SetValueFromUser(If(Box.CheckState = CheckState.Checked, p.ValueChecked, If(Box.CheckState = CheckState.Unchecked, p.ValueUnchecked, p.ValueGrayed)))
                                              End Sub
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemCheckEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemCheckEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemCheckEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            Box.Text = Properties.Caption
            Box.ThreeState = Properties.AllowGrayed
            Box.CheckAlign = If(Properties.GlyphAlignment = HorzAlignment.Far, ContentAlignment.MiddleRight, ContentAlignment.MiddleLeft)
            If TypeOf Me Is ToggleSwitch Then Box.Appearance = Appearance.Button
            MyBase.OnPropertiesChanged()
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Box.CheckState = CheckStateOf(value)
        End Sub
        Private Function CheckStateOf(value As Object) As CheckState
            Dim p = Properties
            If RepositoryItemLookUpEditBase.SameKey(value, p.ValueChecked) Then Return CheckState.Checked
            If RepositoryItemLookUpEditBase.SameKey(value, p.ValueUnchecked) Then Return CheckState.Unchecked
            If TypeOf value Is Boolean Then Return If(CBool(value), CheckState.Checked, CheckState.Unchecked)
            Return If(p.AllowGrayed, CheckState.Indeterminate, CheckState.Unchecked)
        End Function
        Public Property Checked As Boolean
            Get
                Return CheckStateOf(EditValue) = CheckState.Checked
            End Get
            Set(value As Boolean)
                EditValue = If(value, Properties.ValueChecked, Properties.ValueUnchecked)
            End Set
        End Property
        Public Property CheckState As CheckState
            Get
                Return CheckStateOf(EditValue)
            End Get
            Set(value As CheckState)
                EditValue = If(value = CheckState.Checked, Properties.ValueChecked, If(value = CheckState.Unchecked, Properties.ValueUnchecked, Properties.ValueGrayed))
            End Set
        End Property
        Public Event CheckedChanged As EventHandler
        Public Event CheckStateChanged As EventHandler
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            RaiseEvent CheckStateChanged(Me, EventArgs.Empty)
        End Sub
        Public Overrides Property Text As String
            Get
                Return Properties.Caption
            End Get
            Set(value As String)
                Properties.Caption = value
            End Set
        End Property
    End Class

    Public Class ToggleSwitch
        Inherits CheckEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemToggleSwitch
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemToggleSwitch
            Get
                Return CType(MyBase.Properties, RepositoryItemToggleSwitch)
            End Get
        End Property
        Protected Overrides Sub ShowValue(value As Object)
            MyBase.ShowValue(value)
            Box.Text = If(Box.Checked, Properties.OnText, Properties.OffText)
        End Sub
        Public Property IsOn As Boolean
            Get
                Return Checked
            End Get
            Set(value As Boolean)
                Checked = value
            End Set
        End Property
        Public Event Toggled As EventHandler
        Protected Overrides Sub OnEditValueChanged()
            UpdateInner()
            MyBase.OnEditValueChanged()
            RaiseEvent Toggled(Me, EventArgs.Empty)
        End Sub
        Public Sub Toggle()
            IsOn = Not IsOn
        End Sub
    End Class

    ' Hosts a NumericUpDown; EditValue is a Decimal (or Integer when IsFloatValue is False); MinValue = MaxValue = 0 means no limits.
    Public Class SpinEdit
        Inherits ButtonEdit
        Protected Overrides Function CreateInnerControl() As Control
            Dim n As New NumericUpDown With {.Minimum = Decimal.MinValue, .Maximum = Decimal.MaxValue, .DecimalPlaces = 2}
            AddHandler n.ValueChanged, Sub() If Updating = 0 AndAlso Not Properties.ReadOnly Then SetValueFromUser(ToValueType(n.Value))
            Return n
        End Function
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSpinEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSpinEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemSpinEdit)
            End Get
        End Property
        Protected Overrides Function ShowsButton(b As EditorButton) As Boolean
            Return b.Visible AndAlso b.Kind <> ButtonPredefines.Combo AndAlso b.Kind <> ButtonPredefines.SpinUp AndAlso b.Kind <> ButtonPredefines.SpinDown
        End Function
        Private ReadOnly Property Nud As NumericUpDown
            Get
                Return TryCast(Inner, NumericUpDown)
            End Get
        End Property
        Private Function ToValueType(v As Decimal) As Object
            If Not Properties.IsFloatValue Then Return CInt(Math.Round(v))
            If EditValue IsNot Nothing AndAlso RepositoryItemTextEdit.IsNumber(EditValue) Then Return Convert.ChangeType(v, EditValue.GetType())
            Return v
        End Function
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim n = Nud, p = Properties
            If n Is Nothing Then Return
            n.ReadOnly = p.ReadOnly
            n.InterceptArrowKeys = Not p.ReadOnly
            n.Increment = If(p.ReadOnly, 0D, p.Increment)
            n.Minimum = If(p.MinValue = 0 AndAlso p.MaxValue = 0, Decimal.MinValue, p.MinValue)
            n.Maximum = If(p.MinValue = 0 AndAlso p.MaxValue = 0, Decimal.MaxValue, Math.Max(p.MinValue, p.MaxValue))
            n.DecimalPlaces = If(p.IsFloatValue, Math.Max(0, DecimalsOf(p)), 0)
            n.TextAlign = If(p.Appearance.TextOptions.HAlignment = HorzAlignment.Far, HorizontalAlignment.Right, HorizontalAlignment.Left)
        End Sub
        Private Shared Function DecimalsOf(p As RepositoryItemSpinEdit) As Integer
            Dim f = If(p.DisplayFormat.FormatString <> "", p.DisplayFormat.FormatString, p.Mask.EditMask)
            Dim m = System.Text.RegularExpressions.Regex.Match(If(f, ""), "^[nNfFcCpP](\d+)$")
            If m.Success Then Return CInt(m.Groups(1).Value)
            If f IsNot Nothing AndAlso f.Contains(".") Then Return f.Length - f.LastIndexOf("."c) - 1
            Return -1
        End Function
        Protected Overrides Sub ShowValue(value As Object)
            Dim n = Nud
            If value Is Nothing OrElse TypeOf value Is DBNull Then n.Text = "" : Return
            Dim d = Convert.ToDecimal(value)
            If Properties.IsFloatValue AndAlso DecimalsOf(Properties) < 0 Then n.DecimalPlaces = Math.Max(n.DecimalPlaces, Math.Min(4, (Decimal.GetBits(d)(3) >> 16) And &HFF))
            n.Value = Math.Min(n.Maximum, Math.Max(n.Minimum, d))
        End Sub
        Protected Overrides Sub OnInnerTextChanged()
            If Not Nud.ContainsFocus OrElse Properties.ReadOnly Then Return
            Dim e As New ConvertEditValueEventArgs(Nud.Text)
            Dim d As Decimal
            If Properties.RaiseParseEditValue(Me, e) Then
                SetValueFromUser(e.Value)
            ElseIf Decimal.TryParse(Nud.Text, d) Then
                SetValueFromUser(ToValueType(d))
            End If
        End Sub
        Public Property Value As Decimal
            Get
                Return If(EditValue Is Nothing OrElse TypeOf EditValue Is DBNull, 0D, Convert.ToDecimal(EditValue))
            End Get
            Set(v As Decimal)
                EditValue = ToValueType(v)
            End Set
        End Property
    End Class

    ' Hosts a DateTimePicker; an empty EditValue shows a blank picker, Delete clears it.
    Public Class DateEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateInnerControl() As Control
            Dim d As New DateTimePicker With {.Format = DateTimePickerFormat.Custom}
            AddHandler d.ValueChanged, Sub() If Updating = 0 Then SetValueFromUser(PickerValue(d.Value))
            AddHandler d.KeyDown, Sub(s, e)
                                      If (e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back) AndAlso Properties.AllowNullInput <> DefaultBoolean.False AndAlso Not Properties.ReadOnly Then SetValueFromUser(Nothing)
                                  End Sub
            Return d
        End Function
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemDateEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemDateEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemDateEdit)
            End Get
        End Property
        Protected ReadOnly Property Picker As DateTimePicker
            Get
                Return TryCast(Inner, DateTimePicker)
            End Get
        End Property
        Protected Overridable Function PickerValue(d As Date) As Object
            Return If(Properties.CalendarTimeEditing = DefaultBoolean.True OrElse PickerFormat().Contains("H") OrElse PickerFormat().Contains("h"), d, d.Date)
        End Function
        Protected Overridable Function PickerFormat() As String
            Dim f = If(Properties.DisplayFormat.FormatString <> "", Properties.DisplayFormat.FormatString, Properties.Mask.EditMask)
            Dim dt = Globalization.CultureInfo.CurrentCulture.DateTimeFormat
            Select Case f
                Case "", "d" : Return dt.ShortDatePattern
                Case "D" : Return dt.LongDatePattern
                Case "g" : Return dt.ShortDatePattern & " " & dt.ShortTimePattern
                Case "G" : Return dt.ShortDatePattern & " " & dt.LongTimePattern
                Case "t" : Return dt.ShortTimePattern
                Case "T" : Return dt.LongTimePattern
                Case "f", "F" : Return dt.LongDatePattern & " " & dt.ShortTimePattern
                Case Else : Return f
            End Select
        End Function
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            If Picker Is Nothing Then Return
            Picker.Enabled = Not Properties.ReadOnly
            If Properties.MinValue > DateTimePicker.MinimumDateTime Then Picker.MinDate = Properties.MinValue
            If Properties.MaxValue > Properties.MinValue AndAlso Properties.MaxValue < DateTimePicker.MaximumDateTime Then Picker.MaxDate = Properties.MaxValue
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            Dim d = Picker
            If value Is Nothing OrElse TypeOf value Is DBNull Then
                d.CustomFormat = " "
            Else
                d.CustomFormat = PickerFormat()
                Dim v = If(TypeOf value Is TimeSpan, Date.Today.Add(CType(value, TimeSpan)), Convert.ToDateTime(value))
                If v < d.MinDate Then v = d.MinDate
                If v > d.MaxDate Then v = d.MaxDate
                d.Value = v
            End If
        End Sub
        Protected Overrides Sub OnInnerTextChanged()
        End Sub
        Public Property DateTime As Date
            Get
                Return If(EditValue Is Nothing OrElse TypeOf EditValue Is DBNull, Date.MinValue, Convert.ToDateTime(EditValue))
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
        Public Property DateOnly As Date
            Get
                Return DateTime.Date
            End Get
            Set(value As Date)
                EditValue = value.Date
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return Properties.GetDisplayText(Me, EditValue)
            End Get
            Set(value As String)
                Dim d As Date
                EditValue = If(Date.TryParse(value, d), CObj(d), Nothing)
            End Set
        End Property
    End Class

    ' A DateTimePicker with up/down: EditValue keeps its type (TimeSpan stays TimeSpan, otherwise Date).
    Public Class TimeEdit
        Inherits DateEdit
        Protected Overrides Function CreateInnerControl() As Control
            Dim d = CType(MyBase.CreateInnerControl(), DateTimePicker)
            d.ShowUpDown = True
            Return d
        End Function
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTimeEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTimeEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTimeEdit)
            End Get
        End Property
        Protected Overrides Function PickerValue(d As Date) As Object
            If TypeOf EditValue Is TimeSpan Then Return d.TimeOfDay
            Return d
        End Function
        Protected Overrides Function PickerFormat() As String
            Dim f = If(Properties.DisplayFormat.FormatString <> "", Properties.DisplayFormat.FormatString, Properties.Mask.EditMask)
            Return If(String.IsNullOrEmpty(f) OrElse f.Length = 1, Globalization.CultureInfo.CurrentCulture.DateTimeFormat.ShortTimePattern, f)
        End Function
        Public Property Time As Date
            Get
                If TypeOf EditValue Is TimeSpan Then Return Date.MinValue.Add(CType(EditValue, TimeSpan))
                Return DateTime
            End Get
            Set(value As Date)
                EditValue = value
            End Set
        End Property
    End Class

    ' Radio buttons for Properties.Items; EditValue is the chosen item's Value.
    Public Class RadioGroup
        Inherits BaseEdit
        Private ReadOnly panel As New TableLayoutPanel With {.Padding = Padding.Empty, .Margin = Padding.Empty}
        Public Sub New()
            SetInner(panel)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemRadioGroup
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemRadioGroup
            Get
                Return CType(MyBase.Properties, RepositoryItemRadioGroup)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Dim items = Properties.Items
            Dim cols = If(Properties.Columns > 0, Properties.Columns, Math.Max(1, items.Count))
            panel.SuspendLayout()
            panel.Controls.Clear()
            panel.ColumnStyles.Clear()
            panel.ColumnCount = cols
            panel.RowCount = Math.Max(1, CInt(Math.Ceiling(items.Count / cols)))
            For c = 1 To cols : panel.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 100 / cols)) : Next
            For i = 0 To items.Count - 1
                Dim it = items(i)
                Dim rb As New RadioButton With {.Text = it.Description, .Tag = it, .AutoSize = True, .Enabled = it.Enabled AndAlso Not Properties.ReadOnly}
                AddHandler rb.CheckedChanged, Sub() If rb.Checked AndAlso Updating = 0 Then SetValueFromUser(it.Value)
                panel.Controls.Add(rb, i Mod cols, i \ cols)
            Next
            panel.ResumeLayout()
            UpdateInner()
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            For Each rb In panel.Controls.OfType(Of RadioButton)()
                rb.Checked = RepositoryItemLookUpEditBase.SameKey(CType(rb.Tag, RadioGroupItem).Value, value)
            Next
        End Sub
        Public Property SelectedIndex As Integer
            Get
                For i = 0 To Properties.Items.Count - 1
                    If RepositoryItemLookUpEditBase.SameKey(Properties.Items(i).Value, EditValue) Then Return i
                Next
                Return -1
            End Get
            Set(value As Integer)
                EditValue = If(value >= 0 AndAlso value < Properties.Items.Count, Properties.Items(value).Value, Nothing)
            End Set
        End Property
        Public Event SelectedIndexChanged As EventHandler
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            RaiseEvent SelectedIndexChanged(Me, EventArgs.Empty)
        End Sub
    End Class

    ' Hosts a PictureBox; EditValue is an Image or its bytes.
    Public Class PictureEdit
        Inherits BaseEdit
        Private ReadOnly pic As New PictureBox
        Public Sub New()
            SetInner(pic)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemPictureEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemPictureEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemPictureEdit)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Select Case Properties.SizeMode
                Case PictureSizeMode.Clip : pic.SizeMode = PictureBoxSizeMode.Normal
                Case PictureSizeMode.Stretch : pic.SizeMode = PictureBoxSizeMode.StretchImage
                Case Else : pic.SizeMode = PictureBoxSizeMode.Zoom
            End Select
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            pic.Image = ToImage(value)
        End Sub
        Private Shared Function ToImage(value As Object) As Image
            If TypeOf value Is Image Then Return CType(value, Image)
            If TypeOf value Is Byte() AndAlso CType(value, Byte()).Length > 0 Then
                Try
                    Return Image.FromStream(New MemoryStream(CType(value, Byte())))
                Catch ex As ArgumentException
                End Try
            End If
            Return Nothing
        End Function
        Public Property Image As Image
            Get
                Return ToImage(EditValue)
            End Get
            Set(value As Image)
                EditValue = value
            End Set
        End Property
        Public Sub LoadImage()
            Using d As New OpenFileDialog With {.Filter = "Images|*.bmp;*.jpg;*.jpeg;*.png;*.gif|*.*|*.*"}
                If d.ShowDialog(Me) = DialogResult.OK Then SetValueFromUser(Image.FromStream(New MemoryStream(File.ReadAllBytes(d.FileName))))
            End Using
        End Sub
    End Class

    ' A text box showing the colour, with a button that opens a ColorDialog; EditValue is a Color.
    Public Class ColorPickEdit
        Inherits PopupBaseEdit
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemColorPickEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemColorPickEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemColorPickEdit)
            End Get
        End Property
        Public Sub New()
            AddHandler Properties.ButtonClick, Sub() ShowPopup()
        End Sub
        Public Overrides Sub ShowPopup()
            Dim e As New CancelEventArgs
            Using d As New ColorDialog With {.Color = Color}
                If d.ShowDialog(Me) = DialogResult.OK Then SetValueFromUser(d.Color)
            End Using
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            MyBase.ShowValue(value)
            Inner.BackColor = If(TypeOf value Is Color AndAlso CType(value, Color).A = 255, CType(value, Color), SystemColors.Window)
        End Sub
        Protected Overrides Sub OnInnerTextChanged()
        End Sub
        Public Property Color As Color
            Get
                Return If(TypeOf EditValue Is Color, CType(EditValue, Color), If(TypeOf EditValue Is Integer, Color.FromArgb(CInt(EditValue)), Color.Empty))
            End Get
            Set(value As Color)
                EditValue = value
            End Set
        End Property
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors.Controls
    Public Class RadioGroupItem
        Public Sub New()
        End Sub
        Public Sub New(value As Object, description As String)
            Me.Value = value : Me.Description = description
        End Sub
        Public Sub New(value As Object, description As String, enabled As Boolean)
            Me.New(value, description) : Me.Enabled = enabled
        End Sub
        Public Property Value As Object
        Public Property Description As String
        Public Property Enabled As Boolean = True
        Public Property Tag As Object
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors.Repository
    Public Enum TimeEditStyle
        SpinButtons
        TouchUI
    End Enum
    Public Enum CalendarView
        [Default]
        Classic
        Vista
        TouchUI
        Fluent
    End Enum

    Public Class RepositoryItemCheckEdit
        Inherits RepositoryItem
        Private fCaption As String = ""
        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property ValueChecked As Object = True
        Public Property ValueUnchecked As Object = False
        Public Property ValueGrayed As Object
        Public Property AllowGrayed As Boolean
        Public Property GlyphAlignment As HorzAlignment
        Public Property CheckStyle As CheckStyles
        Public Property RadioGroupIndex As Integer = -1
        Public Property FullFocusRect As Boolean
        Protected Overrides Function FormatValue(value As Object, fmt As FormatInfo) As String
            Return If(RepositoryItemLookUpEditBase.SameKey(value, ValueChecked), "True", If(RepositoryItemLookUpEditBase.SameKey(value, ValueUnchecked), "False", ""))
        End Function
    End Class

    Public Class RepositoryItemToggleSwitch
        Inherits RepositoryItemCheckEdit
        Public Property OnText As String = "On"
        Public Property OffText As String = "Off"
        ''' <summary>
        ''' Nothing here reads ShowText, so ToggleSwitch.ShowValue always writes OnText or OffText
        ''' onto the box. In DevExpress, False hides that text.
        ''' </summary>
        Public Property ShowText As Boolean = True
    End Class

    Public Class RepositoryItemSpinEdit
        Inherits RepositoryItemButtonEdit
        Public Property MinValue As Decimal
        Public Property MaxValue As Decimal
        Public Property Increment As Decimal = 1
        Public Property IsFloatValue As Boolean = True
        Public Property SpinStyle As SpinStyles
        ''' <summary>
        ''' Nothing here reads AllowMouseWheel, and the hosted NumericUpDown spins on the mouse
        ''' wheel regardless. In DevExpress, False stops the wheel from changing the value.
        ''' </summary>
        Public Property AllowMouseWheel As Boolean = True
    End Class

    Public Class RepositoryItemDateEdit
        Inherits RepositoryItemPopupBase
        Private fTimeProps As RepositoryItemTimeEdit
        Public ReadOnly Property CalendarTimeProperties As RepositoryItemTimeEdit
            Get
                If fTimeProps Is Nothing Then fTimeProps = New RepositoryItemTimeEdit
                Return fTimeProps
            End Get
        End Property
        Public Property CalendarTimeEditing As DefaultBoolean = DefaultBoolean.Default
        Public Property VistaDisplayMode As DefaultBoolean = DefaultBoolean.Default
        Public Property VistaEditTime As DefaultBoolean = DefaultBoolean.Default
        Public Property CalendarView As CalendarView
        ''' <summary>
        ''' Nothing here reads ShowClear or ShowToday, because the hosted DateTimePicker has no such
        ''' buttons. In DevExpress, they show the Clear and Today buttons in the drop-down calendar.
        ''' </summary>
        Public Property ShowClear As Boolean = True
        Public Property ShowToday As Boolean = True
        Public Property MinValue As Date
        Public Property MaxValue As Date
        Public Sub New()
            DisplayFormat.FormatType = FormatType.DateTime : DisplayFormat.FormatString = "d"
            EditFormat.FormatType = FormatType.DateTime : EditFormat.FormatString = "d"
        End Sub
        Protected Overrides Function FormatValue(value As Object, fmt As FormatInfo) As String
            If TypeOf value Is TimeSpan Then value = Date.Today.Add(CType(value, TimeSpan))
            Return MyBase.FormatValue(value, fmt)
        End Function
    End Class

    Public Class RepositoryItemTimeEdit
        Inherits RepositoryItemDateEdit
        Public Sub New()
            DisplayFormat.FormatString = "t" : EditFormat.FormatString = "t"
        End Sub
        Public Property TimeEditStyle As TimeEditStyle
        Public Property TouchUIMinuteIncrement As Integer = 1
    End Class

    Public Class RepositoryItemRadioGroup
        Inherits RepositoryItem
        Public Sub New()
            AddHandler Items.ListChanged, Sub() OnPropertiesChanged()
        End Sub
        Public ReadOnly Property Items As New RadioGroupItemCollection
        Private fColumns As Integer
        Public Property Columns As Integer
            Get
                Return fColumns
            End Get
            Set(value As Integer)
                fColumns = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property EnableFocusRect As Boolean
        Public Property ItemsLayout As Integer
        Protected Overrides Function FormatValue(value As Object, fmt As FormatInfo) As String
            Dim it = Items.FirstOrDefault(Function(i) RepositoryItemLookUpEditBase.SameKey(i.Value, value))
            Return If(it Is Nothing, MyBase.FormatValue(value, fmt), it.Description)
        End Function
    End Class
    Public Class RadioGroupItemCollection
        Inherits BindingList(Of RadioGroupItem)
        Public Sub AddRange(items As RadioGroupItem())
            For Each i In items : Add(i) : Next
        End Sub
    End Class

    Public Class RepositoryItemPictureEdit
        Inherits RepositoryItem
        Public Property SizeMode As PictureSizeMode
        Public Property ZoomPercent As Double = 100
        ''' <summary>
        ''' Nothing here reads ShowMenu, and PictureEdit attaches no context menu. In DevExpress, it
        ''' shows a menu to cut, copy, paste, load and save the picture.
        ''' </summary>
        Public Property ShowMenu As Boolean = True
        Public Property PictureAlignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property PictureStoreMode As Integer
        Public Property ShowZoomSubMenu As DefaultBoolean
    End Class

    Public Class RepositoryItemColorPickEdit
        Inherits RepositoryItemPopupBase
        ''' <summary>
        ''' Nothing here reads StoreColorAsInteger, so ColorPickEdit.ShowPopup always stores the
        ''' chosen colour as a Color. In DevExpress, True stores it as an Integer ARGB value. The
        ''' Color getter still accepts an Integer EditValue.
        ''' </summary>
        Public Property StoreColorAsInteger As Boolean
        ''' <summary>
        ''' ShowPopup opens a ColorDialog whatever ShowSystemColors and ShowWebColors are set to. In
        ''' DevExpress, these show or hide the System and Web colour tabs of the popup.
        ''' </summary>
        Public Property ShowSystemColors As Boolean = True
        Public Property ShowWebColors As Boolean = True
        Protected Overrides Function FormatValue(value As Object, fmt As FormatInfo) As String
            If TypeOf value Is Color Then Return CType(value, Color).Name
            Return MyBase.FormatValue(value, fmt)
        End Function
    End Class
    Public Class RepositoryItemColorEdit
        Inherits RepositoryItemColorPickEdit
    End Class
End Namespace
