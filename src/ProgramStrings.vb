''' <summary>
''' Message texts and file names shared by the client card and address dialogs.
''' </summary>
Friend Module ProgramStrings
    Friend Const STR_ATTENZIONE As String = "Attenzione"
    Friend Const STR_TITLE_ERROR As String = "Errore"
    Friend Const STR_SELEZ_1_RECORD As String = "Selezionare una sola riga."
    Friend Const STR_SELEZIONA_RECORD As String = "Selezionare una riga."
    Friend Const NOME_SCHEDA_TESSERA As String = "TesseraCliente"
    Friend Const MSG_MAIL_NOT_VALID As String = "L'indirizzo e-mail non è valido."
    Friend Const MSG_MAIL_CHANGED As String = "Indirizzo e-mail"
End Module
