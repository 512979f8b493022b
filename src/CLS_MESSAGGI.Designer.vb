' Strongly typed access to CLS_MESSAGGI.resx (common messages).
Friend NotInheritable Class CLS_MESSAGGI
    Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.CLS_MESSAGGI", GetType(CLS_MESSAGGI).Assembly)
    Friend Shared ReadOnly Property MSG_ERR_INASPETTATO As String = rm.GetString(NameOf(MSG_ERR_INASPETTATO))
End Class
