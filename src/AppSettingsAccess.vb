' Exposes the default synoTro.Settings instance through a read-only property on a module whose
' name is hidden.
Imports System.ComponentModel.Design

<HideModuleName()>
<DebuggerNonUserCode()>
Friend Module AppSettingsAccess
    <HelpKeyword("My.Settings")>
    Friend ReadOnly Property AppSettings() As synoTro.Settings
        Get
            Return synoTro.Settings.Default
        End Get
    End Property
End Module
