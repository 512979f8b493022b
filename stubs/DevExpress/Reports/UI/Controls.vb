' Stand-in for DevExpress.XtraReports.UI report controls (XRControl, XRLabel, XRPanel, XRPictureBox, XRPageInfo, XRBarCode, XRLine) and their bindings.
Imports System.Collections.ObjectModel
Imports System.Drawing.Printing
Imports DevExpress.XtraPrinting

Namespace Global.DevExpress.XtraReports
    Public Enum ScriptLanguage
        CSharp = 0 : VisualBasic = 1 : JScript = 2
    End Enum
End Namespace

Namespace Global.DevExpress.XtraReports.UI
    Public Enum SummaryRunning
        None = 0 : Group = 1 : Page = 2 : Report = 3
    End Enum
    ''' <summary>
    ''' Only some of the library's SummaryFunc members exist here, so summary functions such as
    ''' Median or StdDev have no value in this enum.
    ''' </summary>
    Public Enum SummaryFunc
        Avg = 0 : Count = 1 : Sum = 2 : RecordNumber = 3 : Percent = 4 : Max = 5 : Min = 6 : DCount = 13 : DSum = 14
    End Enum
    Public Enum LineDirection
        Horizontal = 0 : Vertical = 1 : Slant = 2 : BackSlant = 3
    End Enum

    ''' A list of report items with AddRange and lookup by name.
    Public Class XRCollection(Of T) : Inherits Collection(Of T)
        Public Sub AddRange(items As IEnumerable(Of T))
            For Each i In items
                Add(i)
            Next
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.FirstOrDefault(Function(x) String.Equals(CObj(x).Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
        Public Sub SetChildIndex(item As T, index As Integer)
            If Remove(item) Then Insert(Math.Max(0, Math.Min(Count, index)), item)
        End Sub
    End Class

    Public Class XRControlCollection : Inherits XRCollection(Of XRControl)
        Private ReadOnly _owner As XRControl
        Friend Sub New(owner As XRControl)
            _owner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As XRControl)
            If item.Parent IsNot Nothing AndAlso item.Parent IsNot _owner Then item.Parent.Controls.Remove(item)
            If Contains(item) Then Return
            item.Parent = _owner
            MyBase.InsertItem(index, item)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            Me(index).Parent = Nothing
            MyBase.RemoveItem(index)
        End Sub
        Protected Overrides Sub ClearItems()
            For Each c In Me
                c.Parent = Nothing
            Next
            MyBase.ClearItems()
        End Sub
    End Class

    Public Class XRBinding
        Public Sub New()
        End Sub
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String)
            Me.PropertyName = propertyName : Me.DataSource = dataSource : Me.DataMember = dataMember
        End Sub
        Public Sub New(propertyName As String, dataSource As Object, dataMember As String, formatString As String)
            Me.New(propertyName, dataSource, dataMember)
            Me.FormatString = formatString
        End Sub
        Public Property PropertyName As String
        Public Property DataSource As Object
        Public Property DataMember As String
        Public Property FormatString As String
    End Class

    Public Class XRBindingCollection : Inherits Collection(Of XRBinding)
        Public Sub AddRange(items As XRBinding())
            For Each b In items
                Add(b)
            Next
        End Sub
        Public Overloads Function Add(propertyName As String, dataSource As Object, dataMember As String) As XRBinding
            Return Add(propertyName, dataSource, dataMember, Nothing)
        End Function
        Public Overloads Function Add(propertyName As String, dataSource As Object, dataMember As String, formatString As String) As XRBinding
            Dim b As New XRBinding(propertyName, dataSource, dataMember, formatString)
            Add(b)
            Return b
        End Function
        Default Public Overloads ReadOnly Property Item(propertyName As String) As XRBinding
            Get
                Return Me.FirstOrDefault(Function(b) String.Equals(b.PropertyName, propertyName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class StylePriority
        Public Property UseFont As Boolean = True
        Public Property UseTextAlignment As Boolean = True
        Public Property UseBorders As Boolean = True
        Public Property UseBorderWidth As Boolean = True
        Public Property UseBorderColor As Boolean = True
        Public Property UseForeColor As Boolean = True
        Public Property UseBackColor As Boolean = True
        Public Property UsePadding As Boolean = True
    End Class

    Public Class XRSummary
        Public Sub New()
        End Sub
        Public Sub New(running As SummaryRunning, func As SummaryFunc, formatString As String)
            Me.Running = running : Me.Func = func : Me.FormatString = formatString
        End Sub
        Public Property Running As SummaryRunning
        Public Property Func As SummaryFunc = SummaryFunc.Sum
        Public Property FormatString As String
        Public Property IgnoreNullValues As Boolean
    End Class

    ''' Base of all report elements. Sizes and positions are in units of Dpi dots per inch.
    <DesignTimeVisible(False), ToolboxItem(False)>
    Public Class XRControl : Inherits Component
        Private _dpi As Single, _font As Font, _align As TextAlignment?
        Private Shared ReadOnly DefaultFont As New Font("Times New Roman", 9.75F)
        Public Sub New()
            Controls = New XRControlCollection(Me)
        End Sub
        Public Property Name As String = ""
        Public Overridable Property Text As String = ""
        Public Property Tag As Object
        Public Property LeftF As Single
        Public Property TopF As Single
        Public Property WidthF As Single = 100
        Public Overridable Property HeightF As Single = 23
        Public Property Visible As Boolean = True
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property WordWrap As Boolean = True
        Public Property Multiline As Boolean
        Public Property KeepTogether As Boolean
        Public Property ForeColor As Color = Color.Empty
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Black
        Public Property Borders As BorderSide
        Public Property BorderWidth As Single = 1
        Public Property Padding As PaddingInfo
        Public Property TextFormatString As String
        Public ReadOnly Property StylePriority As New StylePriority
        Public ReadOnly Property DataBindings As New XRBindingCollection
        Public ReadOnly Property Controls As XRControlCollection
        Public ReadOnly Property FormattingRules As New XRCollection(Of FormattingRule)
        <Browsable(False)> Public Property Parent As XRControl
        Public Event BeforePrint As PrintEventHandler
        Public Event AfterPrint As EventHandler

        Public Property Dpi As Single
            Get
                Return If(_dpi > 0, _dpi, If(Parent IsNot Nothing, Parent.Dpi, 100.0F))
            End Get
            Set(value As Single)
                _dpi = value
            End Set
        End Property
        Public Property Font As Font
            Get
                Return If(_font, If(Parent IsNot Nothing, Parent.Font, DefaultFont))
            End Get
            Set(value As Font)
                _font = value
            End Set
        End Property
        Public Property TextAlignment As TextAlignment
            Get
                Return If(_align, If(Parent IsNot Nothing, Parent.TextAlignment, TextAlignment.TopLeft))
            End Get
            Set(value As TextAlignment)
                _align = value
            End Set
        End Property
        Public Property LocationFloat As Global.DevExpress.Utils.PointFloat
            Get
                Return New Global.DevExpress.Utils.PointFloat(LeftF, TopF)
            End Get
            Set(value As Global.DevExpress.Utils.PointFloat)
                LeftF = value.X : TopF = value.Y
            End Set
        End Property
        Public Property SizeF As SizeF
            Get
                Return New SizeF(WidthF, HeightF)
            End Get
            Set(value As SizeF)
                WidthF = value.Width : HeightF = value.Height
            End Set
        End Property
        Public Property Width As Integer
            Get
                Return CInt(WidthF)
            End Get
            Set(value As Integer)
                WidthF = value
            End Set
        End Property
        Public Property Height As Integer
            Get
                Return CInt(HeightF)
            End Get
            Set(value As Integer)
                HeightF = value
            End Set
        End Property
        <Browsable(False)> Public ReadOnly Property Report As XtraReport
            Get
                Dim c = Me
                While c IsNot Nothing AndAlso Not TypeOf c Is XtraReport
                    c = c.Parent
                End While
                Return CType(c, XtraReport)
            End Get
        End Property
        Friend Function FireBeforePrint() As Boolean
            Dim e As New PrintEventArgs
            RaiseEvent BeforePrint(Me, e)
            Return Not e.Cancel
        End Function
        Friend Sub FireAfterPrint()
            RaiseEvent AfterPrint(Me, EventArgs.Empty)
        End Sub
        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

    Public Class XRLabel : Inherits XRControl
        Public Property Summary As XRSummary
    End Class

    Public Class XRPanel : Inherits XRControl
    End Class

    Public Class XRPictureBox : Inherits XRControl
        Public Property Image As Image
        Public Property ImageUrl As String
        Public Property Sizing As ImageSizeMode
    End Class

    Public Class XRPageInfo : Inherits XRLabel
        Public Property PageInfo As PageInfo = PageInfo.NumberOfTotal
        Public Property Format As String
        Public Property StartPageNumber As Integer = 1
    End Class

    Public Class XRBarCode : Inherits XRControl
        Public Property Symbology As BarCode.BarCodeGeneratorBase = New BarCode.Code128Generator
        Public Property [Module] As Single = 2
        Public Property AutoModule As Boolean
        Public Property ShowText As Boolean = True
    End Class

    Public Class XRLine : Inherits XRControl
        Public Property LineDirection As LineDirection
        Public Property LineWidth As Integer = 1
    End Class

    Public Class FormattingRule : Inherits Component
        Public Property Name As String
        Public Property Condition As String
        Public Property DataSource As Object
        Public Property DataMember As String
    End Class

    Public Class CalculatedField : Inherits Component
        Public Property Name As String
        Public Property Expression As String
        Public Property DataMember As String
        Public Property DataSource As Object
        Public Property DisplayName As String
        Public Property FieldType As FieldType
    End Class
    Public Enum FieldType
        None = 0 : [String] = 1 : [DateTime] = 2 : [TimeSpan] = 3 : [Byte] = 4 : [Int16] = 5 : [Int32] = 6 : [Float] = 7 : [Double] = 8 : [Decimal] = 9 : [Boolean] = 10 : [Guid] = 11
    End Enum
End Namespace

Namespace Global.DevExpress.XtraReports.Parameters
    Public Class Parameter : Inherits Component
        Public Property Name As String
        Public Property Description As String
        Public Property Type As Type = GetType(String)
        Public Property Value As Object
        Public Property Visible As Boolean = True
    End Class

    Public Class ParameterCollection : Inherits UI.XRCollection(Of Parameter)
    End Class
End Namespace
