''' <summary>
''' A numeric on-screen keypad control. The digit and decimal buttons raise KeyPressed with the
''' button's caption, and the arrow, backspace and enter buttons raise their own events with no
''' arguments. The shared helpers act on the TextEdit that owns the focused mask box inside a given
''' LayoutControl, so a host can route the events to them. Maintenance mode is stored only as the
''' backspace button's caption. The second constructor and SetMaintenance write that caption, and
''' UseMaintenance and Minus read it.
''' </summary>
Public NotInheritable Class NumericKeypad
    Inherits DevExpress.XtraEditors.XtraUserControl

    Public Delegate Sub BackSpaceHandler()
    Public Delegate Sub RightArrowHandler()
    Public Delegate Sub KeyPressedHandler(ByVal value As String)
    Public Delegate Sub EnterHandler()
    Public Delegate Sub LeftArrowHandler()

    Public Event KeyPressed As KeyPressedHandler
    Public Event RightArrowPressed As RightArrowHandler
    Public Event LeftArrowPressed As LeftArrowHandler
    Public Event BackSpacePressed As BackSpaceHandler
    Public Event EnterPressed As EnterHandler

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        InitializeComponent()

        ' The decimal button shows the current culture's separator, so its caption equals the
        ' value PostEvent compares against when that caption is passed on as KeyPressed's
        ' argument.
        cmdVirgola.Text = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator

    End Sub
    Public Sub New(ByVal maintenance As Boolean)
        Me.New()

        If (maintenance) Then
            cmdBackSpace.Image = Nothing
            ' This caption is the only record of maintenance mode; UseMaintenance and Minus test
            ' for this exact text.
            cmdBackSpace.Text = "P@w"
        End If

    End Sub

    Friend Sub RestoreLayout()
        ' Any failure, including a missing resource stream, is swallowed, and the layout from the
        ' designer stays in place.
        Try
            'use reflection to extract the resource
            Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
            Using stream As System.IO.Stream = asm.GetManifestResourceStream("bpLayout.xml")
                Me.LayoutControl1.RestoreLayoutFromStream(stream)
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub btnsAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmd0.Click, cmd1.Click, cmd2.Click, cmd3.Click, cmd4.Click, cmd5.Click, cmd6.Click, cmd7.Click, cmd8.Click, cmd9.Click, cmdVirgola.Click
        ' Every button this handler listens to is a SimpleButton, and its caption is the value
        ' reported to listeners.
        Dim Clicked As DevExpress.XtraEditors.SimpleButton = DirectCast(sender, DevExpress.XtraEditors.SimpleButton)
        RaiseEvent KeyPressed(Clicked.Text)
    End Sub

    Private Sub cmdLeftArrow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLeftArrow.Click
        RaiseEvent LeftArrowPressed()
    End Sub

    Private Sub cmdRightArrow_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRightArrow.Click
        RaiseEvent RightArrowPressed()
    End Sub

    Private Sub cmdBackSpace_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBackSpace.Click
        RaiseEvent BackSpacePressed()
    End Sub

    Private Sub cmdEnter_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEnter.Click
        RaiseEvent EnterPressed()
    End Sub

