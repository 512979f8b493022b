' Strongly typed access to frmStringhe.resx (texts of the cash department list).
Friend NotInheritable Class frmStringhe
    Private Shared ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.frmStringhe", GetType(frmStringhe).Assembly)
    Friend Shared ReadOnly Property Demo_Version As String = rm.GetString(NameOf(Demo_Version))
    Friend Shared ReadOnly Property Errore_Generico As String = rm.GetString(NameOf(Errore_Generico))
    Friend Shared ReadOnly Property Errore_Save As String = rm.GetString(NameOf(Errore_Save))
    Friend Shared ReadOnly Property Filter_NOT_ENABLED As String = rm.GetString(NameOf(Filter_NOT_ENABLED))
    Friend Shared ReadOnly Property RepartoCassa_DeleteError As String = rm.GetString(NameOf(RepartoCassa_DeleteError))
    Friend Shared ReadOnly Property RepartoCassa_DeleteQuestion As String = rm.GetString(NameOf(RepartoCassa_DeleteQuestion))
    Friend Shared ReadOnly Property RepartoCassa_DeleteTitolo As String = rm.GetString(NameOf(RepartoCassa_DeleteTitolo))
    Friend Shared ReadOnly Property RepartoCassa_DeleteTitoloError As String = rm.GetString(NameOf(RepartoCassa_DeleteTitoloError))
    Friend Shared ReadOnly Property RepartoCassa_Usato As String = rm.GetString(NameOf(RepartoCassa_Usato))
    Friend Shared ReadOnly Property Temporary_Version As String = rm.GetString(NameOf(Temporary_Version))
    Friend Shared ReadOnly Property Temporary_Version_Caption As String = rm.GetString(NameOf(Temporary_Version_Caption))
End Class
