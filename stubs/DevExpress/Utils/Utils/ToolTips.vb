' Stand-in for DevExpress.Utils (super tooltips, flyout panel, resource icon helper).
Namespace Global.DevExpress.Utils
    Public MustInherit Class BaseToolTipItem
        Public Property Text As String = ""
        Public Property LeftIndent As Integer
        Public Property Image As Image
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public ReadOnly Property Appearance As New AppearanceObject
    End Class
    Public Class ToolTipItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipTitleItem
        Inherits BaseToolTipItem
    End Class
    Public Class ToolTipSeparatorItem
        Inherits BaseToolTipItem
    End Class

    Public Class SuperToolTip
        Public ReadOnly Property Items As New List(Of BaseToolTipItem)
        Public Property AllowHtmlText As DefaultBoolean = DefaultBoolean.Default
        Public Property MaxWidth As Integer
        ' The plain text of the tip (title and lines), used for the WinForms ToolTip.
        Public Overrides Function ToString() As String
            Return String.Join(Environment.NewLine, Items.Where(Function(i) Not String.IsNullOrEmpty(i.Text)).Select(Function(i) System.Text.RegularExpressions.Regex.Replace(i.Text, "<[^>]+>", "")))
        End Function
    End Class

    Public Class ToolTipController
        Inherits Component
        Private ReadOnly tip As New ToolTip
        ''' <summary>
        ''' AllowHtmlText, Rounded and ShowBeak are only stored here. The wrapped WinForms ToolTip
        ''' always shows plain text in its ordinary rectangular window, whereas the DevExpress
        ''' controller applies all three when it draws a tip.
        ''' </summary>
        Public Property AllowHtmlText As Boolean
        Public Property Rounded As Boolean
        Public Property ShowBeak As Boolean
        Public Property AutoPopDelay As Integer
            Get
                Return tip.AutoPopDelay
            End Get
            Set(value As Integer)
                tip.AutoPopDelay = value
            End Set
        End Property
        Public Property InitialDelay As Integer
            Get
                Return tip.InitialDelay
            End Get
            Set(value As Integer)
                tip.InitialDelay = value
            End Set
        End Property
        Public Shared ReadOnly Property DefaultController As New ToolTipController
        Public Sub SetToolTip(c As Control, text As String)
            tip.SetToolTip(c, text)
        End Sub
        Public Sub SetSuperTip(c As Control, st As SuperToolTip)
            ' A super tip reaches the WinForms ToolTip as one plain string, so its title styling,
            ' images, separators and indents are lost. DevExpress instead renders each item.
            tip.SetToolTip(c, If(st Is Nothing, Nothing, st.ToString()))
        End Sub
    End Class

    Public Class FlyoutPanelOptions
        Public Property CloseOnOuterClick As Boolean
        Public Property AnchorType As Integer
    End Class
    Public Class FlyoutPanelButtonOptions
        Public Property ButtonPanelContentAlignment As ContentAlignment
        Public Property ShowButtonPanel As Boolean
        Public ReadOnly Property Buttons As New List(Of DevExpress.XtraEditors.ButtonPanel.IBaseButton)
    End Class
    Public Class PeekFormButton
        Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton
        Public Property Caption As String Implements DevExpress.XtraEditors.ButtonPanel.IBaseButton.Caption
    End Class

    ' A panel that pops up in a borderless window next to its owner control; with CloseOnOuterClick a mouse
    ' button pressed outside that window closes it.
    Public Class FlyoutPanel
        Inherits Panel
        Implements ISupportInitialize, IMessageFilter
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Private popup As Form
        Public Property OwnerControl As Control
        Public ReadOnly Property Options As New FlyoutPanelOptions
        Public ReadOnly Property OptionsButtonPanel As New FlyoutPanelButtonOptions
        Public Sub New()
            Visible = False
        End Sub
        Public ReadOnly Property IsPopupOpen As Boolean
            Get
                Return popup IsNot Nothing AndAlso popup.Visible
            End Get
        End Property
        ''' <summary>
        ''' No beak form is built here. The immediate argument is ignored, and the same borderless
        ''' popup as ShowPopup appears, whereas DevExpress shows the panel in a form with a beak
        ''' pointing at its owner.
        ''' </summary>
        Public Sub ShowBeakForm(Optional immediate As Boolean = False)
            ShowPopup()
        End Sub
        Public Sub ShowPopup(Optional immediate As Boolean = False)
            If popup Is Nothing Then
                popup = New Form With {.FormBorderStyle = FormBorderStyle.None, .ShowInTaskbar = False, .StartPosition = FormStartPosition.Manual}
            End If
            If Options.CloseOnOuterClick AndAlso Not IsPopupOpen Then Application.AddMessageFilter(Me)
            popup.ClientSize = Size
            Parent?.Controls.Remove(Me)
            popup.Controls.Add(Me)
            Dock = DockStyle.Fill
            Visible = True
            If OwnerControl IsNot Nothing AndAlso OwnerControl.IsHandleCreated Then
                ' Under its owner, inside the screen's working area: right-aligned with the owner (or above it) where it would not fit.
                Dim o = OwnerControl.RectangleToScreen(OwnerControl.ClientRectangle), wa = Screen.FromControl(OwnerControl).WorkingArea
                Dim x = If(o.Left + popup.Width > wa.Right, o.Right - popup.Width, o.Left), y = If(o.Bottom + popup.Height > wa.Bottom, o.Top - popup.Height, o.Bottom)
                popup.Location = New Point(Math.Max(wa.Left, Math.Min(x, wa.Right - popup.Width)), Math.Max(wa.Top, Math.Min(y, wa.Bottom - popup.Height)))
            End If
            popup.Show(OwnerControl?.FindForm())
        End Sub
        Public Sub HideBeakForm(Optional immediate As Boolean = False)
            HidePopup()
        End Sub
        Public Sub HidePopup(Optional immediate As Boolean = False)
            Application.RemoveMessageFilter(Me)
            If popup IsNot Nothing Then popup.Hide()
        End Sub
        Private Function PreFilterMessage(ByRef m As Message) As Boolean Implements IMessageFilter.PreFilterMessage
            Dim target = Control.FromChildHandle(m.HWnd)
            If (m.Msg = &H201 OrElse m.Msg = &H204 OrElse m.Msg = &H207) AndAlso Not (target Is popup OrElse popup.Contains(target)) Then HidePopup()
            Return False
        End Function
    End Class
    Public Class FlyoutPanelControl
        Inherits Panel
        Implements ISupportInitialize
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Property FlyoutPanel As FlyoutPanel
    End Class

    Public NotInheritable Class ResourceImageHelper
        Public Shared Function CreateIconFromResourcesEx(name As String, asm As Reflection.Assembly) As Icon
            Dim resName = asm.GetManifestResourceNames().FirstOrDefault(Function(n) n = name OrElse n.EndsWith("." & name))
            If resName Is Nothing Then Return Nothing
            Try
                Using s = asm.GetManifestResourceStream(resName)
                    Return New Icon(s)
                End Using
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
        Public Shared Function CreateImageFromResources(name As String, asm As Reflection.Assembly) As Image
            Dim resName = asm.GetManifestResourceNames().FirstOrDefault(Function(n) n = name OrElse n.EndsWith("." & name))
            If resName Is Nothing Then Return Nothing
            Using s = asm.GetManifestResourceStream(resName)
                Return New Bitmap(Image.FromStream(s))
            End Using
        End Function
    End Class
End Namespace
Namespace Global.DevExpress.XtraEditors.ButtonPanel
    Public Interface IBaseButton
        Property Caption As String
    End Interface
End Namespace
