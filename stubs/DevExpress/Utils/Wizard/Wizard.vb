' Stand-in for DevExpress.XtraWizard (WizardControl with real Back/Next/Finish/Cancel buttons, wizard pages and their validating events).
Namespace Global.DevExpress.XtraWizard
    Public Enum Direction
        Forward
        Backward
    End Enum
    Public Enum WizardStyle
        Wizard97
        WizardAero
    End Enum

    Public Class WizardPageValidatingEventArgs
        Inherits EventArgs
        Public Sub New(direction As Direction)
            Me.Direction = direction
        End Sub
        Public ReadOnly Property Direction As Direction
        Public Property Valid As Boolean = True
        Public Property ErrorText As String
        Public Property ErrorIconType As ToolTipIcon
    End Class
    Public Delegate Sub WizardPageValidatingEventHandler(sender As Object, e As WizardPageValidatingEventArgs)
    Public Class WizardPageChangingEventArgs
        Inherits CancelEventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage : Me.Page = page : Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class
    Public Delegate Sub WizardPageChangingEventHandler(sender As Object, e As WizardPageChangingEventArgs)
    Public Class WizardPageChangedEventArgs
        Inherits EventArgs
        Public Sub New(prevPage As BaseWizardPage, page As BaseWizardPage, direction As Direction)
            Me.PrevPage = prevPage : Me.Page = page : Me.Direction = direction
        End Sub
        Public ReadOnly Property PrevPage As BaseWizardPage
        Public ReadOnly Property Page As BaseWizardPage
        Public ReadOnly Property Direction As Direction
    End Class
    Public Delegate Sub WizardPageChangedEventHandler(sender As Object, e As WizardPageChangedEventArgs)
    Public Class WizardCommandButtonClickEventArgs
        Inherits EventArgs
        Public Sub New(page As BaseWizardPage)
            Me.Page = page
        End Sub
        Public ReadOnly Property Page As BaseWizardPage
        Public Property Handled As Boolean
    End Class
    Public Delegate Sub WizardCommandButtonClickEventHandler(sender As Object, e As WizardCommandButtonClickEventArgs)

    Public Class BaseWizardPage
        Inherits Panel
        Private fAllowNext As Boolean = True, fAllowBack As Boolean = True
        Public Property DescriptionText As String
        Public Property AllowCancel As Boolean = True
        Public Property AllowFinish As Boolean = True
        Public Property AllowNext As Boolean
            Get
                Return fAllowNext
            End Get
            Set(value As Boolean)
                fAllowNext = value : Wizard?.UpdateButtons()
            End Set
        End Property
        Public Property AllowBack As Boolean
            Get
                Return fAllowBack
            End Get
            Set(value As Boolean)
                fAllowBack = value : Wizard?.UpdateButtons()
            End Set
        End Property
        Public ReadOnly Property Wizard As WizardControl
            Get
                Return TryCast(Parent, WizardControl)
            End Get
        End Property
        <Browsable(True), EditorBrowsable(EditorBrowsableState.Always)>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(value As String)
                MyBase.Text = value : Wizard?.UpdateButtons()
            End Set
        End Property
        Public Event PageValidating As WizardPageValidatingEventHandler
        Public Event PageInit As EventHandler
        Public Event PageCommit As EventHandler
        Public Event PageRollback As EventHandler
        Friend Function RaiseValidating(d As Direction) As WizardPageValidatingEventArgs
            Dim e As New WizardPageValidatingEventArgs(d)
            RaiseEvent PageValidating(Me, e)
            Return e
        End Function
        Friend Sub RaiseInit()
            RaiseEvent PageInit(Me, EventArgs.Empty)
        End Sub
        Friend Sub RaiseCommit()
            RaiseEvent PageCommit(Me, EventArgs.Empty)
        End Sub
        Friend Sub RaiseRollback()
            RaiseEvent PageRollback(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class WizardPage
        Inherits BaseWizardPage
    End Class

    ' A page with its title (Text) in large type, a large intro text (IntroductionText / FinishText) and a line at the bottom (ProceedText).
    Public Class TextWizardPage
        Inherits BaseWizardPage
        Protected ReadOnly Body As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 80}
        Protected ReadOnly Proceed As New Label With {.Dock = DockStyle.Bottom, .AutoSize = False, .Height = 24}
        Private ReadOnly Title As New Label With {.Dock = DockStyle.Top, .AutoSize = False, .Height = 48, .Font = New Font(SystemFonts.DefaultFont.FontFamily, 16, FontStyle.Bold)}
        Public Sub New()
            Controls.Add(Body) : Controls.Add(Proceed) : Controls.Add(Title)
        End Sub
        Protected Overrides Sub OnTextChanged(e As EventArgs)
            MyBase.OnTextChanged(e) : Title.Text = Text
        End Sub
        Public Property ProceedText As String
            Get
                Return Proceed.Text
            End Get
            Set(value As String)
                Proceed.Text = value
            End Set
        End Property
    End Class
    Public Class WelcomeWizardPage
        Inherits TextWizardPage
        Public Property IntroductionText As String
            Get
                Return Body.Text
            End Get
            Set(value As String)
                Body.Text = value
            End Set
        End Property
    End Class
    Public Class CompletionWizardPage
        Inherits TextWizardPage
        Public Property FinishText As String
            Get
                Return Body.Text
            End Get
            Set(value As String)
                Body.Text = value
            End Set
        End Property
    End Class

    Public Class WizardPageCollection
        Inherits System.Collections.ObjectModel.Collection(Of BaseWizardPage)
        Private ReadOnly owner As WizardControl
        Friend Sub New(owner As WizardControl)
            Me.owner = owner
        End Sub
        ' The given order wins over the order the pages were added to Controls.
        Public Sub AddRange(pages As BaseWizardPage())
            For Each p In pages
                Remove(p) : Add(p)
            Next
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As BaseWizardPage)
            MyBase.InsertItem(index, item)
            If item.Parent IsNot owner Then owner.Controls.Add(item)
            owner.UpdateButtons()
        End Sub
    End Class

    ' Shows one page at a time with a title header and Back / Next (Finish on the last page) / Cancel buttons.
    Public Class WizardControl
        Inherits ContainerControl
        Implements ISupportInitialize
        Private ReadOnly header As New Panel With {.Dock = DockStyle.Top, .Height = 56, .BackColor = SystemColors.Window}
        Private ReadOnly title As New Label With {.Dock = DockStyle.Top, .Height = 24, .Font = New Font(SystemFonts.DefaultFont, FontStyle.Bold), .Padding = New Padding(8, 4, 0, 0)}
        Private ReadOnly description As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(16, 0, 0, 0)}
        Private ReadOnly nav As New FlowLayoutPanel With {.Dock = DockStyle.Bottom, .Height = 40, .FlowDirection = FlowDirection.RightToLeft, .Padding = New Padding(4)}
        Private ReadOnly btnCancel As New Button With {.Text = "Cancel", .AutoSize = True}
        Private ReadOnly btnNext As New Button With {.Text = "Next >", .AutoSize = True}
        Private ReadOnly btnBack As New Button With {.Text = "< Back", .AutoSize = True}
        Private fSelected As BaseWizardPage
        Private fNextText As String = "&Next >", fFinishText As String = "&Finish"

        Public Sub New()
            Pages = New WizardPageCollection(Me)
            header.Controls.Add(description) : header.Controls.Add(title)
            nav.Controls.AddRange(New Control() {btnCancel, btnNext, btnBack})
            Controls.Add(header) : Controls.Add(nav)
            AddHandler btnNext.Click, Sub() If IsLastPage() Then FinishWizard() Else SelectNext()
            AddHandler btnBack.Click, Sub() SelectPrev()
            AddHandler btnCancel.Click, Sub() CancelWizard()
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            If Pages.Count > 0 AndAlso SelectedPageIndex <> 0 Then GoTo_(Pages(0), Direction.Forward)
        End Sub
        Public ReadOnly Property Pages As WizardPageCollection
        ''' <summary>
        ''' WizardStyle, Image, ImageLayout, HeaderImage and AllowHtmlText are only stored. This
        ''' stub always lays out the same plain header and button bar and draws no image, whereas
        ''' DevExpress changes the layout by style and paints these images.
        ''' </summary>
        Public Property WizardStyle As WizardStyle
        Public Property Image As Image
        Public Property ImageLayout As ImageLayout
        Public Property HeaderImage As Image
        Public Property AllowHtmlText As Boolean
        Public Property UseCancelButton As Boolean = True
        Public Property NextText As String
            Get
                Return fNextText
            End Get
            Set(value As String)
                fNextText = value : UpdateButtons()
            End Set
        End Property
        Public Property FinishText As String
            Get
                Return fFinishText
            End Get
            Set(value As String)
                fFinishText = value : UpdateButtons()
            End Set
        End Property
        Public Property PreviousText As String
            Get
                Return btnBack.Text
            End Get
            Set(value As String)
                btnBack.Text = value
            End Set
        End Property
        Public Property CancelText As String
            Get
                Return btnCancel.Text
            End Get
            Set(value As String)
                btnCancel.Text = value
            End Set
        End Property

        Public Event SelectedPageChanging As WizardPageChangingEventHandler
        Public Event SelectedPageChanged As WizardPageChangedEventHandler
        Public Event NextClick As WizardCommandButtonClickEventHandler
        Public Event PrevClick As WizardCommandButtonClickEventHandler
        Public Event FinishClick As CancelEventHandler
        Public Event CancelClick As CancelEventHandler

        Protected Overrides Sub OnControlAdded(e As ControlEventArgs)
            MyBase.OnControlAdded(e)
            Dim p = TryCast(e.Control, BaseWizardPage)
            If p Is Nothing Then Return
            p.Dock = DockStyle.Fill
            p.BringToFront()
            If Not Pages.Contains(p) Then Pages.Add(p)
            If fSelected Is Nothing Then SelectedPage = p Else p.Visible = p Is fSelected
        End Sub

        Public Property SelectedPage As BaseWizardPage
            Get
                Return fSelected
            End Get
            Set(value As BaseWizardPage)
                GoTo_(value, If(Pages.IndexOf(value) < Pages.IndexOf(fSelected), Direction.Backward, Direction.Forward))
            End Set
        End Property
        Public Property SelectedPageIndex As Integer
            Get
                Return Pages.IndexOf(fSelected)
            End Get
            Set(value As Integer)
                If value >= 0 AndAlso value < Pages.Count Then SelectedPage = Pages(value)
            End Set
        End Property
        Private Function IsLastPage() As Boolean
            Return SelectedPageIndex = Pages.Count - 1
        End Function
        Private Sub GoTo_(page As BaseWizardPage, d As Direction)
            If page Is Nothing OrElse page Is fSelected Then Return
            Dim prev = fSelected
            Dim e As New WizardPageChangingEventArgs(prev, page, d)
            RaiseEvent SelectedPageChanging(Me, e)
            If e.Cancel Then Return
            fSelected = e.Page
            For Each p In Pages : p.Visible = p Is fSelected : Next
            UpdateButtons()
            fSelected.RaiseInit()
            RaiseEvent SelectedPageChanged(Me, New WizardPageChangedEventArgs(prev, fSelected, d))
        End Sub
        Friend Sub UpdateButtons()
            If fSelected Is Nothing Then Return
            Dim full = TypeOf fSelected Is TextWizardPage
            header.Visible = Not full
            title.Text = fSelected.Text : description.Text = fSelected.DescriptionText
            btnBack.Enabled = SelectedPageIndex > 0 AndAlso fSelected.AllowBack
            btnBack.Visible = SelectedPageIndex > 0
            btnNext.Text = If(IsLastPage(), fFinishText, fNextText)
            btnNext.Enabled = If(IsLastPage(), fSelected.AllowFinish, fSelected.AllowNext)
            btnCancel.Enabled = fSelected.AllowCancel
            btnCancel.Visible = UseCancelButton
        End Sub
        ' Validates the page (PageValidating, forward only); an invalid page stays, with its ErrorText shown.
        Private Function ValidatePage() As Boolean
            Dim e = fSelected.RaiseValidating(Direction.Forward)
            If Not e.Valid AndAlso Not String.IsNullOrEmpty(e.ErrorText) Then MessageBox.Show(FindForm(), e.ErrorText, Text, MessageBoxButtons.OK, MessageBoxIcon.Warning)
            If e.Valid Then fSelected.RaiseCommit()
            Return e.Valid
        End Function
        Public Sub SelectNext()
            If fSelected Is Nothing OrElse IsLastPage() Then Return
            Dim e As New WizardCommandButtonClickEventArgs(fSelected)
            RaiseEvent NextClick(Me, e)
            If e.Handled OrElse Not ValidatePage() Then Return
            GoTo_(Pages(SelectedPageIndex + 1), Direction.Forward)
        End Sub
        Public Sub SelectPrev()
            If SelectedPageIndex <= 0 Then Return
            Dim e As New WizardCommandButtonClickEventArgs(fSelected)
            RaiseEvent PrevClick(Me, e)
            If e.Handled Then Return
            fSelected.RaiseRollback()
            GoTo_(Pages(SelectedPageIndex - 1), Direction.Backward)
        End Sub
        ' Finish: the page must validate; FinishClick may cancel; otherwise the form closes.
        Public Sub FinishWizard()
            If Not ValidatePage() Then Return
            Dim e As New CancelEventArgs
            RaiseEvent FinishClick(Me, e)
            If Not e.Cancel Then FindForm()?.Close()
        End Sub
        Public Sub CancelWizard()
            Dim e As New CancelEventArgs
            RaiseEvent CancelClick(Me, e)
            If Not e.Cancel Then FindForm()?.Close()
        End Sub
    End Class
End Namespace
