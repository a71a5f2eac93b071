Partial Public Module General

    ''' <summary>
    ''' The kinds of element that a lock holds (BaseDeDonnees.ConnexionVerouiller): one element
    ''' (a beneficiary, a bank...) or a group of them (the statements, the remittances waiting).
    ''' </summary>
    Public Enum ListeTypeElement
        TYPE_BENEF = 1
        TYPE_DEST
        TYPE_CLIENT
        TYPE_BANQUEINT
        TYPE_BENEFINT
        TYPE_BENEF_SCT
        TYPE_BANQUE_SCT
        TYPE_DEST_SDD
        TYPE_BANQUE_SDD
        TYPE_MANDAT_SDD
        TYPE_DEST_SDD_B2B
        TYPE_BANQUE_SDD_B2B
        TYPE_MANDAT_SDD_B2B
        TYPE_DEST_SMR
        TYPE_BANQUE_SMR
        TYPE_DEVISE
        TYPE_PAYS
        TYPE_ECRITURE
        TYPE_LCR
        TYPE_OPERATION
        TYPE_PREL
        TYPE_REL
        TYPE_SCENARIO
        TYPE_SCT
        TYPE_SDD
        TYPE_SDD_B2B
        TYPE_SERV_BANCAIRE
        TYPE_SMR
        TYPE_TSS
        TYPE_VIR
        TYPE_VIRINT
        TYPE_RELEVE_GROUPE1
        TYPE_RELEVE_GROUPE2
        TYPE_RELEVE_GROUPE3
        TYPE_REMISE_PORT_PORTEFEUILLE
        TYPE_REMISE_PREL_PRELEVEMENT_EN_ATTENTE
        TYPE_REMISE_REL_REPONSE_AUX_LCR
        TYPE_REMISE_SCT_EN_ATTENTE
        TYPE_REMISE_SDD_EN_ATTENTE
        TYPE_REMISE_VIRINT_VIREMENT_EN_STOCK
        TYPE_REMISE_VIR_VIREMENT_EN_ATTENTE
    End Enum

End Module
