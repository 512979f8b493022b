' Stand-in for DevExpress.XtraBars bar items (BarItem, BarButtonItem, BarStaticItem, BarCheckItem, BarSubItem, BarEditItem...) shown as ToolStrip items.
Imports System.Collections.ObjectModel

Namespace DevExpress.XtraBars
    Public Enum BarItemVisibility
        Always
        Never
        OnlyInCustomizing
        OnlyInRuntime
    End Enum
    Public Enum BarItemPaintStyle
        Standard
        Caption
        CaptionInMenu
        CaptionGlyph
    End Enum
    Public Enum BarButtonStyle
        [Default]
        DropDown
        Check
        CheckDropDown
    End Enum
    Public Enum BarStaticItemSize
        None
        Content
        Spring
    End Enum

    Public Class ItemClickEventArgs
        Inherits EventArgs
        Public Sub New(item As BarItem, link As BarItemLink)
            Me.Item = item : Me.Link = link
        End Sub
        Public ReadOnly Property Item As BarItem
        Public ReadOnly Property Link As BarItemLink
    End Class

    ' One appearance of an item in a bar, a sub menu or a ribbon group; StripItem is the WinForms item that shows it.
    Public Class BarItemLink
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public ReadOnly Property Item As BarItem
        Public Property BeginGroup As Boolean
        Friend StripItem As ToolStripItem
        Public ReadOnly Property Caption As String
            Get
                Return Item.Caption
            End Get
        End Property
    End Class

    Public Class LinkPersistInfo
        Public Sub New(item As BarItem)
            Me.Item = item
        End Sub
        Public Sub New(item As BarItem, beginGroup As Boolean)
            Me.Item = item : Me.BeginGroup = beginGroup
        End Sub
        Public Property Item As BarItem
        Public Property BeginGroup As Boolean
    End Class

    ' Links of a bar, sub item or ribbon group; Changed lets the owner rebuild its strip.
    Public Class BarItemLinkCollection
        Inherits Collection(Of BarItemLink)
        Friend Event Changed As EventHandler
        Public Overloads Function Add(item As BarItem) As BarItemLink
            Return Add(item, False)
        End Function
        Public Overloads Function Add(item As BarItem, beginGroup As Boolean) As BarItemLink
            Dim l As New BarItemLink(item) With {.BeginGroup = beginGroup}
            MyBase.Add(l)
            Return l
        End Function
        Public Sub AddRange(items As IEnumerable(Of BarItem))
            For Each i In items : Add(i) : Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BarItemLink)
            MyBase.InsertItem(index, item) : item.Item.Links.Add(item) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Item.Links.Remove(Me(index)) : MyBase.RemoveItem(index) : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub ClearItems()
            For Each l In Me : l.Item.Links.Remove(l) : Next
            MyBase.ClearItems() : RaiseEvent Changed(Me, EventArgs.Empty)
        End Sub
        Friend Sub AddPersistInfo(infos As IEnumerable(Of LinkPersistInfo))
            For Each i In infos : Add(i.Item, i.BeginGroup) : Next
        End Sub
        ' Fills a ToolStrip item list with the links (groups shown inline).
        Friend Sub FillStrip(target As ToolStripItemCollection)
            For Each l In Me.ToList()
                If l.BeginGroup AndAlso target.Count > 0 Then target.Add(New ToolStripSeparator)
                Dim grp = TryCast(l.Item, BarButtonGroup)
                If grp IsNot Nothing Then
                    grp.ItemLinks.FillStrip(target)
                Else
                    l.StripItem = l.Item.CreateStripItem(l)
                    target.Add(l.StripItem)
                    l.Item.UpdateStripItem(l.StripItem)
                End If
            Next
        End Sub
    End Class

    Public Class LinksInfo
        Inherits List(Of LinkPersistInfo)
    End Class

    Public Class BarItems
        Inherits List(Of BarItem)
    End Class

    <DesignerCategory("Code")>
    Public Class BarItem
        Inherits Component
        Private fCaption As String = ""
        Private fVisibility As BarItemVisibility
        Private fEnabled As Boolean = True
        Private fGlyph As Image

        Public Event ItemClick(sender As Object, e As ItemClickEventArgs)
        Public ReadOnly Property Links As New List(Of BarItemLink)
        Public Property Id As Integer
        Public Property Name As String
        Public Property Tag As Object
        Public Property Manager As BarManager
        Friend Property Ribbon As DevExpress.XtraBars.Ribbon.RibbonControl
        Public Property Hint As String
        Public Property SuperTip As Object
        Public Property LargeGlyph As Image
        Public Property PaintStyle As BarItemPaintStyle
        Public Property RibbonStyle As Object

        Public Property Caption As String
            Get
                Return fCaption
            End Get
            Set(value As String)
                fCaption = value : Refresh()
            End Set
        End Property
        Public Property Visibility As BarItemVisibility
            Get
                Return fVisibility
            End Get
            Set(value As BarItemVisibility)
                fVisibility = value : Refresh()
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return fEnabled
            End Get
            Set(value As Boolean)
                fEnabled = value : Refresh()
            End Set
        End Property
        Public Property Glyph As Image
            Get
                Return fGlyph
            End Get
            Set(value As Image)
                fGlyph = value : Refresh()
            End Set
        End Property

        Public Sub PerformClick()
            PerformClick(Links.FirstOrDefault())
        End Sub
        Protected Friend Overridable Sub PerformClick(link As BarItemLink)
            If Not Enabled Then Return
            Dim e As New ItemClickEventArgs(Me, link)
            RaiseEvent ItemClick(Me, e)
            Manager?.RaiseItemClick(e)
            Ribbon?.RaiseItemClick(e)
        End Sub

        Protected Friend Overridable Function CreateStripItem(link As BarItemLink) As ToolStripItem
            Dim b As New ToolStripButton
            AddHandler b.Click, Sub() PerformClick(link)
            Return b
        End Function
        ''' <summary>
        ''' Hint is never copied to ToolTipText in this stub, so the item shows no tooltip from it,
        ''' unlike DevExpress, which shows Hint as the item's tooltip.
        ''' </summary>
        Protected Friend Overridable Sub UpdateStripItem(s As ToolStripItem)
            If TypeOf s Is ToolStripControlHost Then
                s.ToolTipText = Caption
            Else
                s.Text = Caption
            End If
            s.Visible = Visibility = BarItemVisibility.Always OrElse Visibility = BarItemVisibility.OnlyInRuntime
            s.Enabled = Enabled
            If Glyph IsNot Nothing AndAlso Not TypeOf s Is ToolStripControlHost Then s.Image = Glyph
        End Sub
        Public Sub Refresh()
            For Each l In Links
                If l.StripItem IsNot Nothing Then UpdateStripItem(l.StripItem)
            Next
        End Sub
    End Class

    Public Class BarButtonItem
        Inherits BarItem
        Private fDown As Boolean
        Public Sub New()
        End Sub
        Public Sub New(manager As BarManager, caption As String)
            Me.Manager = manager : Me.Caption = caption
            If manager IsNot Nothing Then manager.Items.Add(Me)
        End Sub
        ''' <summary>
        ''' A DropDown or CheckDropDown ButtonStyle adds no arrow in this stub and DropDownControl
        ''' is never opened, because the item is always a plain ToolStripButton; DevExpress shows a
        ''' drop-down arrow that opens DropDownControl.
        ''' </summary>
        Public Property ButtonStyle As BarButtonStyle
        Public Property DropDownControl As Object
        Public Property Down As Boolean
            Get
                Return fDown
            End Get
            Set(value As Boolean)
                fDown = value : Refresh()
            End Set
        End Property
        Protected Friend Overrides Sub PerformClick(link As BarItemLink)
            If ButtonStyle = BarButtonStyle.Check AndAlso Enabled Then Down = Not Down
            MyBase.PerformClick(link)
        End Sub
        Protected Friend Overrides Sub UpdateStripItem(s As ToolStripItem)
            MyBase.UpdateStripItem(s)
            Dim b = TryCast(s, ToolStripButton)
            If b IsNot Nothing Then b.Checked = Down
        End Sub
    End Class

    Public Class BarStaticItem
        Inherits BarItem
        Public Property TextAlignment As StringAlignment
        Public Property AutoSize As BarStaticItemSize = BarStaticItemSize.Content
        Protected Friend Overrides Function CreateStripItem(link As BarItemLink) As ToolStripItem
            Dim l As New ToolStripStatusLabel With {.Spring = AutoSize = BarStaticItemSize.Spring}
            ' Only Near changes the label's alignment in this stub; Center and Far keep the
            ' ToolStripStatusLabel default of MiddleCenter, whereas DevExpress also right-aligns
            ' text for Far.
            If TextAlignment = StringAlignment.Near Then l.TextAlign = ContentAlignment.MiddleLeft
            AddHandler l.Click, Sub() PerformClick(link)
            Return l
        End Function
    End Class

    Public Class BarCheckItem
        Inherits BarItem
        Private fChecked As Boolean
        Public Event CheckedChanged(sender As Object, e As ItemClickEventArgs)
        Public Sub New()
        End Sub
        ''' <summary>
        ''' This constructor does not add the item to manager.Items in this stub, unlike DevExpress,
        ''' where an item created with a manager joins that manager's Items.
        ''' </summary>
        Public Sub New(manager As BarManager, checked As Boolean)
            Me.Manager = manager : fChecked = checked
        End Sub
        Public Property Checked As Boolean
            Get
                Return fChecked
            End Get
            Set(value As Boolean)
                If fChecked = value Then Return
                fChecked = value : Refresh()
                RaiseEvent CheckedChanged(Me, New ItemClickEventArgs(Me, Links.FirstOrDefault()))
            End Set
        End Property
        Protected Friend Overrides Sub PerformClick(link As BarItemLink)
            If Not Enabled Then Return
            Checked = Not Checked
            MyBase.PerformClick(link)
        End Sub
        Protected Friend Overrides Sub UpdateStripItem(s As ToolStripItem)
            MyBase.UpdateStripItem(s)
            Dim b = TryCast(s, ToolStripButton)
            If b IsNot Nothing Then b.Checked = Checked
        End Sub
    End Class

    Public Class BarToggleSwitchItem
        Inherits BarCheckItem
    End Class

    ' Items holding links: a sub menu shows them in a drop-down.
    Public Class BarCustomContainerItem
        Inherits BarItem
        Public ReadOnly Property ItemLinks As New BarItemLinkCollection
        Public ReadOnly Property LinksPersistInfo As New LinksInfo
        Public Function AddItem(item As BarItem) As BarItemLink
            Return ItemLinks.Add(item)
        End Function
        Public Sub AddItems(items As BarItem())
            ItemLinks.AddRange(items)
        End Sub
        Friend Sub ApplyPersistInfo()
            If LinksPersistInfo.Count > 0 AndAlso ItemLinks.Count = 0 Then ItemLinks.AddPersistInfo(LinksPersistInfo)
        End Sub
        ''' <summary>
        ''' The drop-down is filled only when the strip item is created, so links added to the sub
        ''' item later show only after the owning bar rebuilds; DevExpress builds a sub menu's
        ''' contents when it opens, so they show at once.
        ''' </summary>
        Protected Friend Overrides Function CreateStripItem(link As BarItemLink) As ToolStripItem
            ApplyPersistInfo()
            Dim d As New ToolStripDropDownButton
            ItemLinks.FillStrip(d.DropDownItems)
            Return d
        End Function
    End Class

    Public Class BarSubItem
        Inherits BarCustomContainerItem
        Public Sub New()
        End Sub
        ''' <summary>
        ''' Unlike DevExpress, this constructor does not add the sub item to manager.Items.
        ''' </summary>
        Public Sub New(manager As BarManager, caption As String)
            Me.Manager = manager : Me.Caption = caption
        End Sub
    End Class

    Public Class BarLinkContainerItem
        Inherits BarCustomContainerItem
    End Class

    ' Buttons shown side by side inside a ribbon group or bar.
    Public Class BarButtonGroup
        Inherits BarCustomContainerItem
    End Class

    Public Class RibbonGalleryBarItem
        Inherits BarItem
        Public Property Gallery As Object
    End Class

    ' An editor in a bar: the repository item's editor hosted in the strip; EditValue is kept in step with it.
    Public Class BarEditItem
        Inherits BarItem
        Private fValue As Object
        Private fEdit As DevExpress.XtraEditors.Repository.RepositoryItem
        Public Event EditValueChanged As EventHandler
        Public Property EditWidth As Integer = 100
        Public Property Edit As DevExpress.XtraEditors.Repository.RepositoryItem
            Get
                Return fEdit
            End Get
            Set(value As DevExpress.XtraEditors.Repository.RepositoryItem)
                fEdit = value
            End Set
        End Property
        Public Property EditValue As Object
            Get
                Return fValue
            End Get
            Set(value As Object)
                If Object.Equals(fValue, value) Then Return
                fValue = value
                For Each l In Links
                    Dim h = TryCast(l.StripItem, ToolStripControlHost)
                    If h IsNot Nothing Then SetHostValue(h.Control, value)
                Next
                RaiseEvent EditValueChanged(Me, EventArgs.Empty)
            End Set
        End Property
        Private Shared Sub SetHostValue(c As Control, value As Object)
            Dim ed = TryCast(c, DevExpress.XtraEditors.BaseEdit)
            If ed IsNot Nothing Then
                If Not Object.Equals(ed.EditValue, value) Then ed.EditValue = value
            ElseIf c.Text <> If(value, "").ToString() Then
                c.Text = If(value, "").ToString()
            End If
        End Sub
        Protected Friend Overrides Function CreateStripItem(link As BarItemLink) As ToolStripItem
            Dim c As Control
            If Edit IsNot Nothing Then
                Dim ed = Edit.CreateEditor()
                AddHandler ed.EditValueChanged, Sub() EditValue = ed.EditValue
                c = ed
            Else
                Dim tb As New TextBox
                AddHandler tb.TextChanged, Sub() EditValue = tb.Text
                c = tb
            End If
            c.Width = If(EditWidth > 0, EditWidth, 100)
            SetHostValue(c, fValue)
            Return New ToolStripControlHost(c)
        End Function
    End Class
End Namespace