#Region "Buttons Actions"
    ''' <summary>
    ''' Inserts valore at the caret of the focused editor, or replaces its selection, then sets the
    ''' caret after the new text. It does nothing when the focused control is not a mask box.
    ''' </summary>
    Friend Shared Sub PostEvent(ByVal uscsc As DevExpress.XtraLayout.LayoutControl, ByVal valore As String)

        Dim t As DevExpress.XtraEditors.TextBoxMaskBox

        t = TryCast(uscsc.ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox)
        If (t Is Nothing) Then Return

        Dim te As DevExpress.XtraEditors.TextEdit
        te = CType(t.Parent(), DevExpress.XtraEditors.TextEdit)

        Dim OldLength As Integer
        Dim NewLength As Integer
        Dim OldCursor As Integer

        ' A separator is never inserted twice. Empty text becomes "0" plus the separator, with the
        ' caret at index 2, just after a one-character separator.
        If valore = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator Then
            If te.Text.Length = 0 Then
                te.Text = "0" & System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                te.SelectionStart = 2
                Return
            End If
            Dim sep As Integer = te.Text.IndexOf(System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator)
            ' If the text already has a separator, the caret jumps just past it and nothing is
            ' inserted.
            If sep >= 0 Then
                te.SelectionStart = sep + 1
                Return
            End If
        End If

        OldLength = te.Text.Length
        NewLength = 0
        OldCursor = te.SelectionStart

        ' Replacing the selection lets the editor place the caret, so no caret arithmetic is done
        ' here.
        If (te.SelectionLength > 0) Then
            te.SelectedText = valore

        Else
            te.Text = te.Text.Insert(OldCursor, valore)

            NewLength = te.Text.Length

            If OldLength = 0 Then
                te.SelectionStart = valore.Length
            Else

                ' If the editor changed the inserted text, the caret moves by the actual growth.
                ' For example, "12" with the caret at 2 becomes "1,23" after inserting "3", so the
                ' caret goes to 2 + (4 − 2) = 4.
                If NewLength - OldLength <> valore.Length Then
                    te.SelectionStart = OldCursor + (NewLength - OldLength)
                Else
                    ' Normal case: "12" with the caret at 1 plus "5" gives "152", and the caret
                    ' moves to 2.
                    te.SelectionStart = OldCursor + valore.Length

                End If
            End If

        End If 'If (te.SelectionLength > 0) Then

    End Sub

    Friend Shared Sub Cancel()

        ' Sent to the focused control: Home, then Shift+End selects to the end of the line, and
        ' Del removes the selection.
        SendKeys.Send("{HOME}+{END}{DEL}")
    End Sub
    Friend Sub Minus(ByVal uscsc As DevExpress.XtraLayout.LayoutControl)
        Dim t As DevExpress.XtraEditors.TextBoxMaskBox
        t = TryCast(uscsc.ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox)

        If (t Is Nothing) Then Return
        Dim te As DevExpress.XtraEditors.TextEdit
        te = TryCast(t.Parent(), DevExpress.XtraEditors.TextEdit)
        If (te IsNot Nothing) Then
            ' In maintenance mode an asterisk is prefixed to the text; otherwise the text is
            ' cleared.
            If Me.cmdBackSpace.Text = "P@w" Then
                te.Text = "*" & te.Text
            Else
                te.Text = String.Empty
            End If
        End If

    End Sub
#End Region

    Friend Shared Sub MoveCursorLeft(ByVal uscsc As DevExpress.XtraLayout.LayoutControl)

        Dim t As DevExpress.XtraEditors.TextBoxMaskBox

        t = TryCast(uscsc.ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox)

        If (t Is Nothing) Then Return

        Dim te As DevExpress.XtraEditors.TextEdit
        te = TryCast(t.Parent(), DevExpress.XtraEditors.TextEdit)

        ' The guard keeps the caret from going below index 0.
        If (te IsNot Nothing AndAlso te.SelectionStart > 0) Then te.SelectionStart -= 1

    End Sub

    Friend Shared Sub MoveCursorRight(ByVal uscsc As DevExpress.XtraLayout.LayoutControl)

        Dim t As DevExpress.XtraEditors.TextBoxMaskBox
        t = TryCast(uscsc.ActiveControl, DevExpress.XtraEditors.TextBoxMaskBox)

        If (t Is Nothing) Then Return

        Dim te As DevExpress.XtraEditors.TextEdit

        te = TryCast(t.Parent(), DevExpress.XtraEditors.TextEdit)
        If (te IsNot Nothing) Then te.SelectionStart += 1
    End Sub


    Public Function UseMaintenance() As Boolean
        Return cmdBackSpace.Text = "P@w"
    End Function

    Public Sub SetMaintenance(value As Boolean)
        If (value) Then
            cmdBackSpace.Text = "P@w"
            cmdBackSpace.Image = Nothing
        Else

            cmdBackSpace.Text = String.Empty

            ' Turning maintenance off restores the button's image from this control's designer
            ' resources, under the key "cmdBackSpace.Image".
            Dim Resources As New System.ComponentModel.ComponentResourceManager(GetType(NumericKeypad))

            cmdBackSpace.Image = CType(Resources.GetObject("cmdBackSpace.Image"), System.Drawing.Image)

        End If
    End Sub
End Class
