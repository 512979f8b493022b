' Stand-in for DevExpress.XtraLayout (layout items, groups, tabbed groups and their enums).
Imports DevExpress.Utils
Imports DevExpress.XtraLayout.Utils

Namespace DevExpress.XtraLayout.Utils
    Public Enum LayoutVisibility
        Always
        Never
        OnlyInCustomization
        OnlyInRuntime
    End Enum

    Public Structure Padding
        Public Property Left As Integer
        Public Property Right As Integer
        Public Property Top As Integer
        Public Property Bottom As Integer
        Public Sub New(all As Integer)
            Me.New(all, all, all, all)
        End Sub
        Public Sub New(left As Integer, right As Integer, top As Integer, bottom As Integer)
            Me.Left = left : Me.Right = right : Me.Top = top : Me.Bottom = bottom
        End Sub
    End Structure
End Namespace

Namespace DevExpress.XtraLayout
    Public Enum SizeConstraintsType
        [Default]
        SupportHorzAlignment
        Custom
    End Enum
    Public Enum TextAlignModeItem
        UseParentOptions
        AutoSize
        CustomSize
    End Enum
    Public Enum TextAlignModeGroup
        UseParentOptions
        AlignLocal
        AlignWithChildren
        AutoSize
        CustomSize
    End Enum
    Public Enum TextAlignMode
        AlignInLayoutControl
        AlignInGroups
        AlignInGroupsRecursive
        AutoSize
        CustomSize
    End Enum

    Public Class OptionsItemTextGroup
        Public Property TextAlignMode As TextAlignModeGroup
    End Class

    ' Base of every item: keeps what the designer sets and tells the owning LayoutControl to re-apply on change.
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public MustInherit Class BaseLayoutItem
        Inherits Component
        Implements ISupportInitialize
        Private fText As String = "", fVis As LayoutVisibility, fTextVisible As Boolean = True
        Friend Shown As Boolean?
        Public Property Name As String
        Public Property CustomizationFormText As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property MinSize As Size
        Public Property MaxSize As Size
        Public Property SizeConstraintsType As SizeConstraintsType
        Public Property Padding As New Padding(2)
        Public Property Spacing As Padding
        Public Property TextSize As Size
        Public Property TextLocation As Locations
        Public Property TextToControlDistance As Integer = 5
        Public Property TextAlignMode As TextAlignModeItem
        Public Property AllowHotTrack As Boolean = True
        Public Property AllowHtmlStringInCaption As Boolean
        Public Property Image As Image
        Public Property BestFitWeight As Integer = 100
        Public ReadOnly Property AppearanceItemCaption As New AppearanceObject
        Friend Property Parent As LayoutControlGroup
        Public Property Text As String
            Get
                Return fText
            End Get
            Set(value As String)
                fText = If(value, "") : Changed()
            End Set
        End Property
        Public Property TextVisible As Boolean
            Get
                Return fTextVisible
            End Get
            Set(value As Boolean)
                fTextVisible = value : Changed()
            End Set
        End Property
        Public Property Visibility As LayoutVisibility
            Get
                Return fVis
            End Get
            Set(value As LayoutVisibility)
                fVis = value : Changed()
            End Set
        End Property
        Friend ReadOnly Property IsHidden As Boolean
            Get
                Return Not (fVis = LayoutVisibility.Always OrElse fVis = LayoutVisibility.OnlyInRuntime)
            End Get
        End Property
        Friend Overridable ReadOnly Property Owner As LayoutControl
            Get
                Return Parent?.Owner
            End Get
        End Property
        Protected Sub Changed()
            Owner?.ApplyLayout()
        End Sub
        ''' <summary>
        ''' Empty here, so each property set between BeginInit and EndInit still runs Changed and
        ''' re-applies the owner's layout at once, whereas the real layout items hold back layout
        ''' updates until EndInit.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class LayoutControlItem
        Inherits BaseLayoutItem
        Private fControl As Control
        Friend Caption As Label
        Public Property ControlAlignment As ContentAlignment
        Public Property FillControlToClientArea As Boolean = True
        Public Property Control As Control
            Get
                Return fControl
            End Get
            Set(value As Control)
                fControl = value : Changed()
            End Set
        End Property
    End Class

    Public Class EmptySpaceItem
        Inherits BaseLayoutItem
        Public Sub New()
            TextVisible = False
        End Sub
    End Class

    Public Class SimpleSeparator
        Inherits BaseLayoutItem
    End Class

    ''' <summary>
    ''' Declares no members in this stub, so it has no drag-to-resize logic of its own, unlike the
    ''' real SplitterItem, which the user drags to resize the neighbouring items.
    ''' </summary>
    Public Class SplitterItem
        Inherits BaseLayoutItem
    End Class

    ' Shows its Text as a label at its place in the layout.
    Public Class SimpleLabelItem
        Inherits BaseLayoutItem
        Friend Caption As Label
    End Class

    Public Class LayoutItemCollection
        Inherits ObjectModel.Collection(Of BaseLayoutItem)
        Private ReadOnly group As LayoutControlGroup
        Public Sub New(group As LayoutControlGroup)
            Me.group = group
        End Sub
        Public Sub AddRange(items As BaseLayoutItem())
            For Each i In items
                Add(i)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseLayoutItem)
            MyBase.InsertItem(index, item)
            item.Parent = group
            group.Owner?.ApplyLayout()
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
            group.Owner?.ApplyLayout()
        End Sub
    End Class

    Public Class LayoutControlGroup
        Inherits BaseLayoutItem
        Friend RootOwner As LayoutControl
        Public Sub New()
            Items = New LayoutItemCollection(Me)
        End Sub
        Public ReadOnly Property Items As LayoutItemCollection
        Public Property GroupBordersVisible As Boolean = True
        Public Property EnableIndentsWithoutBorders As DefaultBoolean
        Public Property AllowDrawBackground As Boolean = True
        Public ReadOnly Property OptionsItemText As New OptionsItemTextGroup
        Public Property CaptionImage As Image
        ' A tab page that is not enabled cannot be selected.
        Public Property PageEnabled As Boolean = True
        ' Enables or disables the controls of all the group's items.
        Public Property Enabled As Boolean
            Get
                Return Owner Is Nothing OrElse Owner.Items(Me).OfType(Of LayoutControlItem).All(Function(i) i.Control Is Nothing OrElse i.Control.Enabled)
            End Get
            Set(value As Boolean)
                If Owner Is Nothing Then Return
                For Each i In Owner.Items(Me).OfType(Of LayoutControlItem)
                    If i.Control IsNot Nothing Then i.Control.Enabled = value
                Next
            End Set
        End Property
        Friend Overrides ReadOnly Property Owner As LayoutControl
            Get
                Return If(RootOwner, Parent?.Owner)
            End Get
        End Property
    End Class

    Public Class TabPageCollection
        Private ReadOnly items As LayoutItemCollection
        Friend Sub New(items As LayoutItemCollection)
            Me.items = items
        End Sub
        Public Sub AddRange(pages As BaseLayoutItem())
            items.AddRange(pages)
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As LayoutControlGroup
            Get
                Return CType(items(index), LayoutControlGroup)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return items.Count
            End Get
        End Property
    End Class

    Public Class LayoutTabPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(page As LayoutControlGroup, prevPage As LayoutControlGroup)
            Me.Page = page : Me.PrevPage = prevPage
        End Sub
        Public ReadOnly Property Page As LayoutControlGroup
        Public ReadOnly Property PrevPage As LayoutControlGroup
    End Class
    Public Delegate Sub LayoutTabPageChangedEventHandler(sender As Object, e As LayoutTabPageChangedEventArgs)

    ' Pages are groups; only the selected page's items are shown. A header strip (TabControl) switches pages.
    Public Class TabbedControlGroup
        Inherits LayoutControlGroup
        Private fIndex As Integer
        Friend Strip As TabControl
        Public ReadOnly Property TabPages As TabPageCollection
            Get
                Return New TabPageCollection(Items)
            End Get
        End Property
        Public Event SelectedPageChanged As LayoutTabPageChangedEventHandler
        Public Property SelectedTabPageIndex As Integer
            Get
                Return fIndex
            End Get
            Set(value As Integer)
                If value = fIndex Then Return
                Dim prev = SelectedTabPage
                fIndex = value
                Changed()
                If SelectedTabPage IsNot Nothing AndAlso Owner IsNot Nothing AndAlso Not Owner.Initializing Then RaiseEvent SelectedPageChanged(Me, New LayoutTabPageChangedEventArgs(SelectedTabPage, prev))
            End Set
        End Property
        Public Property HeaderOrientation As DevExpress.XtraTab.TabOrientation
        Public ReadOnly Property SelectedTabPageName As String
            Get
                Return SelectedTabPage?.Name
            End Get
        End Property
        Public Property SelectedTabPage As LayoutControlGroup
            Get
                Return If(fIndex >= 0 AndAlso fIndex < Items.Count, TryCast(Items(fIndex), LayoutControlGroup), Nothing)
            End Get
            Set(value As LayoutControlGroup)
                Dim i = Items.IndexOf(value)
                If i >= 0 Then SelectedTabPageIndex = i
            End Set
        End Property
    End Class
End Namespace
