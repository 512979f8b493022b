' Stand-in for DevExpress.XtraBars.Ribbon (RibbonControl, pages, groups, status bar, RibbonForm): a strip of page tabs over a ToolStrip of the selected page's items.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars.Ribbon
    ''' <summary>
    ''' Only Insert and Remove raise Changed in this stub, so Clear leaves the tabs as they were
    ''' until something else rebuilds them, while in DevExpress clearing the pages updates the
    ''' ribbon.
    ''' </summary>
    Public Class RibbonPageCollection
        Inherits Collection(Of RibbonPage)
        Friend Event Changed As EventHandler
        Public Sub AddRange(pages As IEnumerable(Of RibbonPage))
            For Each p In pages : Add(p) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPage)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RibbonPageGroupCollection
        Inherits Collection(Of RibbonPageGroup)
        Friend Event Changed As EventHandler
        Public Sub AddRange(groups As IEnumerable(Of RibbonPageGroup))
            For Each g In groups : Add(g) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageGroup)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    ' Base of pages, groups and categories: a change asks the owning ribbon to rebuild its strips.
    <DesignerCategory("Code")>
    Public Class RibbonItemBase
        Inherits Component
        Private fText As String = ""
        Private fVisible As Boolean = True
        Public Property Name As String
        Public Property Tag As Object
        Public Property Text As String
            Get
                Return fText
            End Get
            Set(value As String)
                fText = value : Changed()
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return fVisible
            End Get
            Set(value As Boolean)
                fVisible = value : Changed()
            End Set
        End Property
        Friend Event ChangedEvent As EventHandler
        Protected Sub Changed()
            RaiseEvent ChangedEvent(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class RibbonPageGroup
        Inherits RibbonItemBase
        Public Sub New()
            AddHandler ItemLinks.Changed, Sub() Changed()
        End Sub
        Public Sub New(text As String)
            Me.New() : Me.Text = text
        End Sub
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        ''' <summary>
        ''' These three values are only stored, and the group's Text is never shown, because groups
        ''' here are just runs of items split by separators, while DevExpress draws each group with
        ''' its caption.
        ''' </summary>
        Public Property ShowCaptionButton As Boolean = True
        Public Property AllowTextClipping As Boolean = True
        Public Property Glyph As Image
    End Class

    Public Class RibbonPage
        Inherits RibbonItemBase
        Public Sub New()
            AddHandler Groups.Changed, Sub()
                                           For Each g In Groups
                                               RemoveHandler g.ChangedEvent, AddressOf OnChildChanged
                                               AddHandler g.ChangedEvent, AddressOf OnChildChanged
                                           Next
                                           Changed()
                                       End Sub
        End Sub
        Public Sub New(text As String)
            Me.New() : Me.Text = text
        End Sub
        Private Sub OnChildChanged(sender As Object, e As EventArgs)
            Changed()
        End Sub
        Public ReadOnly Property Groups As New RibbonPageGroupCollection
        Public Property Category As RibbonPageCategory
    End Class

    Public Class RibbonPageCategory
        Inherits RibbonItemBase
        Public Sub New()
            AddHandler Pages.Changed, Sub()
                                          For Each p In Pages : p.Category = Me : Next
                                          Changed()
                                      End Sub
        End Sub
        Public Sub New(text As String, color As Color)
            Me.New() : Me.Text = text : Me.Color = color
        End Sub
        Public ReadOnly Property Pages As New RibbonPageCollection
        ''' <summary>
        ''' The category's colour and text are never drawn here, because its pages simply join the
        ''' tab strip, while DevExpress shows a tinted category header over those pages.
        ''' </summary>
        Public Property Color As Color
    End Class

    Public Class RibbonOptionsTouch
        Public Property ShowTouchUISelectorInQAT As Boolean
    End Class

    Public Class RibbonQuickAccessToolbar
        ''' <summary>
        ''' Rebuild never reads these links, so quick access items never appear in this stub, while
        ''' DevExpress shows them in the quick access toolbar.
        ''' </summary>
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    <DesignerCategory("Code")>
    Public Class RibbonControl
        Inherits Panel
        Implements ISupportInitialize
        Private ReadOnly tabs As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private ReadOnly strip As New ToolStrip With {.Dock = DockStyle.Top, .GripStyle = ToolStripGripStyle.Hidden}
        Private fSelected As RibbonPage
        Private initCount As Integer
        Public Sub New()
            Dock = DockStyle.Top
            Controls.Add(strip) : Controls.Add(tabs)
            ExpandCollapseItem.Visibility = BarItemVisibility.Never
            AddHandler Pages.Changed, Sub() Rebuild()
            AddHandler PageCategories.Changed, Sub() Rebuild()
        End Sub
        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)
        Public Event SelectedPageChanged As EventHandler
        Public ReadOnly Property Items As New BarItems
        Public ReadOnly Property Pages As New RibbonPageCollection
        Public ReadOnly Property PageCategories As New RibbonPageCollectionOfCategories
        Public ReadOnly Property RepositoryItems As New List(Of DevExpress.XtraEditors.Repository.RepositoryItem)
        Public ReadOnly Property ExpandCollapseItem As New BarButtonItem
        Public ReadOnly Property OptionsTouch As New RibbonOptionsTouch
        Public ReadOnly Property Toolbar As New RibbonQuickAccessToolbar
        Public Property ApplicationIcon As Image
        Public Property MaxItemId As Integer
        Public Property StatusBar As RibbonStatusBar
        Public Property SelectedPage As RibbonPage
            Get
                Return fSelected
            End Get
            Set(value As RibbonPage)
                If fSelected Is value Then Return
                fSelected = value : Rebuild()
                RaiseEvent SelectedPageChanged(Me, EventArgs.Empty)
            End Set
        End Property
        ' Pages shown as tabs: the visible pages, then those of visible categories.
        Public ReadOnly Property VisiblePages As List(Of RibbonPage)
            Get
                Dim l = Pages.Where(Function(p) p.Visible).ToList()
                For Each c In PageCategories.Where(Function(x) x.Visible)
                    l.AddRange(c.Pages.Where(Function(p) p.Visible))
                Next
                Return l
            End Get
        End Property
        Friend Sub RaiseItemClick(e As ItemClickEventArgs)
            RaiseEvent ItemClick(Me, e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount -= 1
            Rebuild()
        End Sub
        Private Sub OnPageChanged(sender As Object, e As EventArgs)
            Rebuild()
        End Sub
        Public Sub Rebuild()
            If initCount > 0 Then Return
            For Each p In Pages.Cast(Of RibbonItemBase).Concat(PageCategories).Concat(PageCategories.SelectMany(Function(c) c.Pages))
                RemoveHandler p.ChangedEvent, AddressOf OnPageChanged
                AddHandler p.ChangedEvent, AddressOf OnPageChanged
            Next
            For Each i In Items : i.Ribbon = Me : Next
            Dim vis = VisiblePages
            If fSelected Is Nothing OrElse Not vis.Contains(fSelected) Then fSelected = vis.FirstOrDefault()
            tabs.Items.Clear()
            For Each p In vis
                Dim pp = p
                Dim b As New ToolStripButton(p.Text) With {.Checked = p Is fSelected}
                AddHandler b.Click, Sub() SelectedPage = pp
                tabs.Items.Add(b)
            Next
            strip.Items.Clear()
            If fSelected IsNot Nothing Then
                For Each g In fSelected.Groups.Where(Function(x) x.Visible)
                    If strip.Items.Count > 0 Then strip.Items.Add(New ToolStripSeparator)
                    For Each l In g.ItemLinks : l.Item.Ribbon = Me : Next
                    g.ItemLinks.FillStrip(strip.Items)
                Next
            End If
            Height = tabs.PreferredSize.Height + strip.PreferredSize.Height
        End Sub
    End Class

    ''' <summary>
    ''' Only Insert raises Changed here, so removing or clearing categories does not rebuild the
    ''' tabs.
    ''' </summary>
    Public Class RibbonPageCollectionOfCategories
        Inherits Collection(Of RibbonPageCategory)
        Friend Event Changed As EventHandler
        Public Sub AddRange(items As IEnumerable(Of RibbonPageCategory))
            For Each c In items : Add(c) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As RibbonPageCategory)
            MyBase.InsertItem(index, item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
    End Class

    <DesignerCategory("Code")>
    Public Class RibbonStatusBar
        Inherits Panel
        Private ReadOnly strip As New StatusStrip With {.Dock = DockStyle.Fill, .SizingGrip = False}
        Public Sub New()
            Dock = DockStyle.Bottom : Height = strip.PreferredSize.Height
            Controls.Add(strip)
            AddHandler ItemLinks.Changed, Sub()
                                              strip.Items.Clear()
                                              ItemLinks.FillStrip(strip.Items)
                                          End Sub
        End Sub
        Public Property Ribbon As RibbonControl
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
    End Class

    <DesignerCategory("Code")>
    Public Class RibbonForm
        Inherits DevExpress.XtraEditors.XtraForm
        ''' <summary>
        ''' Both properties are only stored here, while DevExpress RibbonForm merges the ribbon into
        ''' the form's title bar.
        ''' </summary>
        Public Property Ribbon As RibbonControl
        Public Property StatusBar As RibbonStatusBar
    End Class

    <DesignerCategory("Code")>
    Public Class GalleryDropDown
        Inherits Component
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property Ribbon As RibbonControl
        Public Property Manager As Object
        Public Property Gallery As Object
        Public Property Name As String
    End Class
End Namespace
