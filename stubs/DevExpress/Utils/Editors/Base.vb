' Stand-in for DevExpress.XtraEditors base classes (BaseControl, BaseEdit) and DevExpress.XtraEditors.Repository.RepositoryItem.
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors
    Public Enum ImageLocation
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Class BaseControl
        Inherits Control
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' StyleController, MenuManager and the tooltip settings are only stored in this stub.
        ''' DevExpress applies a style controller's appearance and shows ToolTip or SuperTip on
        ''' hover through the ToolTipController.
        ''' </summary>
        Public Property StyleController As Object
        Public Property MenuManager As Object
        Public Property ToolTipController As ToolTipController
        Public Property ToolTip As String
        Public Property ToolTipTitle As String
        Public Property SuperTip As SuperToolTip
        Public Property ToolTipIconType As Integer
        Public Property BorderStyle As BorderStyles
    End Class

    ' An editor: keeps EditValue, shows it in a hosted WinForms control and takes the user's changes back.
    Public Class BaseEdit
        Inherits BaseControl
        Private fProps As RepositoryItem
        Private fValue As Object
        Private fOld As Object
        Protected Updating As Integer
        Private fInner As Control

        Public Sub New()
            SetStyle(ControlStyles.Selectable Or ControlStyles.ContainerControl, False)
            SetStyle(ControlStyles.SupportsTransparentBackColor, True)
            ' An empty EditValue goes back to the source as Nothing: Mono's binding writes it back even unchanged, and DBNull fits no String.
            AddHandler DataBindings.CollectionChanged, Sub(s, e)
                                                           Dim b = TryCast(e.Element, Binding)
                                                           If b IsNot Nothing Then AddHandler b.Parse, Sub(o, p) If TypeOf p.Value Is DBNull AndAlso Not p.DesiredType.IsValueType Then p.Value = Nothing
                                                       End Sub
        End Sub

        Protected Overridable Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItem
        End Function

        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public ReadOnly Property Properties As RepositoryItem
            Get
                If fProps Is Nothing Then SetRepositoryItem(CreateRepositoryItem())
                Return fProps
            End Get
        End Property
        ' Puts an item's settings (and events) on this editor; the grid's in-place editors share their column's item.
        Public Sub SetRepositoryItem(item As RepositoryItem)
            If fProps IsNot Nothing Then RemoveHandler fProps.PropertiesChanged, AddressOf PropertiesChangedHandler
            fProps = item
            If item.OwnerEdit Is Nothing Then item.OwnerEdit = Me
            AddHandler item.PropertiesChanged, AddressOf PropertiesChangedHandler
            PropertiesChangedHandler(item, EventArgs.Empty)
        End Sub
        Private Sub PropertiesChangedHandler(sender As Object, e As EventArgs)
            If Updating > 0 Then Return
            Updating += 1
            Try
                OnPropertiesChanged()
            Finally
                Updating -= 1
            End Try
        End Sub
        ' Re-applies Properties to the hosted control (read-only state, font, items...).
        Protected Overridable Sub OnPropertiesChanged()
            If fInner Is Nothing Then Return
            Properties.Appearance.ApplyTo(fInner)
            If Properties.Appearance.Options.UseFont Then Font = Properties.Appearance.Font
            UpdateInner()
        End Sub

        Protected ReadOnly Property Inner As Control
            Get
                Return fInner
            End Get
        End Property
        ' Hosts a WinForms control and forwards its input events to this editor.
        Protected Sub SetInner(c As Control, Optional dock As DockStyle = DockStyle.Fill)
            fInner = c
            c.Dock = dock
            Controls.Add(c)
            AddHandler c.KeyDown, Sub(s, e)
                                      OnKeyDown(e)
                                      If Not e.Handled Then Properties.RaiseKeyDown(Me, e)
                                      If Not e.Handled AndAlso e.KeyCode = Keys.Enter AndAlso EnterMoveNextControl Then
                                          Parent?.SelectNextControl(Me, Not e.Shift, True, True, True) : e.Handled = True
                                      End If
                                  End Sub
            AddHandler c.KeyUp, Sub(s, e) OnKeyUp(e)
            AddHandler c.KeyPress, Sub(s, e)
                                       OnKeyPress(e)
                                       If Not e.Handled Then Properties.RaiseKeyPress(Me, e)
                                   End Sub
            AddHandler c.PreviewKeyDown, Sub(s, e) OnPreviewKeyDown(e)
            AddHandler c.Click, Sub(s, e)
                                    OnClick(e) : Properties.RaiseClick(Me, e)
                                End Sub
            AddHandler c.DoubleClick, Sub(s, e)
                                          OnDoubleClick(e) : Properties.RaiseDoubleClick(Me, e)
                                      End Sub
            AddHandler c.MouseDown, Sub(s, e) OnMouseDown(e)
            AddHandler c.MouseUp, Sub(s, e) OnMouseUp(e)
            AddHandler c.GotFocus, Sub(s, e)
                                       OnGotFocus(e) : OnInnerFocusChanged(True)
                                   End Sub
            AddHandler c.LostFocus, Sub(s, e)
                                        OnLostFocus(e) : OnInnerFocusChanged(False)
                                    End Sub
            PropertiesChangedHandler(Me, EventArgs.Empty)
        End Sub
        Protected Overridable Sub OnInnerFocusChanged(focused As Boolean)
        End Sub

        Public Property EnterMoveNextControl As Boolean
        Public Property [ReadOnly] As Boolean
            Get
                Return Properties.ReadOnly
            End Get
            Set(value As Boolean)
                Properties.ReadOnly = value
            End Set
        End Property
        Public Property IsModified As Boolean
        ''' <summary>
        ''' ErrorText is only stored in this stub. DevExpress shows an error icon with this text
        ''' beside the editor when the text is not empty.
        ''' </summary>
        Public Property ErrorText As String
        Public Property ErrorIcon As Image
        Public Property ErrorIconAlignment As ErrorIconAlignment
        Public Property CausesValidationOnPopup As Boolean
        Public Property AutoSizeInLayoutControl As Boolean
        Public ReadOnly Property OldEditValue As Object
            Get
                Return fOld
            End Get
        End Property
        Public Shadows ReadOnly Property Focused As Boolean
            Get
                Return ContainsFocus
            End Get
        End Property
        Public Shadows Function Focus() As Boolean
            If fInner IsNot Nothing Then Return fInner.Focus()
            Return MyBase.Focus()
        End Function
        Protected Overrides Sub OnGotFocus(e As EventArgs)
            MyBase.OnGotFocus(e)
            If fInner IsNot Nothing AndAlso fInner.CanFocus AndAlso Not fInner.Focused Then fInner.Focus()
        End Sub
        Protected Overrides Sub [Select](directed As Boolean, forward As Boolean)
            If fInner IsNot Nothing Then fInner.Select() Else MyBase.Select(directed, forward)
        End Sub
        Protected Overrides Sub OnEnabledChanged(e As EventArgs)
            MyBase.OnEnabledChanged(e) : UpdateInner()
        End Sub

        <Bindable(True), Browsable(True)>
        Public Property EditValue As Object
            Get
                Return fValue
            End Get
            Set(value As Object)
                If SameValue(fValue, value) Then Return
                fOld = fValue
                fValue = value
                UpdateInner()
                OnEditValueChanged()
            End Set
        End Property
        Private Shared Function SameValue(a As Object, b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing Then Return a Is b
            If a.GetType() IsNot b.GetType() Then Return False
            Return a.Equals(b)
        End Function
        ' Called when the user changes the value in the hosted control: EditValueChanging may cancel it.
        Protected Function SetValueFromUser(value As Object) As Boolean
            If SameValue(fValue, value) Then Return True
            Dim e As New ChangingEventArgs(fValue, value)
            Properties.RaiseEditValueChanging(Me, e)
            If e.Cancel Then
                UpdateInner()
                Return False
            End If
            fOld = fValue
            fValue = e.NewValue
            IsModified = True
            If Not SameValue(value, e.NewValue) Then UpdateInner()
            OnEditValueChanged()
            Return True
        End Function
        Protected Overridable Sub OnEditValueChanged()
            Properties.RaiseEditValueChanged(Me, EventArgs.Empty)
            MyBase.OnTextChanged(EventArgs.Empty)
        End Sub
        ' Shows the current EditValue in the hosted control (without re-raising change events).
        Protected Sub UpdateInner()
            If fInner Is Nothing Then Return
            Updating += 1
            Try
                ShowValue(fValue)
            Finally
                Updating -= 1
            End Try
        End Sub
        Protected Overridable Sub ShowValue(value As Object)
        End Sub

        Public Overrides Property Text As String
            Get
                Return Properties.GetDisplayText(Me, fValue)
            End Get
            Set(value As String)
                EditValue = value
            End Set
        End Property
        Public Overridable Function DoValidate() As Boolean
            Dim e As New CancelEventArgs
            OnValidating(e)
            If Not e.Cancel Then OnValidated(EventArgs.Empty)
            Return Not e.Cancel
        End Function
        Public Overridable Sub SelectAll()
        End Sub

        Public Custom Event EditValueChanged As EventHandler
            AddHandler(value As EventHandler)
                AddHandler Properties.EditValueChanged, value
            End AddHandler
            RemoveHandler(value As EventHandler)
                RemoveHandler Properties.EditValueChanged, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As EventArgs)
            End RaiseEvent
        End Event
        Public Custom Event EditValueChanging As ChangingEventHandler
            AddHandler(value As ChangingEventHandler)
                AddHandler Properties.EditValueChanging, value
            End AddHandler
            RemoveHandler(value As ChangingEventHandler)
                RemoveHandler Properties.EditValueChanging, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ChangingEventArgs)
            End RaiseEvent
        End Event
        Public Custom Event ParseEditValue As ConvertEditValueEventHandler
            AddHandler(value As ConvertEditValueEventHandler)
                AddHandler Properties.ParseEditValue, value
            End AddHandler
            RemoveHandler(value As ConvertEditValueEventHandler)
                RemoveHandler Properties.ParseEditValue, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ConvertEditValueEventArgs)
            End RaiseEvent
        End Event
        Public Custom Event FormatEditValue As ConvertEditValueEventHandler
            AddHandler(value As ConvertEditValueEventHandler)
                AddHandler Properties.FormatEditValue, value
            End AddHandler
            RemoveHandler(value As ConvertEditValueEventHandler)
                RemoveHandler Properties.FormatEditValue, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As ConvertEditValueEventArgs)
            End RaiseEvent
        End Event
        Public Custom Event CustomDisplayText As CustomDisplayTextEventHandler
            AddHandler(value As CustomDisplayTextEventHandler)
                AddHandler Properties.CustomDisplayText, value
            End AddHandler
            RemoveHandler(value As CustomDisplayTextEventHandler)
                RemoveHandler Properties.CustomDisplayText, value
            End RemoveHandler
            RaiseEvent(sender As Object, e As CustomDisplayTextEventArgs)
            End RaiseEvent
        End Event
        Public Event InvalidValue As InvalidValueExceptionEventHandler
        Protected Sub RaiseInvalidValue(e As InvalidValueExceptionEventArgs)
            RaiseEvent InvalidValue(Me, e)
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors.Repository
    ' Settings and events of an editor; shared by a standalone editor (Properties) or by a grid column's in-place editors.
    <DesignerCategory("Code")>
    Public Class RepositoryItem
        Inherits Component
        Implements ISupportInitialize
        Private fReadOnly As Boolean
        Private fNullText As String = ""
        Private initCount As Integer

        Public Sub New()
            AddHandler Appearance.Changed, Sub() OnPropertiesChanged()
        End Sub
        Public Event PropertiesChanged As EventHandler
        Protected Sub OnPropertiesChanged()
            OnPropertiesChangedCore()
            If initCount = 0 Then RaiseEvent PropertiesChanged(Me, EventArgs.Empty)
        End Sub
        ' Drops what an item caches from its settings.
        Protected Overridable Sub OnPropertiesChangedCore()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount -= 1 : OnPropertiesChanged()
        End Sub
        ''' <summary>
        ''' BeginUpdate only raises the same counter as BeginInit here. Until EndUpdate,
        ''' EditValueChanged and EditValueChanging are therefore dropped. In DevExpress, BeginUpdate
        ''' only batches property-change notifications.
        ''' </summary>
        Public Sub BeginUpdate()
            BeginInit()
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub

        Public Property Name As String
        Public Property Tag As Object
        Public Property OwnerEdit As BaseEdit
        Public Property [ReadOnly] As Boolean
            Get
                Return fReadOnly
            End Get
            Set(value As Boolean)
                fReadOnly = value : OnPropertiesChanged()
            End Set
        End Property
        Public Property NullText As String
            Get
                Return fNullText
            End Get
            Set(value As String)
                fNullText = value : OnPropertiesChanged()
            End Set
        End Property
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceDisabled As New AppearanceObject
        Public ReadOnly Property AppearanceFocused As New AppearanceObject
        Public ReadOnly Property AppearanceReadOnly As New AppearanceObject
        Public ReadOnly Property DisplayFormat As New FormatInfo
        Public ReadOnly Property EditFormat As New FormatInfo
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property AutoHeight As Boolean = True
        Public Property AllowFocused As Boolean = True
        Public Property AllowHtmlDraw As DefaultBoolean = DefaultBoolean.Default
        Public Property BorderStyle As BorderStyles
        Public Property AccessibleName As String
        ''' <summary>
        ''' ValidateOnEnterKey is only stored: Enter never validates the editor in this stub.
        ''' DevExpress validates on Enter when this is true.
        ''' </summary>
        Public Property ValidateOnEnterKey As Boolean
        ''' <summary>
        ''' The firing mode and delay are only stored, and EditValueChanged always fires at once
        ''' here. DevExpress's Buffered mode delays it by EditValueChangedDelay milliseconds.
        ''' </summary>
        Public Property EditValueChangedFiringMode As EditValueChangedFiringMode
        Public Property EditValueChangedDelay As Integer
        Public Property ExportMode As Integer
        Public Property AllowNullInput As DefaultBoolean = DefaultBoolean.Default

        ' The editor that shows this item: by name (RepositoryItemXxx -> Xxx or XxxEdit in DevExpress.XtraEditors).
        Public Overridable Function CreateEditor() As BaseEdit
            ' Here the editor type is found by class name in the item's assembly. The search walks
            ' the item's base types and falls back to TextEdit. For example,
            ' RepositoryItemButtonEdit tries DevExpress.XtraEditors.ButtonEdit, then
            ' ButtonEditEdit. DevExpress instead looks the editor up in its editor registration.
            Dim n = "DevExpress.XtraEditors." & Me.GetType().Name.Substring("RepositoryItem".Length)
            Dim t As Type = Nothing
            Dim tt = Me.GetType()
            While t Is Nothing AndAlso tt IsNot GetType(Object)
                n = "DevExpress.XtraEditors." & tt.Name.Substring("RepositoryItem".Length)
                t = If(tt.Assembly.GetType(n), tt.Assembly.GetType(n & "Edit"))
                tt = tt.BaseType
            End While
            Dim ed = CType(Activator.CreateInstance(If(t, GetType(TextEdit))), BaseEdit)
            ed.SetRepositoryItem(Me)
            Return ed
        End Function

        ' Text for a value as a display (grid cell, label...): DisplayFormat, NullText, CustomDisplayText.
        Public Overridable Function GetDisplayText(value As Object) As String
            Return GetDisplayText(Nothing, value)
        End Function
        Public Overridable Function GetDisplayText(sender As Object, value As Object) As String
            Dim fe As New ConvertEditValueEventArgs(value)
            RaiseEvent FormatEditValue(If(sender, OwnerEdit), fe)
            If fe.Handled Then value = fe.Value
            Dim s = FormatValue(value, DisplayFormat)
            Dim e As New CustomDisplayTextEventArgs(value, s)
            RaiseEvent CustomDisplayText(If(sender, OwnerEdit), e)
            Return e.DisplayText
        End Function
        Protected Overridable Function FormatValue(value As Object, fmt As FormatInfo) As String
            If value Is Nothing OrElse TypeOf value Is DBNull Then Return NullText
            Return fmt.GetDisplayText(value)
        End Function
        Public Overridable Sub Assign(item As RepositoryItem)
            ' Assign copies only the read-only state, NullText, Appearance and the two formats.
            ' The DevExpress Assign also copies the item's other settings, such as AutoHeight and
            ' BorderStyle.
            fReadOnly = item.ReadOnly : fNullText = item.NullText
            Appearance.Assign(item.Appearance)
            DisplayFormat.Assign(item.DisplayFormat) : EditFormat.Assign(item.EditFormat)
        End Sub

        Public Event EditValueChanged As EventHandler
        Public Event EditValueChanging As ChangingEventHandler
        Public Event ParseEditValue As ConvertEditValueEventHandler
        Public Event FormatEditValue As ConvertEditValueEventHandler
        Public Event CustomDisplayText As CustomDisplayTextEventHandler
        Public Event KeyDown As KeyEventHandler
        Public Event KeyPress As KeyPressEventHandler
        Public Event Click As EventHandler
        Public Event DoubleClick As EventHandler
        Public Event Validating As CancelEventHandler
        ' Nothing is raised while the item is being initialized (between BeginInit and EndInit).
        Public Sub RaiseEditValueChanged(sender As Object, e As EventArgs)
            If initCount = 0 Then RaiseEvent EditValueChanged(sender, e)
        End Sub
        Public Sub RaiseEditValueChanging(sender As Object, e As ChangingEventArgs)
            If initCount = 0 Then RaiseEvent EditValueChanging(sender, e)
        End Sub
        Public Function RaiseParseEditValue(sender As Object, e As ConvertEditValueEventArgs) As Boolean
            RaiseEvent ParseEditValue(sender, e)
            Return e.Handled
        End Function
        Public Sub RaiseKeyDown(sender As Object, e As KeyEventArgs)
            RaiseEvent KeyDown(sender, e)
        End Sub
        Public Sub RaiseKeyPress(sender As Object, e As KeyPressEventArgs)
            RaiseEvent KeyPress(sender, e)
        End Sub
        Public Sub RaiseClick(sender As Object, e As EventArgs)
            RaiseEvent Click(sender, e)
        End Sub
        Public Sub RaiseDoubleClick(sender As Object, e As EventArgs)
            RaiseEvent DoubleClick(sender, e)
        End Sub
        Public Sub RaiseValidating(sender As Object, e As CancelEventArgs)
            RaiseEvent Validating(sender, e)
        End Sub
    End Class
End Namespace
