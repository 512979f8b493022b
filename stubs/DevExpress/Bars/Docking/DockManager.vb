' Stand-in for DevExpress.XtraBars.Docking (DockManager, DockPanel, ControlContainer): panels docked on the form, tabbed containers with a tab strip.
Namespace DevExpress.XtraBars.Docking
    Public Enum DockingStyle
        Float
        Top
        Bottom
        Left
        Right
        Fill
    End Enum

    <DesignerCategory("Code")>
    Public Class ControlContainer
        Inherits Panel
    End Class

    ' A docked panel with a caption; a Tabbed panel shows one child panel at a time, picked from a tab strip.
    <DesignerCategory("Code")>
    Public Class DockPanel
        Inherits Panel
        Private ReadOnly header As New Label With {.Dock = DockStyle.Top, .Height = 20, .TextAlign = ContentAlignment.MiddleLeft}
        Private tabs As ToolStrip
        Private fActive As DockPanel
        Private fTabbed As Boolean
        Private fDock As DockingStyle = DockingStyle.Float
        Public Sub New()
            Controls.Add(header)
        End Sub
        Public Sub New(manager As DockManager)
            Me.New() : Me.DockManager = manager
        End Sub
        Public Property DockManager As DockManager
        Public Property ID As Guid
        Public Property OriginalSize As Size
        Public Property FloatVertical As Boolean
        Public ReadOnly Property Appearance As New DevExpress.Utils.AppearanceObject
        Public ReadOnly Property Panels As DockPanel()
            Get
                Return Controls.OfType(Of DockPanel).ToArray()
            End Get
        End Property
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value : header.Text = value : RefreshTabs()
            End Set
        End Property
        Public Shadows Property Dock As DockingStyle
            Get
                Return fDock
            End Get
            Set(value As DockingStyle)
                fDock = value
                ' Float maps to DockStyle.None in this stub, so the panel stays inside its parent
                ' at its own bounds, whereas DevExpress shows a floating panel in a separate float
                ' window.
                Dim map = {DockStyle.None, DockStyle.Top, DockStyle.Bottom, DockStyle.Left, DockStyle.Right, DockStyle.Fill}
                MyBase.Dock = map(value)
                If value = DockingStyle.Fill Then BringToFront()
            End Set
        End Property
        Public Property Tabbed As Boolean
            Get
                Return fTabbed
            End Get
            Set(value As Boolean)
                fTabbed = value : RefreshTabs()
            End Set
        End Property
        Public Property ActiveChild As DockPanel
            Get
                Return fActive
            End Get
            Set(value As DockPanel)
                fActive = value : RefreshTabs()
            End Set
        End Property
        Public Shadows Sub Show()
            Dim p = TryCast(Parent, DockPanel)
            If p IsNot Nothing AndAlso p.Tabbed Then p.ActiveChild = Me
            Visible = True
        End Sub
        Public Shadows Sub Hide()
            Visible = False
        End Sub
        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            If TypeOf e.Control Is ControlContainer Then e.Control.Dock = DockStyle.Fill : e.Control.BringToFront()
            If TypeOf e.Control Is DockPanel Then header.Visible = False : RefreshTabs()
        End Sub
        ' A container of panels: a tab strip when tabbed (only the active child shows), else the panels as they dock.
        Private Sub RefreshTabs()
            Dim kids = Panels
            If kids.Length = 0 Then Return
            If Not fTabbed Then
                If tabs IsNot Nothing Then tabs.Visible = False
                Return
            End If
            If tabs Is Nothing Then
                tabs = New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
                Controls.Add(tabs)
            End If
            If fActive Is Nothing OrElse Not kids.Contains(fActive) Then fActive = kids(0)
            tabs.Visible = True
            tabs.Items.Clear()
            For Each k In kids
                Dim kk = k
                Dim b As New ToolStripButton(k.Text) With {.Checked = k Is fActive}
                AddHandler b.Click, Sub() ActiveChild = kk
                tabs.Items.Add(b)
                k.Visible = k Is fActive
                If k Is fActive Then k.BringToFront()
            Next
        End Sub
    End Class

    Public Class DockPanelCollection
        Inherits List(Of DockPanel)
    End Class

    <DesignerCategory("Code")>
    Public Class DockManager
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property Form As ContainerControl
        Public Property MenuManager As Object
        Public ReadOnly Property RootPanels As New DockPanelCollection
        Public ReadOnly Property TopZIndexControls As New List(Of String)
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        ' Root panels the designer did not put on the form are added to it.
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            For Each p In RootPanels
                p.DockManager = Me
                If p.Parent Is Nothing AndAlso Form IsNot Nothing Then Form.Controls.Add(p)
            Next
        End Sub
    End Class
End Namespace
