''' <summary>
''' Shows a splash form whose status label changes through ProcessCommand; only the updateStatus
''' command does anything, and any other command is ignored.
''' </summary>
Public Class SplashScreen1

    Public Sub New()
        InitializeComponent()
    End Sub

#Region "SplashScreen1 Methods"

    Public Overrides Sub ProcessCommand(ByVal cmd As [Enum], ByVal arg As Object)
        Select Case CType(cmd, SplashScreen1.SplashCommand)
            Case SplashCommand.updateStatus
                ' arg must not be Nothing, since ToString is called on it.
                lblStatus.Text = arg.ToString()
                Exit Select
        End Select

    End Sub

#End Region

    Friend Enum SplashCommand
        updateStatus
    End Enum
End Class
