' Stand-in for DevExpress.XtraLayout.LayoutControl and DevExpress.XtraDataLayout.DataLayoutControl: a panel that keeps its
' controls where the designer put them, shows item captions as labels, hides hidden items and switches tab pages.
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout
    Public Class OptionsItemText
        Public Property TextAlignMode As TextAlignMode
    End Class
    Public Class OptionsCustomizationForm
        Public Property DesignTimeCustomizationFormPositionAndSize As Rectangle
    End Class
    Public Class OptionsFocus
        Public Property AllowFocusControlOnLabelClick As Boolean
        Public Property AllowFocusReadonlyEditors As Boolean = True
    End Class
    Public Class LayoutOptionsView
        Public Property HighlightFocusedItem As Boolean
        Public Property UseParentAutoScaleFactor As Boolean
    End Class

    Public Class FocusHelper
        Private ReadOnly owner As LayoutControl
        Friend Sub New(owner As LayoutControl)
            Me.owner = owner
        End Sub
        ' Selects the tab pages that hold the item, then focuses its control.
        Public Sub FocusElement(element As Object, visualizeFocus As Boolean)
            Dim ctl = TryCast(element, Control)
            Dim item = TryCast(element, LayoutControlItem)
            If item Is Nothing AndAlso ctl IsNot Nothing Then item = owner.GetItemByControl(ctl)
            If item IsNot Nothing Then
                ctl = item.Control
                Dim child As BaseLayoutItem = item
                Do While child.Parent IsNot Nothing
                    Dim tg = TryCast(child.Parent, TabbedControlGroup)
                    If tg IsNot Nothing Then tg.SelectedTabPage = CType(child, LayoutControlGroup)
                    child = child.Parent
                Loop
            End If
            If ctl IsNot Nothing AndAlso ctl.CanFocus Then ctl.Focus()
        End Sub
    End Class

    Public Class LayoutControl
        Inherits ContainerControl
        Implements ISupportInitialize
        Private fRoot As LayoutControlGroup, initCount As Integer, anchored As Boolean, applying As Boolean
        Private fScale As New SizeF(1, 1), inLayout As Boolean, scaling As Boolean, lastSize As Size
        Public ReadOnly Property OptionsItemText As New OptionsItemText
        Public ReadOnly Property OptionsCustomizationForm As New OptionsCustomizationForm
        Public ReadOnly Property OptionsFocus As New OptionsFocus
        Public ReadOnly Property OptionsView As New LayoutOptionsView
        Public ReadOnly Property FocusHelper As FocusHelper

        Private ReadOnly hidden As New LayoutControlGroup
        Public Sub New()
            FocusHelper = New FocusHelper(Me)
            AutoScroll = True
            hidden.RootOwner = Me
        End Sub
        ' Items left out of the layout: their controls stay hidden.
        Public ReadOnly Property HiddenItems As LayoutItemCollection
            Get
                Return hidden.Items
            End Get
        End Property

        Public Property Root As LayoutControlGroup
            Get
                If fRoot Is Nothing Then Root = New LayoutControlGroup With {.Name = "Root", .GroupBordersVisible = False}
                Return fRoot
            End Get
            Set(value As LayoutControlGroup)
                If fRoot IsNot Nothing Then fRoot.RootOwner = Nothing
                fRoot = value
                If value IsNot Nothing Then value.RootOwner = Me
                ApplyLayout()
            End Set
        End Property

        Public ReadOnly Property Initializing As Boolean
            Get
                Return initCount > 0
            End Get
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount = Math.Max(0, initCount - 1)
            ApplyLayout()
        End Sub
        Public Sub BeginUpdate()
            BeginInit()
        End Sub
        Public Sub EndUpdate()
            EndInit()
        End Sub
        Public Sub BestFit()
            ' DevExpress resizes the layout items to fit their content. Here no item is resized:
            ' the call only reapplies visibility, captions and tab pages.
            ApplyLayout()
        End Sub

        ' The items under a group (the root by default), the group included.
        Friend Iterator Function Items(Optional from As LayoutControlGroup = Nothing) As IEnumerable(Of BaseLayoutItem)
            from = If(from, fRoot)
            If from Is Nothing Then Return
            Dim stack As New Stack(Of BaseLayoutItem)
            stack.Push(from)
            Do While stack.Count > 0
                Dim i = stack.Pop()
                Yield i
                Dim g = TryCast(i, LayoutControlGroup)
                If g IsNot Nothing Then
                    For Each c In g.Items
                        stack.Push(c)
                    Next
                End If
            Loop
        End Function

        ' Reads a saved layout (XtraSerializer XML: one "property" element per item with Name, Visibility, Text, TextVisible).
        Public Sub RestoreLayoutFromStream(stream As Stream)
            ' Only Visibility, Text and TextVisible are read, and only for items already in the
            ' layout, matched by Name. Names in the stream with no matching item are skipped.
            ' DevExpress also restores the items' positions, sizes and grouping from such a
            ' stream.
            Dim x = Xml.Linq.XElement.Load(stream)
            For Each e In x.Descendants("property").Where(Function(p) p.Elements("property").Any(Function(c) CStr(c.Attribute("name")) = "Name"))
                Dim props = e.Elements("property").GroupBy(Function(c) CStr(c.Attribute("name"))).ToDictionary(Function(g) g.Key, Function(g) g.First().Value)
                Dim item = Items().FirstOrDefault(Function(it) it.Name = props("Name"))
                If item Is Nothing Then Continue For
                If props.ContainsKey("Visibility") Then item.Visibility = CType([Enum].Parse(GetType(LayoutVisibility), props("Visibility")), LayoutVisibility)
                If props.ContainsKey("Text") Then item.Text = props("Text")
                If props.ContainsKey("TextVisible") Then item.TextVisible = CBool(props("TextVisible"))
            Next
        End Sub
        Friend Function GetItemByControl(c As Control) As LayoutControlItem
            Return Items().OfType(Of LayoutControlItem).FirstOrDefault(Function(i) i.Control Is c)
        End Function

        ' Shows and hides controls and captions after the items' visibility, texts and selected tab pages.
        Friend Sub ApplyLayout()
            If Initializing OrElse fRoot Is Nothing OrElse applying Then Return
            applying = True
            Try
                SuspendLayout()
                ApplyGroup(fRoot, Not fRoot.IsHidden)
                ApplyGroup(hidden, False)
                If Not anchored AndAlso ContentFits() Then anchored = True : SetAnchors()
            Finally
                ResumeLayout()
                applying = False
            End Try
        End Sub

        Private Sub ApplyGroup(g As LayoutControlGroup, shown As Boolean)
            Dim tabs = TryCast(g, TabbedControlGroup)
            If tabs IsNot Nothing Then ApplyTabStrip(tabs, shown)
            For Each item In g.Items
                Dim vis = shown AndAlso Not item.IsHidden AndAlso (tabs Is Nothing OrElse item Is tabs.SelectedTabPage)
                Dim sub_ = TryCast(item, LayoutControlGroup)
                If sub_ IsNot Nothing Then ApplyGroup(sub_, vis) : Continue For
                Dim ci = TryCast(item, LayoutControlItem)
                If ci IsNot Nothing AndAlso ci.Control IsNot Nothing Then
                    If ci.Control.Parent Is Nothing Then Controls.Add(ci.Control)
                    If Not item.Shown.HasValue Then
                        AddHandler ci.Control.SizeChanged, Sub() KeepInItem(ci)
                        KeepInItem(ci)
                    End If
                    If item.Shown.HasValue OrElse Not vis Then
                        If item.Shown.GetValueOrDefault(True) <> vis Then ci.Control.Visible = vis
                    End If
                    item.Shown = vis
                    ApplyCaption(ci, vis)
                End If
                Dim sl = TryCast(item, SimpleLabelItem)
                If sl IsNot Nothing Then ApplyLabel(sl, vis)
            Next
        End Sub

        Private Function CaptionFont(item As BaseLayoutItem) As Font
            Dim a = item.AppearanceItemCaption
            If a.Options.UseFont Then Return a.Font
            If a.FontSizeDelta <> 0 Then Return New Font(Font.FontFamily, Font.Size + a.FontSizeDelta, Font.Style)
            Return Font
        End Function

        Private Function NewCaption(item As BaseLayoutItem, target As Control) As Label
            Dim l = If(target Is Nothing, New Label, New ItemCaption)
            l.AutoEllipsis = True : l.BackColor = Color.Transparent
            ' Clicking a caption focuses its editor whatever
            ' OptionsFocus.AllowFocusControlOnLabelClick says. DevExpress does this only when that
            ' option is on.
            AddHandler l.Click, Sub() If target IsNot Nothing AndAlso target.CanFocus Then target.Focus()
            Controls.Add(l)
            Return l
        End Function

        ' An item's caption is placed after its control (which the panel's scaling moves), so the scaling leaves it alone.
        Private Class ItemCaption
            Inherits Label
            Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            End Sub
        End Class

        Private Sub ApplyCaption(ci As LayoutControlItem, shown As Boolean)
            Dim want = ci.TextVisible AndAlso ci.Text <> ""
            If ci.Caption Is Nothing Then
                If Not want Then Return
                ci.Caption = NewCaption(ci, ci.Control)
                Dim place As EventHandler = Sub() PlaceCaption(ci)
                AddHandler ci.Control.LocationChanged, place
                AddHandler ci.Control.SizeChanged, place
                AddHandler ci.Control.VisibleChanged, Sub()
                                                          If ci.Control.Parent IsNot Nothing AndAlso ci.Control.Parent.Visible Then ci.Caption.Visible = ci.Control.Visible AndAlso ci.TextVisible AndAlso ci.Text <> ""
                                                      End Sub
            End If
            ci.Caption.Text = ci.Text
            ci.Caption.Font = CaptionFont(ci)
            If ci.AppearanceItemCaption.Options.UseForeColor Then ci.Caption.ForeColor = ci.AppearanceItemCaption.ForeColor
            ci.Caption.Visible = want AndAlso shown AndAlso ci.Control.Visible
            If ci.Control.Parent IsNot Nothing AndAlso Not ci.Control.Parent.Visible Then ci.Caption.Visible = want AndAlso shown
            PlaceCaption(ci)
        End Sub

        Private Sub PlaceCaption(ci As LayoutControlItem)
            Dim l = ci.Caption, c = ci.Control
            If l Is Nothing OrElse c Is Nothing Then Return
            Dim h = l.Font.Height + 2, d = ci.TextToControlDistance
            Dim w = If(ci.TextSize.Width > 0 AndAlso ci.TextAlignMode <> TextAlignModeItem.AutoSize, ci.TextSize.Width, TextRenderer.MeasureText(l.Text, l.Font).Width + 4)
            Select Case ci.TextLocation
                Case Locations.Top
                    l.Bounds = New Rectangle(c.Left, c.Top - d - h, Math.Max(c.Width, w), h)
                Case Locations.Bottom
                    l.Bounds = New Rectangle(c.Left, c.Bottom + d, Math.Max(c.Width, w), h)
                Case Locations.Right
                    l.Bounds = New Rectangle(c.Right + d, c.Top + Math.Max(0, (c.Height - h) \ 2), w, h)
                Case Else
                    l.Bounds = New Rectangle(c.Left - d - w, c.Top + Math.Max(0, Math.Min(3, (c.Height - h) \ 2)), w, h)
            End Select
            l.Anchor = c.Anchor And Not AnchorStyles.Right
        End Sub

        ' Where the content of a group starts, read off a control the designer placed in it (or estimated from the parent).
        Private Function GroupOrigin(g As LayoutControlGroup) As Point
            For Each item In g.Items
                Dim ci = TryCast(item, LayoutControlItem)
                If ci?.Control IsNot Nothing AndAlso ci.Control.Parent Is Me Then
                    Dim x = ci.Padding.Left, y = ci.Padding.Top
                    If ci.TextVisible AndAlso ci.Text <> "" Then
                        If ci.TextLocation = Locations.Top Then y += ci.TextSize.Height + ci.TextToControlDistance
                        If ci.TextLocation = Locations.Default OrElse ci.TextLocation = Locations.Left Then x += ci.TextSize.Width + ci.TextToControlDistance
                    End If
                    Return New Point(ci.Control.Left - ci.Location.X - x, ci.Control.Top - ci.Location.Y - y)
                End If
            Next
            If g.Parent Is Nothing Then Return If(g.GroupBordersVisible, New Point(12, 30), New Point(10, 10))
            Dim o = GroupOrigin(g.Parent)
            Dim inner = If(TypeOf g.Parent Is TabbedControlGroup, New Point(g.Parent.Location.X + 7, g.Parent.Location.Y + 30), If(g.GroupBordersVisible, New Point(7, 26), Point.Empty))
            Return New Point(o.X + g.Location.X + inner.X, o.Y + g.Location.Y + inner.Y)
        End Function

        Private Sub ApplyLabel(sl As SimpleLabelItem, shown As Boolean)
            If sl.Caption Is Nothing Then
                sl.Caption = NewCaption(sl, Nothing)
                Dim o = GroupOrigin(sl.Parent)
                sl.Caption.Bounds = New Rectangle(o.X + sl.Location.X + sl.Padding.Left, o.Y + sl.Location.Y + sl.Padding.Top,
                                                  Math.Max(10, sl.Size.Width - sl.Padding.Left - sl.Padding.Right), Math.Max(10, sl.Size.Height - sl.Padding.Top - sl.Padding.Bottom))
            End If
            sl.Caption.Text = sl.Text
            sl.Caption.Font = CaptionFont(sl)
            sl.Caption.Image = sl.Image
            sl.Caption.TextAlign = If(sl.AppearanceItemCaption.Options.UseTextOptions, sl.AppearanceItemCaption.TextOptions.ToContentAlignment(), ContentAlignment.MiddleLeft)
            If sl.AppearanceItemCaption.Options.UseForeColor Then sl.Caption.ForeColor = sl.AppearanceItemCaption.ForeColor
            sl.Caption.Visible = shown
        End Sub

        ''' <summary>
        ''' DevExpress draws a tabbed group as a frame that holds the selected page's items. Here it
        ''' is a strip of empty TabPages, 24 pixels high, placed above the items, whose controls
        ''' stay children of the panel and are shown or hidden by ApplyGroup.
        ''' </summary>
        Private Sub ApplyTabStrip(tabs As TabbedControlGroup, shown As Boolean)
            If tabs.Strip Is Nothing Then
                Dim o = GroupOrigin(tabs.Parent)
                tabs.Strip = New TabControl With {.Bounds = New Rectangle(o.X + tabs.Location.X, o.Y + tabs.Location.Y, tabs.Size.Width, 24)}
                AddHandler tabs.Strip.SelectedIndexChanged, Sub()
                                                               If applying Then Return
                                                               Dim pg = TryCast(tabs.Items(tabs.Strip.SelectedIndex), LayoutControlGroup)
                                                               If pg IsNot Nothing AndAlso Not pg.PageEnabled Then tabs.Strip.SelectedIndex = tabs.SelectedTabPageIndex Else tabs.SelectedTabPageIndex = tabs.Strip.SelectedIndex
                                                           End Sub
                Controls.Add(tabs.Strip)
                tabs.Strip.BringToFront()
            End If
            Dim s = tabs.Strip
            Do While s.TabPages.Count > tabs.Items.Count
                s.TabPages.RemoveAt(s.TabPages.Count - 1)
            Loop
            For i = 0 To tabs.Items.Count - 1
                If i >= s.TabPages.Count Then s.TabPages.Add(New TabPage)
                s.TabPages(i).Text = tabs.Items(i).Text
            Next
            If tabs.SelectedTabPageIndex < s.TabPages.Count AndAlso s.SelectedIndex <> tabs.SelectedTabPageIndex Then s.SelectedIndex = tabs.SelectedTabPageIndex
            s.Visible = shown
        End Sub

        ' The panel's own scaling (autoscale) applies to the items' sizes too.
        Protected Overrides Sub ScaleControl(factor As SizeF, specified As BoundsSpecified)
            If (specified And BoundsSpecified.Size) <> 0 Then fScale = New SizeF(fScale.Width * factor.Width, fScale.Height * factor.Height)
            Dim withControl = Items().OfType(Of LayoutControlItem).Where(Function(i) i.Control IsNot Nothing).ToList()
            ' Anchors set before the scaling would stretch the scaled controls a second time: set them again once they fit.
            If anchored AndAlso TypeOf Parent Is Form Then
                anchored = False
                withControl.ForEach(Sub(i) i.Control.Anchor = AnchorStyles.Top Or AnchorStyles.Left)
            End If
            scaling = True
            MyBase.ScaleControl(factor, specified)
            scaling = False
            withControl.ForEach(AddressOf KeepInItem)
        End Sub
        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            inLayout = True
            Try
                MyBase.OnLayout(e)
            Finally
                inLayout = False
            End Try
        End Sub
        Protected Overrides Sub OnSizeChanged(e As EventArgs)
            MyBase.OnSizeChanged(e)
            If anchored AndAlso Not scaling AndAlso FreeItems() AndAlso lastSize.Width > 0 AndAlso lastSize.Height > 0 Then
                For Each c As Control In Controls
                    c.Scale(New SizeF(CSng(Width / lastSize.Width), CSng(Height / lastSize.Height)))
                Next
            End If
            lastSize = Size
            If Not anchored Then ApplyLayout()
        End Sub
        ' Items whose sizes the designer left free (custom constraints, no maximum) are stretched and shrunk with the panel.
        Private Function FreeItems() As Boolean
            Return Items().OfType(Of LayoutControlItem).All(Function(i) i.SizeConstraintsType = SizeConstraintsType.Custom AndAlso i.MaxSize.IsEmpty)
        End Function
        ' A user control that scales itself (its own AutoScaleMode) takes the size its item gives it, scaled with the panel (its content with it).
        Private Sub KeepInItem(ci As LayoutControlItem)
            Dim c = TryCast(ci.Control, ContainerControl)
            If inLayout OrElse c Is Nothing OrElse c.AutoScaleMode = AutoScaleMode.Inherit OrElse ci.Size.IsEmpty OrElse c.Parent IsNot Me OrElse c.Dock <> DockStyle.None OrElse (ci.TextVisible AndAlso ci.Text <> "") Then Return
            Dim sz As New Size(CInt((ci.Size.Width - ci.Padding.Left - ci.Padding.Right) * fScale.Width), CInt((ci.Size.Height - ci.Padding.Top - ci.Padding.Bottom) * fScale.Height))
            If c.Size = sz Then Return
            Dim at = c.Location
            c.Scale(New SizeF(CSng(sz.Width / c.Width), CSng(sz.Height / c.Height)))
            c.Bounds = New Rectangle(at, sz)
        End Sub
        ' Anchors are set once the panel holds its controls (a panel docked after EndInit still has its default size then).
        Private Function ContentFits() As Boolean
            Return Items().OfType(Of LayoutControlItem).All(Function(i) i.Control Is Nothing OrElse i.Control.Parent IsNot Me OrElse i.Control.Dock <> DockStyle.None OrElse (i.Control.Right <= Width AndAlso i.Control.Bottom <= Height))
        End Function

        ' Controls on the right/bottom edge follow the panel when it grows: the rightmost widen; tall ones (grids, memos)
        ' grow downwards and whatever lies under a tall one moves down with the bottom edge.
        Private Sub SetAnchors()
            If FreeItems() Then Return
            Dim ctls = Items().OfType(Of LayoutControlItem).Where(Function(i) i.Control IsNot Nothing AndAlso i.Control.Parent Is Me AndAlso i.Control.Dock = DockStyle.None).ToList()
            Dim tall = ctls.Where(Function(i) i.Control.Height > 60 AndAlso Not (i.SizeConstraintsType = SizeConstraintsType.Custom AndAlso i.MaxSize.Height > 0)).Select(Function(i) i.Control).ToList()
            Dim overlapsH = Function(x As Control, y As Control) x.Left < y.Right AndAlso y.Left < x.Right
            Dim overlapsV = Function(x As Control, y As Control) x.Top < y.Bottom AndAlso y.Top < x.Bottom
            Dim growers = tall.Where(Function(t) Not tall.Any(Function(u) u IsNot t AndAlso u.Top >= t.Bottom AndAlso overlapsH(t, u))).ToList()
            For Each i In ctls
                Dim c = i.Control
                Dim a As AnchorStyles = AnchorStyles.Left
                Dim fixedW = i.SizeConstraintsType = SizeConstraintsType.Custom AndAlso i.MaxSize.Width > 0
                If Not fixedW AndAlso c.Right >= Width - 30 AndAlso Not ctls.Any(Function(o) o.Control IsNot c AndAlso o.Control.Left >= c.Right AndAlso overlapsV(o.Control, c)) Then a = a Or AnchorStyles.Right
                If growers.Contains(c) Then
                    a = a Or AnchorStyles.Top Or AnchorStyles.Bottom
                ElseIf growers.Any(Function(t) t.Bottom <= c.Top AndAlso overlapsH(t, c)) Then
                    a = a Or AnchorStyles.Bottom
                Else
                    a = a Or AnchorStyles.Top
                End If
                c.Anchor = a
                PlaceCaption(i)
            Next
            For Each t In Items().OfType(Of TabbedControlGroup)
                If t.Strip IsNot Nothing AndAlso t.Strip.Right >= Width - 30 Then t.Strip.Anchor = AnchorStyles.Left Or AnchorStyles.Top Or AnchorStyles.Right
            Next
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraDataLayout
    ' The editors carry their own bindings (set by the designer); the control keeps the source.
    Public Class DataLayoutControl
        Inherits DevExpress.XtraLayout.LayoutControl
        Public Property DataSource As Object
    End Class
End Namespace
