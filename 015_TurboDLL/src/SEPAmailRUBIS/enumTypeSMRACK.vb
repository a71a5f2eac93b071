Partial Public Module SEPAmailRUBIS

    ''' <summary>
    ''' How the payment requests (DEMANDE_REGLEMENT) of a SEPAmail return were found: by the
    ''' reference of their batch, the whole batch (SEPA_MAIL) or the one request whose message it is
    ''' (HAC), or none (NONE); by the missive that carried them, one request
    ''' (SMR_UNE_DEMANDE_REGLEMENT), several (SMR_DEMANDES_REGLEMENT_MULTIPLES) or none
    ''' (SMR_PAS_DE_DEMANDE_REGLEMENT_ASSOCIEE); through the bank's SEPAmail gateway (RUBIS), or
    ''' not yet looked for (Indetermine).
    ''' </summary>
    Public Enum enumTypeSMRACK
        Indetermine = 0
        NONE
        SEPA_MAIL
        HAC
        RUBIS
        SMR_PAS_DE_DEMANDE_REGLEMENT_ASSOCIEE
        SMR_UNE_DEMANDE_REGLEMENT
        SMR_DEMANDES_REGLEMENT_MULTIPLES
    End Enum

End Module
