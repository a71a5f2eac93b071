Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' The tables kept in memory (read once from their base, then searched and updated in memory).
    ''' Each value is its base's (ListeBDD) times 100 plus its number, so that a table in memory also
    ''' names its base where a base is asked (the requests written for it go there);
    ''' DefinitionMemoire gives the request of each.
    ''' </summary>
    Public Enum ListeBDDMemoire
        SE_SOC = 701
        SE_SOC_DOMICILIATION = 702
        SE_SOC_NO_EMETTEUR = 703
        SE_REL_RELEVE = 501
        SE_VIR_SOCIETE_BENEFICIAIRE = 201
        SE_VIR_DOMICILIATION_BENEFICIAIRE = 202
        SE_VIREUR_SOCIETE_BENEFICIAIRE = 801
        SE_VIREUR_DOMICILIATION_BENEFICIAIRE = 802
        PRE_DESTINATAIRE = 301
        PRE_DOMICILIATION_DESTINATAIRE = 302
        PRE_SOCIETE_DESTINATAIRE = 303
        PRE_REPERE_DESTINATAIRE = 304
        SCT_BENEFICIAIRE = 1001
        SCT_DOMICILIATION_BENEFICIAIRE = 1002
        SCT_SOCIETE_BENEFICIAIRE = 1003
        SCT_REPERE_BENEFICIAIRE = 1004
        SCT_BANQUE = 1005
        SDD_MANDAT = 1101
        SDD_MANDAT_REF = 1102
        SDD_DESTINATAIRE = 1103
        SDD_DOMICILIATION_DESTINATAIRE = 1104
        SDD_DESTINATAIRE_LEFT_JOIN_DOMICILIATION_DESTINATAIRE = 1105
        SDD_SOCIETE_DESTINATAIRE = 1106
        SDD_BANQUE = 1107
        SDD_B2B_MANDAT = 1601
        SDD_B2B_DESTINATAIRE = 1602
        SDD_B2B_DOMICILIATION_DESTINATAIRE = 1603
        SDD_B2B_SOCIETE_DESTINATAIRE = 1604
        SDD_B2B_BANQUE = 1605
        SMR_DESTINATAIRE = 1701
        SMR_DOMICILIATION_DESTINATAIRE = 1702
        SMR_SOCIETE_DESTINATAIRE = 1703
        SMR_BANQUE = 1704
        SMR_DEMANDE_REGLEMENT = 1705
        SMR_REMISE_DRE = 1706
        TSS_AUTH_SEV2 = 1401
        TSS_SYNC_FILE_TSS = 1402
        TSS_SYNC_REL_TSS = 1403
        TSS_SMARTPHONES = 1404
        TSS_LISTEUR_FILE_TSS = 1405
        TSS_VALID_PROFIL = 1406
        SWIFT_BICPlusIBAN_Banque = 2701
        SWIFT_BICPlusIBAN_TailleCodeBanque = 2702
        BPBICSEPA = 2601
        BANQUE_AGENCE = 2401
        REFBIP = 2001
    End Enum

End Module
