Partial Public Module BaseDeDonnees

    ''' <summary>
    ''' The databases of the suite. The bases of the modules carry the value of their module
    ''' (ListeModule.ModuleX.ValeurModule), so that a module value reaches its base; the other
    ''' bases follow. NomFichierBase gives the file of each.
    ''' </summary>
    Public Enum ListeBDD
        SE_PTFW = 1
        SE_VIRW = 2
        SE_PREW = 3
        SE_VIRINTW = 4
        SE_RELW = 5
        SE_ETEW = 6
        SE_SOCW = 7
        SE_VIREUR = 8
        SE_SEPA_CT = 10
        SE_SEPA_DD = 11
        SE_TRESORERIE = 12
        SE_MT101 = 13
        TSS = 14
        SE_PARAPHEUR = 15
        SE_SEPA_DD_B2B = 16
        SE_SMR = 17
        BPEURO = 20
        PAYSDEVISE = 21
        LOG = 22
        RELEVELCR = 23
        BPBQUEAG = 24
        BPBQUEINT = 25
        BPBICSEPA = 26
        SWIFT_BICPlusIBAN = 27
        COFACERATING = 28
        CONNEXION = 29
        CUSTOM = 30
        PJ_SMR = 31
        MANDATS = 32
        BPCPVille = 33
    End Enum

End Module
