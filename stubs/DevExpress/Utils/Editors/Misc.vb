' Stand-in for DevExpress.XtraEditors miscellaneous controls (tile elements, progress bars, SearchControl, TokenEdit, FilterControl, font edit item) and DevExpress.Utils.Drawing.GraphicsCache.
Imports DevExpress.Utils
Imports DevExpress.Utils.Drawing
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Repository

Namespace Global.DevExpress.XtraEditors
    Public Enum TileItemContentAlignment
        [Default]
        TopLeft
        TopCenter
        TopRight
        MiddleLeft
        MiddleCenter
        MiddleRight
        BottomLeft
        BottomCenter
        BottomRight
        Manual
    End Enum
    Public Enum TileItemImageScaleMode
        [Default]
        NoScale
        Stretch
        StretchHorizontal
        StretchVertical
        ZoomInside
        ZoomOutside
        Squeeze
    End Enum
    Public Enum TileItemSize
        [Default]
        Small
        Medium
        Wide
        Large
    End Enum
    Public Interface ITileItemProperties
        Property AllowHtmlDraw As DefaultBoolean
        Property IsLarge As DefaultBoolean
        Property ItemSize As TileItemSize
    End Interface
    Public Class TileItemProperties
        Implements ITileItemProperties
        Public Property AllowHtmlDraw As DefaultBoolean Implements ITileItemProperties.AllowHtmlDraw
        Public Property IsLarge As DefaultBoolean Implements ITileItemProperties.IsLarge
        Public Property ItemSize As TileItemSize Implements ITileItemProperties.ItemSize
    End Class
    Public Class TileItemAppearances
        Inherits StateAppearances
    End Class
    ' One text or image part of a tile.
    Public Class TileItemElement
        Public Property Text As String = ""
        Public Property Image As Image
        Public Property ImageAlignment As TileItemContentAlignment
        Public Property ImageScaleMode As TileItemImageScaleMode
        Public Property ImageSize As Size
        Public Property TextAlignment As TileItemContentAlignment
        Public Property TextLocation As Point
        Public Property ImageLocation As Point
        Public Property Tag As Object
        Public ReadOnly Property Appearance As New TileItemAppearances
    End Class
    Public Class TileItemElementCollection
        Inherits System.Collections.ObjectModel.Collection(Of TileItemElement)
        Public Sub AddRange(elements As IEnumerable(Of TileItemElement))
            For Each e In elements : Add(e) : Next
        End Sub
    End Class

    Public Class ProgressBarControl
        Inherits BaseEdit
        Protected ReadOnly Bar As New ProgressBar
        Public Sub New()
            SetInner(Bar)
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemProgressBar
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemProgressBar
            Get
                Return CType(MyBase.Properties, RepositoryItemProgressBar)
            End Get
        End Property
        Protected Overrides Sub OnPropertiesChanged()
            MyBase.OnPropertiesChanged()
            Bar.Minimum = Properties.Minimum : Bar.Maximum = Math.Max(Properties.Minimum, Properties.Maximum) : Bar.Step = Properties.Step
        End Sub
        Protected Overrides Sub ShowValue(value As Object)
            If Bar.Style = ProgressBarStyle.Marquee Then Return
            Dim v = If(value Is Nothing OrElse TypeOf value Is DBNull, 0, Convert.ToInt32(value))
            Bar.Value = Math.Min(Bar.Maximum, Math.Max(Bar.Minimum, v))
        End Sub
        Public Property Position As Integer
            Get
                Return If(EditValue Is Nothing, 0, Convert.ToInt32(EditValue))
            End Get
            Set(value As Integer)
                EditValue = value
            End Set
        End Property
        Public Sub PerformStep()
            Position += Properties.Step
        End Sub
        Public Sub Increment(value As Integer)
            Position += value
        End Sub
    End Class
    Public Class MarqueeProgressBarControl
        Inherits ProgressBarControl
        ''' <summary>
        ''' CreateRepositoryItem is not overridden, so Properties stays a RepositoryItemProgressBar
        ''' in this stub. In DevExpress, this control's Properties is a
        ''' RepositoryItemMarqueeProgressBar.
        ''' </summary>
        Public Sub New()
            Bar.Style = ProgressBarStyle.Marquee
        End Sub
    End Class

    ' Carries the search text to its Client (a grid) after FindDelay; the client asks IsSearchColumn for each column.
    Public Interface ISearchControlClient
        Sub ApplyFindFilter(searchControl As SearchControl, text As String)
    End Interface
    Public Class QueryIsSearchColumnEventArgs
        Inherits EventArgs
        Public Sub New(fieldName As String, caption As String, dataType As Type)
            Me.FieldName = fieldName : Me.Caption = caption : Me.DataType = dataType
        End Sub
        Public ReadOnly Property FieldName As String
        Public ReadOnly Property Caption As String
        Public ReadOnly Property DataType As Type
        Public Property IsSearchColumn As Boolean = True
    End Class
    Public Delegate Sub QueryIsSearchColumnEventHandler(sender As Object, e As QueryIsSearchColumnEventArgs)

    Public Class SearchControl
        Inherits ButtonEdit
        Private WithEvents timer As New Timer With {.Interval = 1000}
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemSearchControl
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemSearchControl
            Get
                Return CType(MyBase.Properties, RepositoryItemSearchControl)
            End Get
        End Property
        Public Property Client As Object
            Get
                Return Properties.Client
            End Get
            Set(value As Object)
                Properties.Client = value
            End Set
        End Property
        Public Event QueryIsSearchColumn As QueryIsSearchColumnEventHandler
        Public Function IsSearchColumn(fieldName As String, caption As String, dataType As Type) As Boolean
            Dim e As New QueryIsSearchColumnEventArgs(fieldName, caption, dataType)
            RaiseEvent QueryIsSearchColumn(Me, e)
            Return e.IsSearchColumn
        End Function
        Public Sub New()
            AddHandler Properties.ButtonClick, Sub(s, e)
                                                   If e.Button.Kind = ButtonPredefines.Clear OrElse e.Button.Kind = ButtonPredefines.Delete Then EditValue = Nothing
                                                   ApplyFilter()
                                               End Sub
        End Sub
        Protected Overrides Sub OnEditValueChanged()
            MyBase.OnEditValueChanged()
            timer.Stop()
            timer.Interval = Math.Max(1, Properties.FindDelay)
            If Inner IsNot Nothing AndAlso Inner.ContainsFocus Then timer.Start() Else ApplyFilter()
        End Sub
        Private Sub timer_Tick(sender As Object, e As EventArgs) Handles timer.Tick
            timer.Stop() : ApplyFilter()
        End Sub
        Public Sub ApplyFilter()
            Dim t = Convert.ToString(EditValue)
            If TypeOf Client Is ISearchControlClient Then CType(Client, ISearchControlClient).ApplyFindFilter(Me, t)
        End Sub
        Public Sub ClearFilter()
            EditValue = Nothing
        End Sub
    End Class

    Public Class TokenEditToken
        Public Sub New()
        End Sub
        Public Sub New(description As String, value As Object)
            Me.Description = description : Me.Value = value
        End Sub
        Public Property Description As String
        Public Property Value As Object
        Public Overrides Function ToString() As String
            Return Description
        End Function
    End Class
    Public Class TokenEditValidateTokenEventArgs
        Inherits EventArgs
        Public Sub New(description As String, value As Object)
            Me.Description = description : Me.Value = value
        End Sub
        Public ReadOnly Property Description As String
        Public Property Value As Object
        Public Property IsValid As Boolean
    End Class
    Public Delegate Sub TokenEditValidateTokenEventHandler(sender As Object, e As TokenEditValidateTokenEventArgs)
    Public Class TokenEditTokenClickEventArgs
        Inherits EventArgs
        Public Sub New(description As String, value As Object)
            Me.Description = description : Me.Value = value
        End Sub
        Public ReadOnly Property Description As String
        Public ReadOnly Property Value As Object
    End Class
    Public Delegate Sub TokenEditTokenClickEventHandler(sender As Object, e As TokenEditTokenClickEventArgs)
    Public Class TokenEditCustomDrawTokenGlyphEventArgs
        Inherits EventArgs
        Public Property Value As Object
        Public Property Description As String
        Public Property Cache As GraphicsCache
        Public Property Graphics As Graphics
        Public Property GlyphBounds As Rectangle
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub TokenEditCustomDrawTokenGlyphEventHandler(sender As Object, e As TokenEditCustomDrawTokenGlyphEventArgs)

    ' Tokens listed in a ListBox; EditValue is the tokens' values joined by the first separator.
    Public Class TokenEdit
        Inherits BaseEdit
        Private ReadOnly list As New ListBox With {.IntegralHeight = False}
        Private ReadOnly selected As New List(Of TokenEditToken)
        Public Sub New()
            SetInner(list)
            EditValue = ""
            AddHandler list.KeyDown, Sub(s, e)
                                         If e.KeyCode = Keys.Delete AndAlso Not e.Handled AndAlso list.SelectedIndex >= 0 AndAlso Not Properties.ReadOnly Then
                                             selected.RemoveAt(list.SelectedIndex) : SetValueFromUser(JoinValues())
                                         End If
                                     End Sub
            AddHandler list.DoubleClick, Sub()
                                             If list.SelectedIndex >= 0 Then Properties.RaiseTokenDoubleClick(Me, New TokenEditTokenClickEventArgs(selected(list.SelectedIndex).Description, selected(list.SelectedIndex).Value))
                                         End Sub
        End Sub
        Protected Overrides Function CreateRepositoryItem() As RepositoryItem
            Return New RepositoryItemTokenEdit
        End Function
        <DesignerSerializationVisibility(DesignerSerializationVisibility.Content)>
        Public Shadows ReadOnly Property Properties As RepositoryItemTokenEdit
            Get
                Return CType(MyBase.Properties, RepositoryItemTokenEdit)
            End Get
        End Property
        Public Event ValidateToken As TokenEditValidateTokenEventHandler
        Private Function JoinValues() As String
            Return String.Join(Properties.Separators.FirstOrDefault(), selected.Select(Function(t) Convert.ToString(t.Value)))
        End Function
        ' Parses EditValue: known tokens by value or description, new ones only when ValidateToken accepts them.
        Protected Overrides Sub ShowValue(value As Object)
            selected.Clear()
            For Each part In Convert.ToString(value).Split(Properties.Separators.ToArray(), StringSplitOptions.RemoveEmptyEntries).Select(Function(p) p.Trim()).Where(Function(p) p <> "")
                Dim tok = Properties.Tokens.FirstOrDefault(Function(t) Convert.ToString(t.Value) = part OrElse t.Description = part)
                If tok Is Nothing Then
                    Dim e As New TokenEditValidateTokenEventArgs(part, part)
                    RaiseEvent ValidateToken(Me, e)
                    If e.IsValid Then tok = New TokenEditToken(part, e.Value) : Properties.Tokens.Add(tok)
                End If
                If tok IsNot Nothing AndAlso Not selected.Contains(tok) Then selected.Add(tok)
            Next
            list.Items.Clear()
            list.Items.AddRange(selected.Cast(Of Object)().ToArray())
        End Sub
        Public Function GetTokenList() As List(Of TokenEditToken)
            Return selected.ToList()
        End Function
        Public Shadows Function Validate() As Boolean
            UpdateInner()
            Dim v = JoinValues()
            If Not Equals(Convert.ToString(EditValue), v) Then EditValue = v
            Return DoValidate()
        End Function
    End Class

    ' Shows the filter of its source as criteria text; edited text is parsed back into FilterCriteria.
    Public Class FilterControl
        Inherits Control
        Private ReadOnly box As New TextBox With {.Multiline = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical}
        Public Sub New()
            Controls.Add(box)
        End Sub
        Public Property SourceControl As Object
        Public Property ShowOperandTypeIcon As Boolean
        Public Property FilterCriteria As DevExpress.Data.Filtering.CriteriaOperator
            Get
                Return If(box.Text.Trim() = "", Nothing, DevExpress.Data.Filtering.CriteriaOperator.Parse(box.Text))
            End Get
            Set(value As DevExpress.Data.Filtering.CriteriaOperator)
                box.Text = If(value Is Nothing, "", value.ToString())
            End Set
        End Property
        Public Sub ApplyFilter()
            If SourceControl Is Nothing Then Return
            Try
                SourceControl.MainView.ActiveFilterCriteria = FilterCriteria
            Catch ex As MissingMemberException
            End Try
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.XtraEditors.Repository
    Public Class RepositoryItemProgressBar
        Inherits RepositoryItem
        Public Property Minimum As Integer
        Public Property Maximum As Integer = 100
        Public Property [Step] As Integer = 10
        ''' <summary>
        ''' ShowTitle and PercentView are stored here but nothing reads them, so the bar never shows
        ''' any text. In DevExpress, ShowTitle makes the bar show its position as text, and
        ''' PercentView shows it as a percentage.
        ''' </summary>
        Public Property ShowTitle As Boolean
        Public Property PercentView As Boolean = True
    End Class
    Public Class RepositoryItemMarqueeProgressBar
        Inherits RepositoryItemProgressBar
    End Class
    Public Class RepositoryItemSearchControl
        Inherits RepositoryItemButtonEdit
        Public Property Client As Object
        Public Property FindDelay As Integer = 1000
        Public Property ShowClearButton As Boolean = True
        Public Property ShowSearchButton As Boolean = True
        Public Property ShowMRUButton As Boolean
    End Class
    Public Class ClearButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Clear)
        End Sub
        ''' <summary>
        ''' This stub ignores imageLocation. The DevExpress constructor applies it to the button's
        ''' image placement.
        ''' </summary>
        Public Sub New(width As Integer, imageLocation As ImageLocation, image As Image, enabled As Boolean, visible As Boolean)
            MyBase.New(ButtonPredefines.Clear)
            Me.Width = width : Me.Image = image : Me.Enabled = enabled : Me.Visible = visible
        End Sub
        Public Sub New(caption As String, width As Integer, enabled As Boolean, visible As Boolean, imageLocation As ImageLocation, image As Image, isLeft As Boolean,
                       shortcut As DevExpress.Utils.KeyShortcut, appearance As DevExpress.Utils.AppearanceObject, toolTip As String, tag As Object, superTip As DevExpress.Utils.SuperToolTip, enableImageTransparency As Boolean)
            MyBase.New(ButtonPredefines.Clear, caption, width, enabled, visible, isLeft, imageLocation, image, shortcut, appearance, toolTip, tag, superTip, enableImageTransparency)
        End Sub
    End Class
    Public Class SearchButton
        Inherits EditorButton
        Public Sub New()
            MyBase.New(ButtonPredefines.Search)
        End Sub
        ''' <summary>
        ''' As with ClearButton, this stub ignores imageLocation, while DevExpress applies it to the
        ''' button.
        ''' </summary>
        Public Sub New(width As Integer, imageLocation As ImageLocation, image As Image, enabled As Boolean, visible As Boolean)
            MyBase.New(ButtonPredefines.Search)
            Me.Width = width : Me.Image = image : Me.Enabled = enabled : Me.Visible = visible
        End Sub
    End Class
    Public Class RepositoryItemTokenEdit
        Inherits RepositoryItem
        Public ReadOnly Property Tokens As New List(Of TokenEditToken)
        Public ReadOnly Property Separators As New List(Of String) From {","}
        Public Property EditMode As Integer
        Public Property ShowDropDown As Boolean
        Public Event TokenDoubleClick As TokenEditTokenClickEventHandler
        ''' <summary>
        ''' This stub never raises TokenClick or CustomDrawTokenGlyph, so a single click on a token
        ''' and glyph painting do nothing. DevExpress raises TokenClick when a token is clicked and
        ''' CustomDrawTokenGlyph when a token's glyph is painted.
        ''' </summary>
        Public Event TokenClick As TokenEditTokenClickEventHandler
        Public Event CustomDrawTokenGlyph As TokenEditCustomDrawTokenGlyphEventHandler
        Public Sub RaiseTokenDoubleClick(sender As Object, e As TokenEditTokenClickEventArgs)
            RaiseEvent TokenDoubleClick(sender, e)
        End Sub
    End Class
    Public Class RepositoryItemFontEdit
        Inherits RepositoryItemComboBox
        Public Sub New()
            Items.AddRange(FontFamily.Families.Select(Function(f) f.Name).ToArray())
        End Sub
    End Class
End Namespace

Namespace Global.DevExpress.Utils.Drawing
    Public Class XPaint
        ''' <summary>
        ''' This stub ignores enabled, so a disabled image is drawn in full colour. DevExpress draws
        ''' it greyed when enabled is False.
        ''' </summary>
        Public Sub DrawImage(g As Graphics, img As Image, dest As Rectangle, src As Rectangle, enabled As Boolean)
            g.DrawImage(img, dest, src, GraphicsUnit.Pixel)
        End Sub
    End Class
    Public Class GraphicsCache
        Implements IDisposable
        Public Sub New(g As Graphics)
            Graphics = g
        End Sub
        Public ReadOnly Property Graphics As Graphics
        Public ReadOnly Property Paint As New XPaint
        ''' <summary>
        ''' Dispose does nothing in this stub. The DevExpress GraphicsCache releases the pens,
        ''' brushes and fonts it has cached.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class
End Namespace
