' Stand-in for DevExpress.XtraEditors forms and plain controls (XtraForm, XtraUserControl, XtraMessageBox, SimpleButton, LabelControl, PanelControl, GroupControl).
Imports DevExpress.Utils
Imports DevExpress.XtraEditors.Controls

Namespace Global.DevExpress.XtraEditors
    Public Enum FormBorderEffect
        [Default]
        None
        Shadow
        Glow
    End Enum
    Public Enum LabelAutoSizeMode
        [Default]
        None
        Horizontal
        Vertical
    End Enum
    Public Enum ImageAlignToText
        None
        LeftTop
        LeftCenter
        LeftBottom
        RightTop
        RightCenter
        RightBottom
        TopLeft
        TopCenter
        TopRight
        BottomLeft
        BottomCenter
        BottomRight
    End Enum

    Public Class XtraForm
        Inherits Form
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property FormBorderEffect As FormBorderEffect
        Public Property AllowFormGlass As DefaultBoolean
        Public Property ShowMdiChildCaptionInParentTitle As Boolean
        Public Property HtmlText As String
        ' As on Windows, a centred form is no larger than the working area of its screen and starts inside it.
        Protected Overrides Sub OnLoad(e As EventArgs)
            MyBase.OnLoad(e)
            If IsMdiChild OrElse TopLevel = False OrElse WindowState <> FormWindowState.Normal OrElse (StartPosition <> FormStartPosition.CenterScreen AndAlso StartPosition <> FormStartPosition.CenterParent) Then Return
            Dim wa = Screen.FromControl(Me).WorkingArea
            Size = New Size(Math.Min(Width, wa.Width), Math.Min(Height, wa.Height))
            Location = New Point(Math.Max(wa.Left, Math.Min(Left, wa.Right - Width)), Math.Max(wa.Top, Math.Min(Top, wa.Bottom - Height)))
        End Sub
    End Class

    Public Class XtraUserControl
        Inherits UserControl
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
    End Class

    ' A MessageBox; when it closes, the control that had the focus gets it back (Mono leaves no control focused).
    Public NotInheritable Class XtraMessageBox
        Public Shared Property AllowCustomLookAndFeel As Boolean
        Public Shared Property AllowHtmlText As Boolean
        Public Shared Function Show(text As String, Optional caption As String = "", Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As MessageBoxIcon = MessageBoxIcon.None, Optional defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
            Return Show(CType(Nothing, IWin32Window), text, caption, buttons, icon, defaultButton)
        End Function
        Public Shared Function Show(text As String, caption As String, buttons As MessageBoxButtons, icon As MessageBoxIcon, allowHtmlText As DefaultBoolean) As DialogResult
            ' With DefaultBoolean.True this stub strips every tag and shows the bare text in a
            ' plain MessageBox, so "<b>Save</b> now" appears as "Save now". DevExpress instead
            ' renders the supported HTML tags as formatting.
            If allowHtmlText = DefaultBoolean.True AndAlso text IsNot Nothing Then text = System.Text.RegularExpressions.Regex.Replace(text, "<[^>]+>", "")
            Return Show(CType(Nothing, IWin32Window), text, caption, buttons, icon)
        End Function
        Public Shared Function Show(owner As IWin32Window, text As String, Optional caption As String = "", Optional buttons As MessageBoxButtons = MessageBoxButtons.OK, Optional icon As MessageBoxIcon = MessageBoxIcon.None, Optional defaultButton As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1) As DialogResult
            Dim had = Application.OpenForms.Cast(Of Form)().Select(Function(f) FocusedIn(f)).FirstOrDefault(Function(c) c IsNot Nothing)
            Dim af = If(had?.FindForm(), Form.ActiveForm)
            Dim r = MessageBox.Show(owner, text, caption, buttons, icon, defaultButton)
            If had IsNot Nothing AndAlso Not had.IsDisposed AndAlso had.CanFocus AndAlso Not had.Focused Then
                had.Focus()
            ElseIf af IsNot Nothing AndAlso Not af.IsDisposed AndAlso af.Visible Then
                af.Activate()
            End If
            Return r
        End Function
        Private Shared Function FocusedIn(c As Control) As Control
            If c.Focused Then Return c
            For Each k As Control In c.Controls
                Dim f = FocusedIn(k)
                If f IsNot Nothing Then Return f
            Next
            Return Nothing
        End Function
    End Class

    Public Class SimpleButton
        Inherits Button
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property StyleController As Object
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String
        Public Property ButtonStyle As BorderStyles
        Public Property AllowHtmlDraw As DefaultBoolean
        ' Clicks also when the button cannot take the focus (AllowFocus = False), as DevExpress does.
        Public Shadows Sub PerformClick()
            If Enabled Then OnClick(EventArgs.Empty)
        End Sub
        Public Property AllowFocus As Boolean
            Get
                Return GetStyle(ControlStyles.Selectable)
            End Get
            Set(value As Boolean)
                SetStyle(ControlStyles.Selectable, value)
            End Set
        End Property
        Private fLoc As ImageLocation
        Public Property ImageLocation As ImageLocation
            Get
                Return fLoc
            End Get
            Set(value As ImageLocation)
                fLoc = value
                Select Case value
                    Case ImageLocation.TopCenter : TextImageRelation = TextImageRelation.ImageAboveText
                    Case ImageLocation.MiddleLeft : TextImageRelation = TextImageRelation.ImageBeforeText
                    Case ImageLocation.MiddleRight : TextImageRelation = TextImageRelation.TextBeforeImage
                    Case ImageLocation.BottomCenter : TextImageRelation = TextImageRelation.TextAboveImage
                    Case Else : TextImageRelation = TextImageRelation.Overlay
                End Select
            End Set
        End Property
        Public Function CalcBestSize() As Size
            Return GetPreferredSize(Size.Empty)
        End Function
    End Class

    Public Class CheckButton
        Inherits SimpleButton
        Private fChecked As Boolean
        Public Event CheckedChanged As EventHandler
        Public Property GroupIndex As Integer = -1
        Public Property AllowAllUnchecked As Boolean
        Public Property Checked As Boolean
            Get
                Return fChecked
            End Get
            Set(value As Boolean)
                If fChecked = value Then Return
                fChecked = value
                FlatStyle = If(value, FlatStyle.Flat, FlatStyle.Standard)
                If value AndAlso GroupIndex >= 0 AndAlso Parent IsNot Nothing Then
                    For Each b In Parent.Controls.OfType(Of CheckButton)().Where(Function(x) x IsNot Me AndAlso x.GroupIndex = GroupIndex)
                        b.Checked = False
                    Next
                End If
                RaiseEvent CheckedChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Protected Overrides Sub OnClick(e As EventArgs)
            If Not Checked OrElse GroupIndex < 0 OrElse AllowAllUnchecked Then Checked = Not Checked
            MyBase.OnClick(e)
        End Sub
    End Class

    ' A button with a drop-down menu (DropDownControl: a ContextMenuStrip, or anything with ShowPopup(Point)).
    Public Class DropDownButton
        Inherits SimpleButton
        Public Property DropDownControl As Object
        Public Property ActAsDropDown As Boolean
        Public Property DropDownArrowStyle As Integer
        Public Event ArrowButtonClick As EventHandler
        Protected Overrides Sub OnClick(e As EventArgs)
            If ActAsDropDown Then ShowDropDown() Else MyBase.OnClick(e)
        End Sub
        Public Sub ShowDropDown()
            RaiseEvent ArrowButtonClick(Me, EventArgs.Empty)
            Dim p = New Point(0, Height)
            If TypeOf DropDownControl Is ContextMenuStrip Then
                CType(DropDownControl, ContextMenuStrip).Show(Me, p)
            ElseIf DropDownControl IsNot Nothing Then
                Try
                    DropDownControl.ShowPopup(PointToScreen(p))
                Catch ex As MissingMemberException
                End Try
            End If
        End Sub
    End Class

    Public Class LabelControl
        Inherits Label
        Private fMode As LabelAutoSizeMode
        Public Sub New()
            AddHandler Appearance.Changed, Sub()
                                               Appearance.ApplyTo(Me)
                                               If Appearance.Image IsNot Nothing Then Image = Appearance.Image
                                               TextAlign = Appearance.TextOptions.ToContentAlignment()
                                           End Sub
            AutoSize = True
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        Public Property StyleController As Object
        Public Property AllowHtmlString As Boolean
        Public Property AllowHtmlTextInToolTip As DefaultBoolean
        ''' <summary>
        ''' In this stub LineVisible is only stored, and no line is drawn from it. In DevExpress,
        ''' setting it draws a line alongside the label's text.
        ''' </summary>
        Public Property LineVisible As Boolean
        Public Property ShowLineShadow As Boolean
        Public Property IndentBetweenImageAndText As Integer
        Public Property ImageAlignToText As ImageAlignToText
        Public Shadows Property BorderStyle As BorderStyles
        Public Property SuperTip As SuperToolTip
        Public Property ToolTip As String
        Public Property AutoSizeMode As LabelAutoSizeMode
            Get
                Return fMode
            End Get
            Set(value As LabelAutoSizeMode)
                ' Here Vertical turns AutoSize off, so the label keeps a fixed size. In
                ' DevExpress, Vertical keeps the width, wraps the text and grows the height to
                ' fit.
                fMode = value
                AutoSize = value <> LabelAutoSizeMode.None AndAlso value <> LabelAutoSizeMode.Vertical
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                ' In this stub, tags are removed from the stored text when AllowHtmlString is
                ' True. DevExpress keeps the markup and renders it as formatting. Setting
                ' AllowHtmlString after the text has no effect here, because the text was already
                ' stored unchanged.
                MyBase.Text = If(AllowHtmlString AndAlso value IsNot Nothing, System.Text.RegularExpressions.Regex.Replace(value, "<[^>]+>", ""), value)
            End Set
        End Property
    End Class

    Public Class PanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' In this stub the value is only stored; it shadows Panel.BorderStyle, so no border is
        ''' drawn from it. In DevExpress it sets the border the panel paints.
        ''' </summary>
        Public Shadows Property BorderStyle As BorderStyles
        Public Property ContentImage As Image
        Public Property ContentImageAlignment As ContentAlignment
    End Class

    Public Class GroupControl
        Inherits GroupBox
        Public Sub New()
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property LookAndFeel As New DevExpress.LookAndFeel.UserLookAndFeel
        ''' <summary>
        ''' Here the value is only stored, and the GroupBox caption is drawn whatever it holds. In
        ''' DevExpress, False hides the caption.
        ''' </summary>
        Public Property ShowCaption As Boolean = True
        Public Property CaptionLocation As Locations
        Public Property BorderStyle As BorderStyles
    End Class
End Namespace
