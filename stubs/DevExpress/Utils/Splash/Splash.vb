' Stand-in for DevExpress.XtraSplashScreen (SplashScreenManager, SplashScreen) and DevExpress.XtraWaitForm (WaitForm, ProgressPanel); forms are shown on the calling (UI) thread.
Imports DevExpress.Utils

Namespace Global.DevExpress.XtraWaitForm
    Public Enum ShowFormOnTopMode
        [Default]
        ObsoleteAboveParent
        AboveParent
        AboveAll
    End Enum

    Public Class WaitForm
        Inherits DevExpress.XtraSplashScreen.SplashFormBase
        Public Property ShowOnTopMode As ShowFormOnTopMode
        Public Overridable Sub SetCaption(caption As String)
        End Sub
        Public Overridable Sub SetDescription(description As String)
        End Sub
    End Class

    ' A caption and a description next to a running marquee bar.
    Public Class ProgressPanel
        Inherits Panel
        Private ReadOnly lblCaption As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 22}
        Private ReadOnly lblDescription As New Label With {.Dock = DockStyle.Fill, .AutoSize = False}
        Private ReadOnly bar As New ProgressBar With {.Dock = DockStyle.Left, .Width = 40, .Style = ProgressBarStyle.Marquee}
        Public Sub New()
            Controls.Add(lblDescription) : Controls.Add(lblCaption) : Controls.Add(bar)
            AddHandler AppearanceCaption.Changed, Sub() AppearanceCaption.ApplyTo(lblCaption)
            AddHandler AppearanceDescription.Changed, Sub() AppearanceDescription.ApplyTo(lblDescription)
            AddHandler Appearance.Changed, Sub() Appearance.ApplyTo(Me)
        End Sub
        Public ReadOnly Property Appearance As New AppearanceObject
        Public ReadOnly Property AppearanceCaption As New AppearanceObject
        Public ReadOnly Property AppearanceDescription As New AppearanceObject
        Public Property AutoHeight As Boolean
        Public Property ImageHorzOffset As Integer
        ''' <summary>
        ''' ShowCaption and ShowDescription, like AutoHeight and ImageHorzOffset, are only stored
        ''' and never change the labels in this stub; in DevExpress, setting ShowCaption or
        ''' ShowDescription to False hides that text.
        ''' </summary>
        Public Property ShowCaption As Boolean = True
        Public Property ShowDescription As Boolean = True
        Public Property Caption As String
            Get
                Return lblCaption.Text
            End Get
            Set(value As String)
                lblCaption.Text = value
            End Set
        End Property
        Public Property Description As String
            Get
                Return lblDescription.Text
            End Get
            Set(value As String)
                lblDescription.Text = value
            End Set
        End Property
    End Class
End Namespace

Namespace Global.DevExpress.XtraSplashScreen
    Public Class SplashFormBase
        Inherits DevExpress.XtraEditors.XtraForm
        Public Sub New()
            FormBorderStyle = FormBorderStyle.None
            ShowInTaskbar = False
            StartPosition = FormStartPosition.CenterScreen
        End Sub
        Public Overridable Sub ProcessCommand(cmd As [Enum], arg As Object)
        End Sub
    End Class

    Public Class SplashScreen
        Inherits SplashFormBase
    End Class

    ' Shows one splash or wait form at a time; Default is the manager of the open form (Nothing when none is open).
    Public Class SplashScreenManager
        Inherits Component
        Private Shared fDefault As SplashScreenManager
        Private ReadOnly formType As Type
        Private ReadOnly parentForm As Form
        Private form As SplashFormBase
        Public Sub New()
        End Sub
        ''' <summary>
        ''' useFadeIn and useFadeOut are accepted but ignored, so the form appears and closes at
        ''' once; DevExpress fades the form in and out when they are True.
        ''' </summary>
        Public Sub New(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            Me.parentForm = parentForm : Me.formType = formType
        End Sub
        Public Sub New(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            Me.New(parentForm, formType, useFadeIn, useFadeOut)
        End Sub
        Public Shared ReadOnly Property [Default] As SplashScreenManager
            Get
                Return fDefault
            End Get
        End Property
        Public ReadOnly Property IsSplashFormVisible As Boolean
            Get
                Return form IsNot Nothing AndAlso Not form.IsDisposed AndAlso form.Visible
            End Get
        End Property
        Public ReadOnly Property ActiveSplashFormTypeInfo As Type
            Get
                Return formType
            End Get
        End Property

        Public Shared Sub ShowForm(formType As Type)
            ShowForm(Nothing, formType, True, True, True)
        End Sub
        Public Shared Sub ShowForm(formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            ShowForm(Nothing, formType, useFadeIn, useFadeOut, True)
        End Sub
        Public Shared Sub ShowForm(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean)
            ShowForm(parentForm, formType, useFadeIn, useFadeOut, True)
        End Sub
        Public Shared Sub ShowForm(parentForm As Form, formType As Type, useFadeIn As Boolean, useFadeOut As Boolean, throwExceptionIfAlreadyOpened As Boolean)
            If fDefault IsNot Nothing AndAlso fDefault.IsSplashFormVisible Then
                If throwExceptionIfAlreadyOpened Then Throw New InvalidOperationException("Splash Form has already been opened")
                Return
            End If
            Dim m As New SplashScreenManager(parentForm, formType, useFadeIn, useFadeOut)
            m.Open()
        End Sub
        Public Shared Sub CloseForm()
            CloseForm(True)
        End Sub
        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean)
            If fDefault Is Nothing OrElse Not fDefault.IsSplashFormVisible Then
                fDefault = Nothing
                If throwExceptionIfAlreadyClosed Then Throw New InvalidOperationException("Splash Form has not been opened")
                Return
            End If
            fDefault.Close()
        End Sub
        ''' <summary>
        ''' closingDelay and parentForm are ignored, so the form closes at once; DevExpress waits
        ''' closingDelay milliseconds before closing.
        ''' </summary>
        Public Shared Sub CloseForm(throwExceptionIfAlreadyClosed As Boolean, closingDelay As Integer, parentForm As Form)
            CloseForm(throwExceptionIfAlreadyClosed)
        End Sub

        Private Sub Open()
            form = CType(Activator.CreateInstance(formType), SplashFormBase)
            If TypeOf form Is DevExpress.XtraWaitForm.WaitForm AndAlso parentForm IsNot Nothing AndAlso parentForm.Visible Then
                form.StartPosition = FormStartPosition.Manual
                form.Location = New Point(parentForm.Left + (parentForm.Width - form.Width) \ 2, parentForm.Top + (parentForm.Height - form.Height) \ 2)
            End If
            form.TopMost = parentForm Is Nothing
            fDefault = Me
            form.Show(parentForm)
            form.Refresh()
        End Sub
        Private Sub Close()
            If form IsNot Nothing Then form.Close() : form.Dispose()
            form = Nothing
            If fDefault Is Me Then fDefault = Nothing
        End Sub
        Public Sub ShowWaitForm()
            If formType IsNot Nothing AndAlso Not IsSplashFormVisible Then Open()
        End Sub
        Public Sub CloseWaitForm()
            Close()
        End Sub
        Public Sub SendCommand(cmd As [Enum], arg As Object)
            If form Is Nothing Then Return
            form.ProcessCommand(cmd, arg)
            form.Refresh()
        End Sub
        Public Sub SetWaitFormCaption(caption As String)
            Dim w = TryCast(form, DevExpress.XtraWaitForm.WaitForm)
            If w IsNot Nothing Then w.SetCaption(caption) : w.Refresh()
        End Sub
        Public Sub SetWaitFormDescription(description As String)
            Dim w = TryCast(form, DevExpress.XtraWaitForm.WaitForm)
            If w IsNot Nothing Then w.SetDescription(description) : w.Refresh()
        End Sub
    End Class
End Namespace
