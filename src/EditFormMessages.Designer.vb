' Strongly typed access to EditFormMessages.resx (texts of the single-record edit forms).
Friend Module EditFormMessages
    Private ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.EditFormMessages", GetType(EditFormMessages).Assembly)
    Friend ReadOnly Property msgNuovoInserimento As String = rm.GetString(NameOf(msgNuovoInserimento))
    Friend ReadOnly Property msgModificaAnagrafica As String = rm.GetString(NameOf(msgModificaAnagrafica))
    Friend ReadOnly Property appNome As String = rm.GetString(NameOf(appNome))
    Friend ReadOnly Property msgSalvataggioNonPermesso As String = rm.GetString(NameOf(msgSalvataggioNonPermesso))
    Friend ReadOnly Property msgSalvataggioErrato As String = rm.GetString(NameOf(msgSalvataggioErrato))
End Module
