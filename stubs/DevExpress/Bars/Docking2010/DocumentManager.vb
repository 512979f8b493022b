' Stand-in for DevExpress.XtraBars.Docking2010 (DocumentManager, BaseView, BaseDocument, WindowsUIButton and their event args).
Imports System.Collections.ObjectModel
Imports DevExpress.XtraBars.Docking2010.Views
Imports DevExpress.XtraEditors.ButtonPanel

Namespace DevExpress.XtraBars.Docking2010
    Public Enum ButtonStyle
        PushButton
        CheckButton
    End Enum
    Public Enum ImageLocation
        [Default]
        BeforeText
        AfterText
        AboveText
        BelowText
    End Enum

    ' A header button of a content container; shown as a WinForms Button by the view.
    Public Class WindowsUIButton
        Implements IBaseButton
        Public Sub New()
        End Sub
        Public Sub New(caption As String, image As Image)
            Me.Caption = caption : Me.Image = image
        End Sub
        Public Sub New(caption As String, image As Image, imageIndex As Integer, style As ButtonStyle, groupIndex As Integer)
            Me.New(caption, image) : Me.Style = style : Me.GroupIndex = groupIndex
        End Sub
        ''' <summary>
        ''' This stub ignores imageIndex, imageLocation, width, superTip, useImage, imageUri, isLeft
        ''' and isSeparator, which DevExpress stores on the button.
        ''' </summary>
        Public Sub New(caption As String, image As Image, imageIndex As Integer, imageLocation As ImageLocation, style As ButtonStyle, toolTip As String,
                       useCaption As Boolean, width As Integer, visible As Boolean, superTip As Object, useImage As Boolean, checked As Boolean,
                       enabled As Boolean, tag As Object, imageUri As Object, groupIndex As Integer, isLeft As Boolean, isSeparator As Boolean)
            Me.New(caption, image, imageIndex, style, groupIndex)
            Me.ToolTip = toolTip : Me.UseCaption = useCaption : Me.Visible = visible : Me.Checked = checked : Me.Enabled = enabled : Me.Tag = tag
        End Sub
        Public Property Caption As String Implements IBaseButton.Caption
        Public Property Image As Image
        Public Property Style As ButtonStyle
        Public Property GroupIndex As Integer = -1
        Public Property ToolTip As String
        Public Property UseCaption As Boolean = True
        Public Property Visible As Boolean = True
        Public Property Enabled As Boolean = True
        Public Property Checked As Boolean
        Public Property Tag As Object
    End Class

    Public Class ButtonEventArgs
        Inherits EventArgs
        Public Sub New(button As IBaseButton)
            Me.Button = button
        End Sub
        Public ReadOnly Property Button As IBaseButton
    End Class

    ' Puts its view on the container control (usually the form) once initialized.
    <DesignerCategory("Code")>
    Public Class DocumentManager
        Inherits Component
        Implements ISupportInitialize
        Private fView As BaseView
        Private fHost As Control
        Private initCount As Integer
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public ReadOnly Property ViewCollection As New List(Of BaseView)
        Public Property ShowThumbnailsInTaskBar As DevExpress.Utils.DefaultBoolean
        Public Property ContainerControl As Control
            Get
                Return fHost
            End Get
            Set(value As Control)
                fHost = value : Attach()
            End Set
        End Property
        ''' <summary>
        ''' MdiParent sets the same host as ContainerControl in this stub and the view is placed on
        ''' that form's controls, whereas in DevExpress an MdiParent puts the manager in MDI mode
        ''' with the form's MDI children as documents.
        ''' </summary>
        Public Property MdiParent As Form
            Get
                Return TryCast(fHost, Form)
            End Get
            Set(value As Form)
                fHost = value : Attach()
            End Set
        End Property
        Public Property View As BaseView
            Get
                Return fView
            End Get
            Set(value As BaseView)
                fView = value
                If value IsNot Nothing Then
                    value.Manager = Me
                    If Not ViewCollection.Contains(value) Then ViewCollection.Add(value)
                End If
                Attach()
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            initCount += 1
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            initCount -= 1 : Attach()
        End Sub
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            fView?.RefreshView()
        End Sub
        Private Sub Attach()
            If initCount = 0 AndAlso fView IsNot Nothing AndAlso fHost IsNot Nothing Then fView.Attach(fHost)
        End Sub
    End Class
End Namespace

Namespace DevExpress.XtraBars.Docking2010.Views
    Public Class QueryControlEventArgs
        Inherits EventArgs
        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub
        Public ReadOnly Property Document As BaseDocument
        Public Property Control As Control
    End Class

    Public Class ControlReleasingEventArgs
        Inherits EventArgs
        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub
        Public ReadOnly Property Document As BaseDocument
        Public ReadOnly Property Control As Control
            Get
                Return Document.Control
            End Get
        End Property
        Public Property KeepControl As Boolean = True
        Public Property DisposeControl As Boolean = True
        Public Property Cancel As Boolean
    End Class

    Public Class DocumentEventArgs
        Inherits EventArgs
        Public Sub New(document As BaseDocument)
            Me.Document = document
        End Sub
        Public ReadOnly Property Document As BaseDocument
    End Class

    Public Class DocumentCancelEventArgs
        Inherits DocumentEventArgs
        Public Sub New(document As BaseDocument)
            MyBase.New(document)
        End Sub
        Public Property Cancel As Boolean
    End Class

    ' A document: its control is asked from the view (QueryControl) the first time it is shown.
    <DesignerCategory("Code")>
    Public Class BaseDocument
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Property Caption As String
        Public Property ControlName As String
        Public Property ControlTypeName As String
        Public Property Tag As Object
        Public Property Control As Control
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class BaseDocumentCollection
        Inherits Collection(Of BaseDocument)
        Public Sub AddRange(docs As IEnumerable(Of BaseDocument))
            For Each d In docs : Add(d) : Next
        End Sub
    End Class

    <DesignerCategory("Code")>
    Public MustInherit Class BaseView
        Inherits Component
        Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container?.Add(Me)
        End Sub
        Public Event QueryControl(sender As Object, e As QueryControlEventArgs)
        Public Event ControlReleasing(sender As Object, e As ControlReleasingEventArgs)
        Public Event DocumentActivated(sender As Object, e As DocumentEventArgs)
        Public Event DocumentDeactivated(sender As Object, e As DocumentEventArgs)
        Public Property Manager As DocumentManager
        Public ReadOnly Property Documents As New BaseDocumentCollection
        Public Property ActiveDocument As BaseDocument
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
        Public Sub BeginUpdate()
        End Sub
        Public Sub EndUpdate()
            RefreshView()
        End Sub
        Friend MustOverride Sub Attach(host As Control)
        Friend MustOverride Sub RefreshView()
        ' The document's control, asked through QueryControl when it has none yet.
        Protected Function EnsureControl(doc As BaseDocument) As Control
            If doc.Control Is Nothing Then
                Dim e As New QueryControlEventArgs(doc)
                RaiseEvent QueryControl(Me, e)
                doc.Control = e.Control
                Dim f = TryCast(e.Control, Form)
                If f IsNot Nothing Then f.TopLevel = False : f.FormBorderStyle = FormBorderStyle.None : f.Visible = True
            End If
            Return doc.Control
        End Function
        Protected Sub OnDocumentActivated(doc As BaseDocument, old As BaseDocument)
            If old IsNot Nothing Then RaiseEvent DocumentDeactivated(Me, New DocumentEventArgs(old))
            If doc IsNot Nothing Then RaiseEvent DocumentActivated(Me, New DocumentEventArgs(doc))
        End Sub
        ' A document's control leaves the screen: kept unless a ControlReleasing handler clears KeepControl.
        Protected Sub ReleaseControl(doc As BaseDocument)
            If doc?.Control Is Nothing Then Return
            Dim e As New ControlReleasingEventArgs(doc)
            RaiseEvent ControlReleasing(Me, e)
            If e.Cancel OrElse e.KeepControl Then Return
            Dim c = doc.Control
            doc.Control = Nothing
            c.Parent?.Controls.Remove(c)
            If e.DisposeControl Then c.Dispose()
        End Sub
    End Class
End Namespace
