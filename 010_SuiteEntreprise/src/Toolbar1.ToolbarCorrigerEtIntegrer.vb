' Toolbar handlers for the correction and statement-integration commands. ToolbarCorriger reads
' the currently selected tree node and calls the matching module's remittance correction routine.
' If the node matches none of the listed cases, nothing happens. The two integration handlers
' follow the same order: lock the statement elements for the current user, run the work in a modal
' wait form, refresh the search panel, release the lock, then possibly start reconciliation.
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module Toolbar1

    '****************************
    '               GESTION
    '****************************

#Region "Corriger"

    Public Sub ToolbarCorriger()

        Select Case General.gstrNoeudSelectionne
            Case ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                PortefeuilleCorrigerRemise()
            Case ListeModule.ModulePrelevement.PREL_HISTORIQUE
                PrelevementsCorrigerRemise()
            Case ListeModule.ModuleVirement.VIR_HISTORIQUE
                VirementsCorrigerRemise()
            Case ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                VirementsEuropeensCorrigerRemise()
            Case ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                ' The same international correction routine serves this node and MT101 history, so
                ' gblnModuleRFTEnCours must be set before the call.
                gblnModuleRFTEnCours = False
                VirementsInternationauxCorrigerRemise()
            Case ListeModule.ModuleMT101.MT101_HISTORIQUE
                gblnModuleRFTEnCours = True
                VirementsInternationauxCorrigerRemise()
            Case ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                ReponseAuxLCRCorrigerRemise()
            Case ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                ' The same routine is called with False here and with True for the B2B history
                ' node.
                SDDCorrigerRemise(False)
            Case ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                SDDCorrigerRemise(True)
            Case ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                SCTCorrigerRemise()
            Case ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                SMRCorrigerRemise()

        End Select
    End Sub

#End Region

    '****************************
    '               RELEVE
    '****************************

#Region "Intégrer"

    Public Sub ToolbarIntegrerFichierEcritureComptable()

        ' The lock is requested for the current user with element type TYPE_RELEVE_GROUPE1.
        ' Nothing is integrated unless it succeeds, and it is released only on this success path.
        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1, -1) Then

            'Intégration des écritures comptables
            Dim var_FormAttenteUtilisateur = New FormAttenteUtilisateur(CStr(723), False, False)
            ' ShowDialog blocks until the wait form closes, so the refresh and the lock release
            ' run after the integration work.
            var_FormAttenteUtilisateur.ShowDialog()

            'Mise à jour de la recherche de relevés trouve
            Call RechercheMAJPanelRecherche(False, Nothing, False, True)


            'Libération du relevé
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)

            'Cinématique
            If Releve.gblnIntegrationOK AndAlso gblnRapprochementAuto Then
                ' Reconciliation starts only when the integration reported success and automatic
                ' reconciliation is on. The second argument is the negation of
                ' gblnLancementRapprochementApresIntegration.
                Call CinematiqueTresorerie(EtapeTresorerie.Rapprochement, Not gblnLancementRapprochementApresIntegration)
            End If
        Else
            'Un Utilisateur ou lui-même est en cours de modification du relevé
            AlerteAfficherMessage(8107, "", "", "")
        End If


    End Sub

    Public Sub ToolbarIntegrer()
        ' Uses the same lock arguments as ToolbarIntegrerFichierEcritureComptable.
        If BaseDeDonnees.ConnexionVerouiller(TurboDLL.General.gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1, -1) Then

            'Intégration des relevés de compte
            Dim var_FormAttenteUtilisateur = New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER, False, False)
            var_FormAttenteUtilisateur.ShowDialog()

            'Mise à jour de la recherche de relevés trouve
            Call RechercheMAJPanelRecherche(False, Nothing, False, True)


            'Libération du relevé
            BaseDeDonnees.ConnexionLiberrerElements(TurboDLL.General.gintIdUtilisateur, True)

            'Poursuit les traitements après intégration
            If gblnGenerationApresIntegration AndAlso Releve.ReleveGenerationNecessaire() Then
                ' Treasury-table generation runs after the lock has been released. It needs both
                ' the option to be set and ReleveGenerationNecessaire to return True.
                var_FormAttenteUtilisateur = New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE, False, False)
                var_FormAttenteUtilisateur.ShowDialog()
            End If

            ' Runs on every successful lock, whether or not generation ran.
            Call LancementTSS_Linker(Nothing)

            'Cinématique
            If Releve.gblnIntegrationOK AndAlso gblnRapprochementAuto Then
                Call CinematiqueTresorerie(EtapeTresorerie.Rapprochement, Not gblnLancementRapprochementApresIntegration)
            End If

        Else
            'Un Utilisateur ou lui-même est en cours de modification du relevé
            AlerteAfficherMessage(8107, "", "", "")
        End If
    End Sub

#End Region

End Module
