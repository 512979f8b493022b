' Wraps a raw window handle as an IWin32Window so WinForms can accept it as an owner window.
Imports System.Windows.Forms

Public NotInheritable Class WindowHandleWrapper
    Implements System.Windows.Forms.IWin32Window

    Private intF_Handle As IntPtr

    Public Sub New(ByVal intT_Handle As IntPtr)
        ' The handle is stored unchecked, so IntPtr.Zero is accepted.
        intF_Handle = intT_Handle
    End Sub

    Public ReadOnly Property Handle() As IntPtr Implements System.Windows.Forms.IWin32Window.Handle
        Get
            Return intF_Handle
        End Get
    End Property

End Class
