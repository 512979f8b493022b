' Strongly typed access to appMessages.resx (messages of the master data lists).
Namespace dradeTor
    Friend NotInheritable Class appMessages
        Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.appMessages", GetType(appMessages).Assembly)
        Friend Shared ReadOnly Property InfoTrialVersion As String = rm.GetString(NameOf(InfoTrialVersion))
        Friend Shared ReadOnly Property InfoLicenseNotRegistered As String = rm.GetString(NameOf(InfoLicenseNotRegistered))
    End Class
    Friend NotInheritable Class appMessagesERR
        Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.appMessages", GetType(appMessagesERR).Assembly)
        Friend Shared ReadOnly Property errSaveObj As String = rm.GetString(NameOf(errSaveObj))
        Friend Shared ReadOnly Property errInsertNewObj As String = rm.GetString(NameOf(errInsertNewObj))
        Friend Shared ReadOnly Property errModifyObj As String = rm.GetString(NameOf(errModifyObj))
        Friend Shared ReadOnly Property errDeleteObj As String = rm.GetString(NameOf(errDeleteObj))
    End Class
    Friend NotInheritable Class appMessagesWARN
        Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.appMessages", GetType(appMessagesWARN).Assembly)
        Friend Shared ReadOnly Property warnDelNotAllowed As String = rm.GetString(NameOf(warnDelNotAllowed))
    End Class
    Friend NotInheritable Class appMessagesINFO
        Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.appMessages", GetType(appMessagesINFO).Assembly)
        Friend Shared ReadOnly Property infoConfirmDeleteGeneric As String = rm.GetString(NameOf(infoConfirmDeleteGeneric))
    End Class
    Friend NotInheritable Class MyApplicationName
        Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.appMessages", GetType(MyApplicationName).Assembly)
        Friend Shared ReadOnly Property CAPTION As String = rm.GetString(NameOf(CAPTION))
    End Class
End Namespace
