' Stand-in for DevExpress.LookAndFeel, DevExpress.Skins, DevExpress.UserSkins, WindowsFormsSettings and DevExpress.XtraTab enums: settings are stored, they change nothing.
Namespace Global.DevExpress.LookAndFeel
    Public Enum LookAndFeelStyle
        Flat
        UltraFlat
        Style3D
        Office2003
        Skin
    End Enum
    Public Class UserLookAndFeel
        Public Shared ReadOnly Property [Default] As New UserLookAndFeel
        Public Property SkinName As String = "DevExpress Style"
        Public Property Style As LookAndFeelStyle = LookAndFeelStyle.Skin
        Public Property UseDefaultLookAndFeel As Boolean = True
        Public Property UseWindowsXPTheme As Boolean
        Public Property TouchScaleFactor As Single = 1
        Public Property TouchUIMode As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Event StyleChanged As EventHandler
        Public Sub SetSkinStyle(skinName As String)
            Me.SkinName = skinName : Style = LookAndFeelStyle.Skin : UseDefaultLookAndFeel = False
            RaiseEvent StyleChanged(Me, EventArgs.Empty)
        End Sub
        Public Function ActiveSkinName() As String
            Return If(UseDefaultLookAndFeel AndAlso Me IsNot [Default], [Default].SkinName, SkinName)
        End Function
    End Class
    Public Class DefaultLookAndFeel
        Inherits Component
        Public ReadOnly Property LookAndFeel As UserLookAndFeel = UserLookAndFeel.Default
    End Class
End Namespace
Namespace Global.DevExpress.Skins
    Public NotInheritable Class SkinManager
        Public Shared Property FormSkinsEnabled As Boolean
        Public Shared Sub EnableFormSkins()
            FormSkinsEnabled = True
        End Sub
    End Class
End Namespace
Namespace Global.DevExpress.UserSkins
    Public NotInheritable Class BonusSkins
        Public Shared Property Registered As Boolean
        Public Shared Sub Register()
            Registered = True
        End Sub
    End Class
End Namespace
Namespace Global.DevExpress.XtraEditors
    Public Enum ScrollUIMode
        [Default]
        Desktop
        Touch
    End Enum
    Public NotInheritable Class WindowsFormsSettings
        Public Shared Property AllowPixelScrolling As DevExpress.Utils.DefaultBoolean = DevExpress.Utils.DefaultBoolean.Default
        Public Shared Property ScrollUIMode As ScrollUIMode
        Public Shared Property DefaultMenuFont As Font
        Public Shared Property DPIAware As Boolean
        Public Shared Property DefaultFont As Font
        Public Shared Sub SetDPIAware()
            DPIAware = True
        End Sub
    End Class
End Namespace
Namespace Global.DevExpress.XtraTab
    Public Enum TabOrientation
        [Default]
        Horizontal
        Vertical
    End Enum
    Public Enum TabHeaderLocation
        Top
        Bottom
        Left
        Right
    End Enum
End Namespace
