''' <summary>
''' The names under which some screens give their message codes to AlerteAfficherMessage. Each
''' name stands for the code of the catalogue that the sibling screens pass as a number at the
''' same place (8104 when the record read is gone, 5803 when the account is already in the group,
''' 8107/8708 when the statement or the company is locked, 8608 when the bank is, 8128 when the
''' mail can't be made, 6200/6202/1104 for the account of a statement); the others have their
''' own codes in the catalogue (Ressources\Messages.txt of TurboDLL).
''' </summary>
Partial Module Alerte1

    ''' <summary>The copy of elements to another company or module (FormTransfert) and the notices' mail (FormMessagePopup).</summary>
    Public Enum AlerteCode
        AC_Copier_ModulesDest = 6150
        AC_Copier_ClientVer = 6151
        AC_Copier_EmetteurVer = 6152
        AC_Copier_DonneurVer = 6153
        Afficher_Selection_Module = 5960
        Afficher_Selection_Societe = 5961
        ErreurEnvoiMail = 8128
    End Enum

    ''' <summary>The smartphones' settings (FormGestionSmartphone).</summary>
    Public Enum MsgTypeEnum
        Reinitialisation = 9700
        BDD_ProfilInvalideAvecSmartphoneActif = 6160
        BDD_ProfilNonRattacheDansService = 6161
        BDD_ProfilInvalideEtRattacheDansService = 6162
        Synchronisation = 6163
    End Enum

    ''' <summary>The corrections of the statements' coherence check (FormReleveControlCoherence).</summary>
    Public Enum EnumAlerte
        ptALI_SupprimerReleve = 6970
        ptALI_AjoutReleve = 6971
        ptALI_SupprimeDoublonReleve = 6972
        ptALI_SupprimerEcriture = 6973
        ptALI_Recherche = 1160
        ptALA_ReleveEnCoursModification = 8107
        ptALA_ModificationImpossible = 8708
    End Enum

    ''' <summary>FormBeneficiaireGroupe.</summary>
    Public Class MessageCode
        Public Enum CodeMessage
            RECHERCHE_AUCUN_RESULTAT = 8104
            INFORMATION_MODIFICATION_REPERE = 5803
        End Enum
    End Class

    ''' <summary>FormBeneficiaireEuropeen.</summary>
    Public Enum ListeMessagesAlerte
        BANQUENONSELECTIONNEE = 8104
        IMPOSSIBLEDEVEROUILLERELEMENT = 8608
    End Enum

    ''' <summary>The statements of an unknown account (Releves).</summary>
    Public Class MessagesAL
        Public Enum IDmessage
            n1104 = 1104
            n6200 = 6200
            n6202 = 6202
        End Enum
    End Class

    ''' <summary>FormVirementEuropeen.</summary>
    Public Enum INFO_NUMERO_ERREUR
        INF_RECORD_NOTFOUND = 8104
    End Enum

    ''' <summary>FormVirementInternational.</summary>
    Public Enum AlerteId
        VirementdemandeModificationnonTraite = 8104
    End Enum

End Module
