' A DevExpress wait form that shows whatever caption and description it is given in its progress
' panel.
Imports DevExpress.XtraWaitForm
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.DXErrorProvider
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraEditors.Mask
Partial Public Class WaitForm1
    Inherits WaitForm

    Public Sub New()
        InitializeComponent()
        ' Lets the panel grow in height to fit a long caption or description.
        Me.progressPanel1.AutoHeight = True
    End Sub

    Public Overrides Sub SetCaption(ByVal caption As String)
        MyBase.SetCaption(caption)
        ' The base call runs first, and the panel is updated afterwards so the visible text
        ' matches.
        Me.progressPanel1.Caption = caption
    End Sub
    Public Overrides Sub SetDescription(ByVal description As String)
        MyBase.SetDescription(description)
        Me.progressPanel1.Description = description
    End Sub
    Public Overrides Sub ProcessCommand(ByVal cmd As [Enum], ByVal arg As Object)
        ' Only forwards to the base form; no commands are handled here.
        MyBase.ProcessCommand(cmd, arg)
    End Sub

End Class
