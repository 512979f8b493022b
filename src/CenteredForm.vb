' A DevExpress XtraForm base class that takes its icon from an overridable hook and keeps one
' integer, which stays -1 until SetSelectedIndex stores another.
Imports DevExpress.XtraEditors

Partial Public Class CenteredForm
    Inherits XtraForm

    Private intF_Parent_ID As Integer = -1

    Friend Sub New()
        ' getIcon runs before InitializeComponent, so a subclass override executes before that
        ' subclass's own constructor body.
        MyBase.Icon = getIcon()
        InitializeComponent()
    End Sub

    Protected Friend Overridable Function getIcon() As System.Drawing.Icon
        Return Startup.LoadAppIcon()
    End Function

    Public Function GetSelectedIndex() As Integer
        Return intF_Parent_ID
    End Function

    Public Sub SetSelectedIndex(ByVal intT_Parent_ID As Integer)
        intF_Parent_ID = intT_Parent_ID
    End Sub

End Class
