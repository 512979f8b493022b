' Stand-in for DevExpress.XtraBars.Alerter (AlertControl and its small alert window).
Imports System.Text.RegularExpressions

Namespace DevExpress.XtraBars.Alerter
    Public Enum AlertFormLocation
        TopLeft
        TopRight
        BottomLeft
        BottomRight
    End Enum

    Public Class AlertInfo
        Public Sub New(caption As String, text As String)
            Me.Caption = caption : Me.Text = text
        End Sub
        Public Sub New(caption As String, text As String, image As Image)
            Me.New(caption, text) : Me.Image = image
        End Sub
        Public Property Caption As String
        Public Property Text As String
        Public Property Image As Image
    End Class

    Public Class AlertButton
        Friend Check As CheckBox
        Public ReadOnly Property Down As Boolean
            Get
                Return Check IsNot Nothing AndAlso Check.Checked
            End Get
        End Property
        Public Sub SetDown(down As Boolean)
            If Check IsNot Nothing Then Check.Checked = down
        End Sub
    End Class

    Public Class AlertButtons
        Public ReadOnly Property PinButton As New AlertButton
    End Class

    ' The alert window: caption, text and image, a pin check and a close button; it closes by itself after the delay unless pinned.
    <DesignerCategory("Code")>
    Public Class AlertForm
        Inherits Form
        Private ReadOnly closeTimer As New Timer
        Public ReadOnly Property Info As AlertInfo
        Public ReadOnly Property Buttons As New AlertButtons
        Friend Sub New(owner As AlertControl, info As AlertInfo)
            Me.Info = info
            FormBorderStyle = FormBorderStyle.FixedToolWindow
            ShowInTaskbar = False : TopMost = True : StartPosition = FormStartPosition.Manual
            Size = New Size(owner.FormWidth, 130) : Text = If(info.Caption, "")
            Dim msg = If(info.Text, "")
            ' With AllowHtmlText the tags are only stripped, and each <br> becomes a line break,
            ' so no formatting shows; DevExpress draws supported tags such as bold, italic or
            ' colour instead.
            If owner.AllowHtmlText Then msg = Regex.Replace(Regex.Replace(msg, "<br\s*/?>", vbCrLf, RegexOptions.IgnoreCase), "<[^>]+>", "")
            Dim pic As New PictureBox With {.Image = info.Image, .Dock = DockStyle.Left, .Width = If(info.Image Is Nothing, 0, 64), .SizeMode = PictureBoxSizeMode.Zoom}
            Dim cap As New Label With {.Text = info.Caption, .Dock = DockStyle.Top, .Font = New Font(Font, FontStyle.Bold), .Height = 20}
            Dim body As New Label With {.Name = "text", .Text = msg, .Dock = DockStyle.Fill}
            Dim bar As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 28, .FlowDirection = FlowDirection.RightToLeft}
            Dim close As New Button With {.Text = "X", .Width = 28}
            Dim pin As New CheckBox With {.Text = "Pin", .AutoSize = True}
            Buttons.PinButton.Check = pin
            AddHandler close.Click, Sub() Me.Close()
            AddHandler pin.CheckedChanged, Sub() closeTimer.Enabled = Not pin.Checked
            bar.Controls.AddRange(New Control() {close, pin})
            Controls.AddRange(New Control() {body, cap, pic, bar})
            closeTimer.Interval = Math.Max(1, owner.AutoFormDelay)
            AddHandler closeTimer.Tick, Sub() If Not pin.Checked Then Me.Close()
        End Sub
        Protected Overrides Sub OnShown(e As EventArgs)
            MyBase.OnShown(e)
            closeTimer.Enabled = Not Buttons.PinButton.Down
        End Sub
        Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
            closeTimer.Dispose()
            MyBase.OnFormClosed(e)
        End Sub
    End Class

    Public Class AlertFormLoadEventArgs
        Inherits EventArgs
        Public Sub New(form As AlertForm)
            AlertForm = form
        End Sub
        Public ReadOnly Property AlertForm As AlertForm
        Public ReadOnly Property Buttons As AlertButtons
            Get
                Return AlertForm.Buttons
            End Get
        End Property
    End Class

    <DesignerCategory("Code")>
    Public Class AlertControl
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Event FormLoad(sender As Object, e As AlertFormLoadEventArgs)
        Public Property AllowHtmlText As Boolean
        Public Property AutoFormDelay As Integer = 7000
        Public Property FormLocation As AlertFormLocation = AlertFormLocation.BottomRight
        Public Property FormWidth As Integer = 320
        Public ReadOnly Property AlertFormList As New List(Of AlertForm)

        Public Sub Show(owner As Form, caption As String, text As String)
            Show(owner, New AlertInfo(caption, text))
        End Sub
        Public Sub Show(owner As Form, caption As String, text As String, image As Image)
            Show(owner, New AlertInfo(caption, text, image))
        End Sub
        Public Sub Show(owner As Form, info As AlertInfo)
            Dim f As New AlertForm(Me, info)
            RaiseEvent FormLoad(Me, New AlertFormLoadEventArgs(f))
            Dim wa = If(owner IsNot Nothing, Screen.FromControl(owner), Screen.PrimaryScreen).WorkingArea
            Dim stack = AlertFormList.Count * (f.Height + 4)
            Dim x = If(FormLocation = AlertFormLocation.TopLeft OrElse FormLocation = AlertFormLocation.BottomLeft, wa.Left, wa.Right - f.Width)
            Dim y = If(FormLocation = AlertFormLocation.TopLeft OrElse FormLocation = AlertFormLocation.TopRight, wa.Top + stack, wa.Bottom - f.Height - stack)
            f.Location = New Point(x, y)
            AlertFormList.Add(f)
            AddHandler f.FormClosed, Sub() AlertFormList.Remove(f)
            ' The window appears at once with no showing animation, unlike DevExpress alert
            ' windows, which play a showing effect.
            f.Show()
        End Sub
    End Class
End Namespace
