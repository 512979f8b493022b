' Counts SMS characters for the memo and shows the characters and parts left in LabelStatus and
' ProgressBar. The constructor sets a 160-character limit and runs a first count. Each pending
' edit then recounts from the new value, and SetMaxLength changes the limit that the next count
' uses.
#Region "Imports"

Imports System
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports DevExpress.XtraEditors.Controls
#End Region

Public NotInheritable Class SmsCounterControl
    Inherits DevExpress.XtraEditors.XtraUserControl
    Private intLenghtMessage As Integer
    ''' <summary>
    ''' Subtracted from the limit to get the size of each part once the text is longer than one
    ''' message.
    ''' </summary>
    Private intMaxMessage As Integer = 7

    Public Sub New()
        InitializeComponent()

        ProgressBar.Properties.Maximum = Me.MessageMemo.Properties.MaxLength
        intLenghtMessage = 160
        calcolaMessaggio()
    End Sub

#Region "Progress Control   "
    Private Sub calculateMessage(ByVal intText As Integer)
        calculateMessage(intText, Me.MessageMemo.Text)
    End Sub
    Private Sub calculateMessage(ByVal intText As Integer, ByVal strText As String)
        If strText.Contains("<br />") Then
            ' Each "<br />" adds one more to the length passed in.
            intText = intText + System.Text.RegularExpressions.Regex.Matches(strText, System.Text.RegularExpressions.Regex.Escape("<br />")).Count
        End If

        If intText > intLenghtMessage Then
            ProgressBar.EditValue = intText Mod intLenghtMessage
            Dim intCurMaxLength, intCurrMaxMessage As Integer
            intCurMaxLength = intLenghtMessage - intMaxMessage
            ' Example: 200 characters with a limit of 160 gives parts of 153, so 200 \ 153 + 1 = 2
            ' parts, leaving 306 - 200 = 106, shown as "106 / 2".
            intCurrMaxMessage = CInt(intText \ intCurMaxLength) + 1

            ' At 306 characters the division gives 3, but the text exactly fills 2 parts, so the
            ' count drops to 2 with 0 left.
            If intCurrMaxMessage > 2 AndAlso intText Mod intCurMaxLength = 0 Then intCurrMaxMessage = intCurrMaxMessage - 1

            Dim intResult As Integer = ((intCurMaxLength * intCurrMaxMessage) - intText)
            LabelStatus.Text = String.Format("{0} / {1}", intResult, intCurrMaxMessage)
            ProgressBar.Properties.Maximum = intCurMaxLength
            ProgressBar.EditValue = intCurMaxLength - intResult
        Else
            ProgressBar.Properties.Maximum = intLenghtMessage
            ProgressBar.EditValue = intText
            LabelStatus.Text = String.Format("{0} caratteri disponibili", intLenghtMessage - intText)
        End If
    End Sub
    Private Sub calcolaMessaggio()
        calculateMessage(Me.MessageMemo.Text.Length)
    End Sub

    Private Sub txtMessaggio_EditValueChanging(sender As Object, e As ChangingEventArgs) Handles MessageMemo.EditValueChanging
        ' Reads the pending value, because the memo's Text still holds the old one; null counts as
        ' empty.
        Dim strNew As String = If(e.NewValue Is Nothing, String.Empty, e.NewValue.ToString())
        calculateMessage(strNew.Length, strNew)
    End Sub
#End Region

#Region "Public Property"
    Public Function GetMaxLength() As Integer
        Return intLenghtMessage
    End Function
    Public Sub SetMaxLength(value As Integer)
        intLenghtMessage = value
        ProgressBar.Properties.Maximum = value
    End Sub

    Public Function GetMessage() As String
        Return MessageMemo.EditValue
    End Function
    Public Sub SetMessage(value As String)
        MessageMemo.EditValue = value
    End Sub
#End Region
End Class
