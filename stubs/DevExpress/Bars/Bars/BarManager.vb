' Stand-in for DevExpress.XtraBars.BarManager, Bar, BarDockControl and PopupControlContainer: bars become WinForms ToolStrips.
Namespace DevExpress.XtraBars
    Public Enum BarDockStyle
        None
        Left
        Top
        Right
        Bottom
        Standalone
    End Enum
    <Flags>
    Public Enum BarCanDockStyle
        None = 0
        Floating = 1
        Left = 2
        Top = 4
        Right = 8
        Bottom = 16
        Standalone = 32
        All = 63
    End Enum

    Public Class BarOptions
        Public Property AllowQuickCustomization As Boolean = True
        Public Property DrawDragBorder As Boolean = True
        Public Property UseWholeRow As Boolean
    End Class

    ' A bar: its links are shown in a ToolStrip (StatusStrip for the status bar, MenuStrip for the main menu).
    Public Class Bar
        Implements IDisposable
        Public Sub New()
            AddHandler ItemLinks.Changed, Sub() Rebuild()
        End Sub
        Public Sub New(manager As BarManager)
            Me.New()
            Me.Manager = manager
            If manager IsNot Nothing Then manager.Bars.Add(Me)
        End Sub
        Public Sub New(manager As BarManager, name As String)
            Me.New(manager)
            BarName = name : Text = name
        End Sub
        Public Property Manager As BarManager
        Public Property BarName As String
        Public Property Text As String
        Public Property DockCol As Integer
        Public Property DockRow As Integer
        Public Property DockStyle As BarDockStyle = BarDockStyle.Top
        Public Property CanDockStyle As BarCanDockStyle = BarCanDockStyle.All
        Public Property StandaloneBarDockControl As Control
        Public ReadOnly Property OptionsBar As New BarOptions
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Friend Strip As ToolStrip
        Private fVisible As Boolean = True
        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value
                If Strip IsNot Nothing Then Strip.Visible = value
            End Set
        End Property
        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function
        Public Sub AddItems(items As BarItem())
            ItemLinks.AddRange(items)
        End Sub
        Public Sub Dispose() Implements IDisposable.Dispose
            Strip?.Dispose() : Strip = Nothing
        End Sub
        Friend Sub Rebuild()
            If Strip Is Nothing Then Return
            Strip.Items.Clear()
            ItemLinks.FillStrip(Strip.Items)
        End Sub
        ' Creates the strip once and places it in the manager's dock control for its side (or on the form).
        Friend Sub Build(m As BarManager)
            Manager = m
            If LinksPersistInfo.Count > 0 AndAlso ItemLinks.Count = 0 Then ItemLinks.AddPersistInfo(LinksPersistInfo)
            If Strip Is Nothing Then
                If m.StatusBar Is Me Then
                    Strip = New StatusStrip With {.SizingGrip = False}
                ElseIf m.MainMenu Is Me Then
                    Strip = New MenuStrip
                Else
                    Strip = New ToolStrip With {.GripStyle = ToolStripGripStyle.Hidden}
                End If
                Strip.Text = Text : Strip.Visible = fVisible
            End If
            Rebuild()
            Dim wf = Windows.Forms.DockStyle.Top
            ' A bar docked None floats in DevExpress, but this stub docks it at the top like a Top
            ' bar.
            Select Case DockStyle
                Case BarDockStyle.Bottom : wf = Windows.Forms.DockStyle.Bottom
                Case BarDockStyle.Left : wf = Windows.Forms.DockStyle.Left
                Case BarDockStyle.Right : wf = Windows.Forms.DockStyle.Right
            End Select
            Dim host As Control = m.DockControls.FirstOrDefault(Function(d) d.Dock = wf)
            If DockStyle = BarDockStyle.Standalone AndAlso StandaloneBarDockControl IsNot Nothing Then host = StandaloneBarDockControl
            If host IsNot Nothing Then
                Strip.Dock = Windows.Forms.DockStyle.Fill
                If Strip.Parent IsNot host Then host.Controls.Add(Strip)
                If wf = Windows.Forms.DockStyle.Top OrElse wf = Windows.Forms.DockStyle.Bottom Then
                    host.Height = Math.Max(host.Height, Strip.PreferredSize.Height)
                Else
                    host.Width = Math.Max(host.Width, Strip.PreferredSize.Width)
                End If
            ElseIf m.Form IsNot Nothing Then
                Strip.Dock = wf
                If Strip.Parent IsNot m.Form Then m.Form.Controls.Add(Strip)
            End If
        End Sub
    End Class

    Public Class Bars
        Inherits List(Of Bar)
        Public Overloads Function Item(name As String) As Bar
            Return Me.FirstOrDefault(Function(b) b.BarName = name)
        End Function
    End Class

    <DesignerCategory("Code")>
    Public Class BarDockControl
        Inherits Panel
        Public Property Manager As BarManager
    End Class

    Public Class StandaloneBarDockControl
        Inherits BarDockControl
    End Class

    <DesignerCategory("Code")>
    Public Class BarManager
        Inherits Component
        Implements ISupportInitialize
        Private initCount As Integer
        Private fForm As Control
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)
        Public ReadOnly Property Bars As New Bars
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property DockControls As New List(Of BarDockControl)
        Public Property MaxItemId As Integer
        Public Property StatusBar As Bar
        Public Property MainMenu As Bar
        Public Property DockManager As Object
        ''' <summary>
        ''' Images is only stored in this stub and no item reads an index from it, so an item shows
        ''' only its Glyph; in DevExpress an item's ImageIndex picks its picture from this
        ''' collection.
        ''' </summary>
        Public Property Images As Object
        Public Property Form As Control
            Get
                Return fForm
            End Get
            Set(value As Control)
                fForm = value
                If initCount = 0 Then Build()
            End Set
        End Property
        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount -= 1
            If initCount = 0 Then Build()
        End Sub
        Public Sub BeginUpdate()
            BeginInit()
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub
        Private Sub Build()
            For Each i In Items : i.Manager = Me : Next
            For Each d In DockControls : d.Manager = Me : Next
            If fForm Is Nothing Then Return
            For Each b In Bars : b.Build(Me) : Next
        End Sub
    End Class

    ' A panel shown as a drop-down (ShowPopup) and hidden again (HidePopup).
    <DesignerCategory("Code")>
    Public Class PopupControlContainer
        Inherits Panel
        Implements ISupportInitialize
        Private dropDown As ToolStripDropDown
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
        End Sub
        Public Event Popup As EventHandler
        Public Event CloseUp As EventHandler
        Public Property Manager As BarManager
        Public Shadows Property BorderStyle As DevExpress.XtraEditors.Controls.BorderStyles
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub ShowPopup(p As Point)
            If dropDown Is Nothing Then
                dropDown = New ToolStripDropDown With {.Padding = Padding.Empty}
                AddHandler dropDown.Closed, Sub() RaiseEvent CloseUp(Me, EventArgs.Empty)
                Dim sz = Size
                Visible = True
                dropDown.Items.Add(New ToolStripControlHost(Me) With {.AutoSize = False, .Size = sz, .Margin = Padding.Empty})
            End If
            Visible = True
            RaiseEvent Popup(Me, EventArgs.Empty)
            dropDown.Show(p)
        End Sub
        Public Sub ShowPopup(manager As BarManager, p As Point)
            ShowPopup(p)
        End Sub
        Public Sub HidePopup()
            dropDown?.Close()
        End Sub
    End Class
End Namespace
