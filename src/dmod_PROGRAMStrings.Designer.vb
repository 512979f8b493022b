' Strongly typed access to dmod_PROGRAMStrings.resx (format strings of the error form).
Friend NotInheritable Class dmod_PROGRAMStrings
    Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.dmod_PROGRAMStrings", GetType(dmod_PROGRAMStrings).Assembly)
    Friend Shared ReadOnly Property msg9_1 As String = rm.GetString(NameOf(msg9_1))
    Friend Shared ReadOnly Property msgridotta2 As String = rm.GetString(NameOf(msgridotta2))
End Class
