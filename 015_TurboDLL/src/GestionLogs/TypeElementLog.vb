' Lists the kinds of journal element as one enum inside the GestionLogs module, numbered upward
' from 1 with no gaps.
Partial Public Module GestionLogs

    ''' <summary>The kinds of element that the journal records (TYPE_ELEMENT of the LOG table).</summary>
    Public Enum TypeElementLog
        ''' <summary>
        ''' Generale is fixed at 1 and each later member takes the next number, so Element is 2 and
        ''' Fichier 3; inserting or moving a member renumbers every member after it.
        ''' </summary>
        Generale = 1
        Element
        Fichier
        Util
        Connexion
        Profils
        profil_bdd
        Module_
        XtraForm
        Param
        PARAMETRE
        Paramètres
        Societe
        Compte
        COMPTE_BANCAIRE
        Account
        BANQUE
        TYPE_BANQUE_SDD
        Destinataire
        ELEMENT_DESTINATAIRE
        BENEFICIAIRE
        LogBenef
        CLIENT
        LogClient
        LogRIB
        Remise
        LogRemise
        REMISE_VIREMENT
        Releve
        RAPPROCHEMENT
        ELEMENT_PRELEVEMENT
        ELEMENT_GROUPE_PRELEVEMENT
        EDD_MandatSepa
        EDD_RemiseDirect
        DEMANDE_VIREMENT
        DEPOT_A_TERME
        TypeVirternationalRemise
        TypeVirternationalCompte
        TypeVirternationalBeneficiaire
        PivotVersSCT
        Enrolment
        Service
        Log_Param_Parapheur
        ASigner
        Deplacement
        TYP_FIC_LOG
        LOG_TYPE_ELEMENT_GENERAL
        TypeElementLogUnique
        Autre
    End Enum

End Module
