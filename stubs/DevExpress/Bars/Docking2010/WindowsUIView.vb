' Stand-in for DevExpress.XtraBars.Docking2010.Views.WindowsUI (the tile menu): WindowsUIView shows the active container as a header
' (Back button, caption, subtitle, container buttons) over either its tiles as buttons or its document's control.
Imports System.Collections.ObjectModel
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraBars.Docking2010.Views.WindowsUI
    Public Enum NavigationMode
        [New]
        Back
        Refresh
    End Enum

    Public Interface IContentContainer
        Property Name As String
        Property Caption As String
        Property Subtitle As String
        Property Parent As IContentContainer
        ReadOnly Property Buttons As ContentContainerButtons
    End Interface

    Public Class ContentContainerButtons
        Inherits Collection(Of IBaseButton)
        Public Sub AddRange(buttons As IEnumerable(Of IBaseButton))
            For Each b In buttons : Add(b) : Next
        End Sub
    End Class

    Public Class ContentContainerCollection
        Inherits Collection(Of IContentContainer)
        Public Sub AddRange(items As IEnumerable(Of IContentContainer))
            For Each c In items : Add(c) : Next
        End Sub
    End Class

    Public Class BaseTileCollection
        Inherits Collection(Of BaseTile)
        Friend Event Changed As EventHandler
        Public Sub AddRange(tiles As IEnumerable(Of BaseTile))
            For Each t In tiles.ToList() : Items.Add(t) : Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Public Sub RemoveRange(tiles As IEnumerable(Of BaseTile))
            For Each t In tiles.ToList() : Items.Remove(t) : Next
            RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseTile)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class TileClickEventArgs
        Inherits EventArgs
        Public Sub New(tile As BaseTile)
            Me.Tile = tile
        End Sub
        Public ReadOnly Property Tile As BaseTile
        Public Property Handled As Boolean
    End Class

    Public Class ContentContainerEventArgs
        Inherits EventArgs
        Public Sub New(container As IContentContainer)
            ContentContainer = container
        End Sub
        Public ReadOnly Property ContentContainer As IContentContainer
    End Class

    Public Class NavigationEventArgs
        Inherits EventArgs
        Public Sub New(source As IContentContainer, target As IContentContainer, document As Document, mode As NavigationMode)
            Me.Source = source : Me.Target = target : Me.Document = document : Me.NavigationMode = mode
        End Sub
        Public ReadOnly Property Source As IContentContainer
        Public ReadOnly Property Target As IContentContainer
        Public ReadOnly Property Document As Document
        Public ReadOnly Property NavigationMode As NavigationMode
    End Class

    Public Class Document
        Inherits BaseDocument
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Friend DetailPage As Page
    End Class

    Public Class ContentContainerProperties
        Public Property HeaderOffset As Integer
        Public Property ItemSize As Integer = 120
    End Class

    ' Base of pages and tile containers: name, captions, parent for Back, header buttons.
    <DesignerCategory("Code")>
    Public MustInherit Class BaseContentContainer
        Inherits Component
        Implements IContentContainer, ISupportInitialize
        Private fCaption As String, fSubtitle As String
        Private updateCount As Integer
        Friend View As WindowsUIView
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Event ButtonClick(sender As Object, e As ButtonEventArgs)
        Public Property Name As String Implements IContentContainer.Name
        Public Property Parent As IContentContainer Implements IContentContainer.Parent
        Public ReadOnly Property Buttons As New ContentContainerButtons Implements IContentContainer.Buttons
        Public ReadOnly Property Properties As New ContentContainerProperties
        Public Property Tag As Object
        Public Property Caption As String Implements IContentContainer.Caption
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : OnChanged()
            End Set
        End Property
        Public Property Subtitle As String Implements IContentContainer.Subtitle
            Get
                Return fSubtitle
            End Get
            Set(value As String)
                fSubtitle = value : OnChanged()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub BeginUpdate()
            updateCount += 1
        End Sub
        Public Sub EndUpdate()
            updateCount = Math.Max(0, updateCount - 1) : OnChanged()
        End Sub
        Protected Sub OnChanged()
            If updateCount = 0 Then View?.RefreshIfActive(Me)
        End Sub
        Friend Sub RaiseButtonClick(b As IBaseButton)
            RaiseEvent ButtonClick(Me, New ButtonEventArgs(b))
        End Sub
        Friend MustOverride Function CreateContent(view As WindowsUIView) As Control
        Public Overrides Function ToString() As String
            Return If(Caption, Name)
        End Function
    End Class

    ' A container showing one document's control.
    Public Class Page
        Inherits BaseContentContainer
        Private fDoc As Document
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
        Public Property Document As Document
            Get
                Return fDoc
            End Get
            Set(value As Document)
                fDoc = value : OnChanged()
            End Set
        End Property
        Friend Overrides Function CreateContent(view As WindowsUIView) As Control
            Return If(fDoc Is Nothing, Nothing, view.GetDocumentControl(fDoc))
        End Function
    End Class

    ' A container showing its tiles as buttons.
    Public Class TileContainer
        Inherits BaseContentContainer
        Public Sub New()
            AddHandler Items.Changed, Sub() OnChanged()
        End Sub
        Public Sub New(container As IContainer)
            Me.New() : container?.Add(Me)
        End Sub
        Public ReadOnly Property Items As New BaseTileCollection
        Public ReadOnly Property AppearanceItem As New TileItemAppearances
        Public Sub SetID(tile As BaseTile, id As Integer)
            tile.ID = id
        End Sub
        Friend Overrides Function CreateContent(view As WindowsUIView) As Control
            ' Each visible tile becomes a WinForms Button in a flow panel here, while DevExpress
            ' draws the tiles itself in a tile layout, so sizes, colours and fonts only
            ' approximate the real look.
            Dim flow As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .Padding = New Padding(12)}
            Dim size = If(Properties.ItemSize > 0, Properties.ItemSize, 120)
            For Each t In Items.Where(Function(x) x.Visible)
                Dim tt = t
                Dim large = t.Properties.IsLarge = DefaultBoolean.True
                Dim b As New Button With {.Text = t.DisplayText, .Name = t.Name, .Tag = t, .Enabled = t.Enabled,
                    .Size = New Size(If(large, size * 2 + 6, size), size), .Margin = New Padding(3), .TextAlign = ContentAlignment.MiddleCenter}
                Dim ap = If(t.Appearances.Normal.Options.UseBackColor, t.Appearances.Normal, AppearanceItem.Normal)
                If ap.Options.UseBackColor AndAlso ap.BackColor.A = 255 Then b.BackColor = ap.BackColor : b.ForeColor = Color.White : b.FlatStyle = FlatStyle.Flat
                Dim fa = If(t.Appearances.Normal.Options.UseFont, t.Appearances.Normal, AppearanceItem.Normal)
                If fa.Options.UseFont Then b.Font = fa.Font
                AddHandler b.Click, Sub() view.OnTileClick(tt)
                flow.Controls.Add(b)
            Next
            Return flow
        End Function
    End Class

    ' A tile: its text comes from Caption or its elements; a click raises Click and activates ActivationTarget or Document.
    <DesignerCategory("Code")>
    Public Class BaseTile
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Event Click(sender As Object, e As TileClickEventArgs)
        Public Property Name As String
        Public Property Tag As Object
        Public Property Caption As String
        Public Property ID As Integer
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Document As Document
        Public Property ActivationTarget As IContentContainer
        Public ReadOnly Property Elements As New TileItemElementCollection
        Public ReadOnly Property Appearances As New TileItemAppearances
        Public ReadOnly Property Properties As New TileItemProperties
        Public ReadOnly Property DisplayText As String
            Get
                If Not String.IsNullOrEmpty(Caption) Then Return Caption
                ' The element texts are joined into one button caption, one per line, while
                ' DevExpress places each tile element on its own by its alignment.
                Dim s = String.Join(vbCrLf, Elements.Distinct().Select(Function(el) el.Text).Where(Function(x) Not String.IsNullOrEmpty(x)))
                Return If(s <> "", s, If(Document?.Caption, Name))
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Friend Sub RaiseClick(e As TileClickEventArgs)
            RaiseEvent Click(Me, e)
        End Sub
    End Class

    Public Class Tile
        Inherits BaseTile
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
        End Sub
    End Class

    Public Class WindowsUIViewController
        Private ReadOnly view As WindowsUIView
        Friend Sub New(view As WindowsUIView)
            Me.view = view
        End Sub
        Public Function Back() As Boolean
            Return view.GoBack()
        End Function
        Public Function Activate(container As IContentContainer) As Boolean
            view.ActivateContainer(container) : Return True
        End Function
        Public Function Activate(document As BaseDocument) As Boolean
            view.ActivateDocument(document) : Return True
        End Function
        Public Function Home() As Boolean
            view.ActivateContainer(view.DefaultContainer) : Return True
        End Function
    End Class

    <DesignerCategory("Code")>
    Public Class WindowsUIView
        Inherits BaseView
        Private root As Panel, body As Panel, header As FlowLayoutPanel, buttonsBar As FlowLayoutPanel
        Private backButton As Button, captionLabel As Label, subtitleLabel As Label
        Private shown As Control, tilesPanel As Control
        Private fActive As IContentContainer
        Private ReadOnly history As New Stack(Of IContentContainer)
        Public Sub New()
            Controller = New WindowsUIViewController(Me)
        End Sub
        Public Sub New(container As IContainer)
            MyBase.New(container)
            Controller = New WindowsUIViewController(Me)
        End Sub
        Public Event NavigatedTo(sender As Object, e As NavigationEventArgs)
        Public Event NavigatedFrom(sender As Object, e As NavigationEventArgs)
        Public Event ContentContainerActivated(sender As Object, e As ContentContainerEventArgs)
        Public Event ContentContainerDeactivated(sender As Object, e As ContentContainerEventArgs)
        Public Event TileClick(sender As Object, e As TileClickEventArgs)
        Public ReadOnly Property Controller As WindowsUIViewController
        Public ReadOnly Property ContentContainers As New ContentContainerCollection
        Public ReadOnly Property Tiles As New BaseTileCollection
        Public ReadOnly Property TileProperties As New TileItemProperties
        ''' <summary>
        ''' This value is only stored in this stub, while DevExpress uses it to decide whether a
        ''' splash screen is shown while a document loads.
        ''' </summary>
        Public Property UseSplashScreen As DefaultBoolean
        Public Property ActiveContentContainer As IContentContainer
            Get
                Return fActive
            End Get
            Set(value As IContentContainer)
                ActivateContainer(value)
            End Set
        End Property
        Friend ReadOnly Property DefaultContainer As IContentContainer
            Get
                Return If(ContentContainers.FirstOrDefault(Function(c) c.Parent Is Nothing), ContentContainers.FirstOrDefault())
            End Get
        End Property
        Friend Function GetDocumentControl(doc As BaseDocument) As Control
            Return EnsureControl(doc)
        End Function

        Friend Overrides Sub Attach(host As Control)
            If root Is Nothing Then
                root = New Panel With {.Dock = DockStyle.Fill}
                body = New Panel With {.Dock = DockStyle.Fill}
                header = New FlowLayoutPanel With {.Dock = DockStyle.Top, .Height = 44, .WrapContents = False}
                buttonsBar = New FlowLayoutPanel With {.Dock = DockStyle.Right, .AutoSize = True, .WrapContents = False}
                backButton = New HeaderButton With {.Text = "<", .Width = 36, .Height = 36}
                captionLabel = New Label With {.AutoSize = True, .Font = New Font(Control.DefaultFont.FontFamily, 16, FontStyle.Bold), .Margin = New Padding(6, 6, 6, 0)}
                subtitleLabel = New Label With {.AutoSize = True, .Margin = New Padding(6, 14, 6, 0)}
                AddHandler backButton.Click, Sub() GoBack()
                header.Controls.AddRange(New Control() {backButton, captionLabel, subtitleLabel})
                Dim top As New Panel With {.Dock = DockStyle.Top, .Height = 44}
                top.Controls.Add(header) : top.Controls.Add(buttonsBar)
                header.Dock = DockStyle.Fill : header.BringToFront()
                root.Controls.Add(body) : root.Controls.Add(top)
                AddHandler root.HandleCreated, Sub() If fActive Is Nothing Then ActivateContainer(DefaultContainer)
            End If
            For Each c In ContentContainers.OfType(Of BaseContentContainer)() : c.View = Me : Next
            If root.Parent IsNot host Then
                host.Controls.Add(root) : root.BringToFront()
            End If
            RefreshView()
        End Sub

        Friend Overrides Sub RefreshView()
            If root Is Nothing OrElse fActive Is Nothing Then Return
            Dim c = TryCast(fActive, BaseContentContainer)
            backButton.Visible = fActive.Parent IsNot Nothing
            captionLabel.Text = If(fActive.Caption, "")
            subtitleLabel.Text = If(fActive.Subtitle, "")
            buttonsBar.Controls.Clear()
            For Each b In fActive.Buttons
                Dim bb = b
                Dim ui = TryCast(b, WindowsUIButton)
                If ui IsNot Nothing AndAlso Not ui.Visible Then Continue For
                Dim w As New Button With {.Text = If(b.Caption, ""), .AutoSize = True, .Height = 36, .Enabled = ui Is Nothing OrElse ui.Enabled}
                AddHandler w.Click, Sub() c?.RaiseButtonClick(bb)
                buttonsBar.Controls.Add(w)
            Next
            Dim content = If(c Is Nothing, Nothing, c.CreateContent(Me))
            If content IsNot shown Then
                body.Controls.Clear()
                If shown IsNot Nothing AndAlso shown Is tilesPanel Then shown.Dispose()
                If TypeOf c Is TileContainer Then tilesPanel = content
                If content IsNot Nothing Then
                    content.Dock = DockStyle.Fill
                    body.Controls.Add(content)
                End If
                shown = content
            End If
        End Sub

        Friend Sub RefreshIfActive(c As IContentContainer)
            If c Is fActive Then RefreshView()
        End Sub

        Public Sub ActivateContainer(container As IContentContainer)
            ActivateContainer(container, NavigationMode.New)
        End Sub
        Private Sub ActivateContainer(container As IContentContainer, mode As NavigationMode)
            If container Is Nothing Then Return
            Dim bc = TryCast(container, BaseContentContainer)
            If bc IsNot Nothing Then bc.View = Me
            Dim old = fActive
            Dim oldDoc = ActiveDocument
            Dim doc = TryCast(container, Page)?.Document
            If old IsNot Nothing AndAlso old IsNot container Then
                RaiseEvent NavigatedFrom(Me, New NavigationEventArgs(old, container, TryCast(oldDoc, Document), mode))
                RaiseEvent ContentContainerDeactivated(Me, New ContentContainerEventArgs(old))
                If mode = NavigationMode.New Then history.Push(old)
            End If
            fActive = container
            ActiveDocument = doc
            If doc IsNot Nothing Then EnsureControl(doc)
            RefreshView()
            FocusContent()
            If oldDoc IsNot Nothing AndAlso oldDoc IsNot doc Then ReleaseControl(oldDoc)
            RaiseEvent ContentContainerActivated(Me, New ContentContainerEventArgs(container))
            If doc IsNot oldDoc Then OnDocumentActivated(doc, oldDoc)
            RaiseEvent NavigatedTo(Me, New NavigationEventArgs(old, container, doc, mode))
        End Sub

        ' As in DevExpress, the shown content takes the focus (its first tab stop), so the form's key shortcuts work at once.
        Private Sub FocusContent()
            Dim c = shown
            If c Is Nothing OrElse root Is Nothing OrElse Not root.IsHandleCreated Then Return
            root.BeginInvoke(New MethodInvoker(Sub()
                                                   If c IsNot shown OrElse c.IsDisposed OrElse Not c.Visible OrElse c.ContainsFocus Then Return
                                                   If Not c.SelectNextControl(Nothing, True, True, True, True) Then c.Focus()
                                               End Sub))
        End Sub

        ' Shows a document: in the page that holds it, else in a page of its own whose parent is the current container.
        Public Sub ActivateDocument(document As BaseDocument)
            Dim doc = TryCast(document, Document)
            If doc Is Nothing Then Return
            Dim page = ContentContainers.OfType(Of Page)().FirstOrDefault(Function(p) p.Document Is doc)
            If page Is Nothing Then
                If doc.DetailPage Is Nothing Then doc.DetailPage = New Page With {.Document = doc, .Name = doc.ControlName}
                page = doc.DetailPage
                page.Caption = doc.Caption
                If fActive IsNot page Then page.Parent = fActive
            End If
            ActivateContainer(page)
        End Sub

        ' The view draws its header: Back takes no focus, so a click leaves the page's editor unvalidated.
        Private Class HeaderButton
            Inherits Button
            Public Sub New()
                SetStyle(ControlStyles.Selectable, False)
            End Sub
        End Class
        Friend Function GoBack() As Boolean
            If fActive Is Nothing Then Return False
            Dim target = fActive.Parent
            If target Is Nothing AndAlso history.Count > 0 Then target = history.Pop()
            If target Is Nothing Then Return False
            ActivateContainer(target, NavigationMode.Back)
            Return True
        End Function

        Friend Sub OnTileClick(tile As BaseTile)
            Dim e As New TileClickEventArgs(tile)
            tile.RaiseClick(e)
            RaiseEvent TileClick(Me, e)
            If e.Handled Then Return
            If tile.ActivationTarget IsNot Nothing Then
                ActivateContainer(tile.ActivationTarget)
            ElseIf tile.Document IsNot Nothing Then
                ActivateDocument(tile.Document)
            End If
        End Sub
    End Class
End Namespace
