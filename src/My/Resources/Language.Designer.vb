' Strongly typed access to Language.resx (texts of the first-run wizard).
Namespace My.Resources
    Friend Module Language
        Private ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.Language", GetType(Language).Assembly)
        Friend ReadOnly Property Annulla As String = rm.GetString(NameOf(Annulla))
        Friend ReadOnly Property OK As String = rm.GetString(NameOf(OK))
        Friend ReadOnly Property Successivo As String = rm.GetString(NameOf(Successivo))
        Friend ReadOnly Property Precedente As String = rm.GetString(NameOf(Precedente))
        Friend ReadOnly Property Introduzione As String = rm.GetString(NameOf(Introduzione))
        Friend ReadOnly Property Impostazionidelprogramma As String = rm.GetString(NameOf(Impostazionidelprogramma))
        Friend ReadOnly Property Programma As String = rm.GetString(NameOf(Programma))
        Friend ReadOnly Property Questopassisticostituisceilprimoavvioche As String = rm.GetString(NameOf(Questopassisticostituisceilprimoavvioche))
        Friend ReadOnly Property Cliccandofinepuoiiniziareautilizzareicasinodel As String = rm.GetString(NameOf(Cliccandofinepuoiiniziareautilizzareicasinodel))
        Friend ReadOnly Property Fine As String = rm.GetString(NameOf(Fine))
        Friend ReadOnly Property ChiusuraWizard As String = rm.GetString(NameOf(ChiusuraWizard))
        Friend ReadOnly Property AnnullaWizard As String = rm.GetString(NameOf(AnnullaWizard))
        Friend ReadOnly Property InserireCartellaScontrini As String = rm.GetString(NameOf(InserireCartellaScontrini))
        Friend ReadOnly Property Errore As String = rm.GetString(NameOf(Errore))
        Friend ReadOnly Property CartellaScontriniInesistente As String = rm.GetString(NameOf(CartellaScontriniInesistente))
        Friend ReadOnly Property percorsoFile As String = rm.GetString(NameOf(percorsoFile))
        Friend ReadOnly Property letturaOK As String = rm.GetString(NameOf(letturaOK))
        Friend ReadOnly Property ErroreCartellaScontrini As String = rm.GetString(NameOf(ErroreCartellaScontrini))
        Friend ReadOnly Property ProfiloAgenti As String = rm.GetString(NameOf(ProfiloAgenti))
    End Module
End Namespace
