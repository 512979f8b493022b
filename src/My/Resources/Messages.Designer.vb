' Strongly typed access to Messages.resx (message box texts).
Namespace My.Resources
    Friend Module Messages
        Private ReadOnly rm As New Global.System.Resources.ResourceManager("synoTro.Messages", GetType(Messages).Assembly)
        Friend ReadOnly Property msgBOX_articoliPresentiInCartaArticoli_NONcancellazibile_txt As String = rm.GetString(NameOf(msgBOX_articoliPresentiInCartaArticoli_NONcancellazibile_txt))
        Friend ReadOnly Property msgBOX_categoriaNONcancellabile_txt As String = rm.GetString(NameOf(msgBOX_categoriaNONcancellabile_txt))
        Friend ReadOnly Property MsgBox_cancellazioneCategoria_request_TXT As String = rm.GetString(NameOf(MsgBox_cancellazioneCategoria_request_TXT))
        Friend ReadOnly Property msgbox_SeguoCodiceCategoriaArticolo_cancellazione_eL_TXT As String = rm.GetString(NameOf(msgbox_SeguoCodiceCategoriaArticolo_cancellazione_eL_TXT))
        Friend ReadOnly Property msgbox_cancellazioneCategoria_TXT As String = rm.GetString(NameOf(msgbox_cancellazioneCategoria_TXT))
        Friend ReadOnly Property msgBox_GalverexDEMO_NONpersonalizzabileTXT As String = rm.GetString(NameOf(msgBox_GalverexDEMO_NONpersonalizzabileTXT))
        Friend ReadOnly Property msgBox_GalverexNONautenticoNONpersonalizzabileTXT As String = rm.GetString(NameOf(msgBox_GalverexNONautenticoNONpersonalizzabileTXT))
        Friend ReadOnly Property msgbox_correntementeNONsenzaFiltroDEMO_TXT As String = rm.GetString(NameOf(msgbox_correntementeNONsenzaFiltroDEMO_TXT))
        Friend ReadOnly Property componenteNONinstallatoDEMO_TXT As String = rm.GetString(NameOf(componenteNONinstallatoDEMO_TXT))
    End Module
End Namespace
