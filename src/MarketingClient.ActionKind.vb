Partial Public NotInheritable Class MarketingClient

    ''' <summary>
    ''' Database marketing a cui inviare l'importazione (parametro marketingdb).
    ''' </summary>
    Friend Enum ActionKind As Integer
        NONE = 0
        QTEST01
        EDT
        MC
        BI
        CS
        InviaMarketing
        SMS_InviaMarketing
        mail_InviaMarketing
    End Enum

End Class
