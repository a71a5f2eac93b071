' Prepares the search panel for the module and tree node currently selected, by routing to the
' matching RechercheInitRecherche… initializer of the Recherche module. The routine takes no
' arguments: it reads the shared values gstrModuleSelectionne and gstrNoeudSelectionne, so both
' must already hold the current selection before it is called. Routing happens in two steps: first
' the module is matched, then the node within that module. blnActiverEvenementsRecherche is False
' for the whole dispatch and is set to True again at the end, so any code that checks the flag
' during setup sees it off. Nodes without a branch, or with an empty branch, get no initializer
' call.
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.General

Partial Module Recherche

#Region "Initialisation de la recherche suivant le noeud sélectionné"

    ''' <summary>
    ''' Returns nothing and changes no state of its own apart from the flag. All search setup is
    ''' done by the initializer that the two Select blocks pick.
    ''' </summary>
    Private Sub RechercheInitRecherche()
        ' Set before any initializer runs, so any code that checks this flag while the search
        ' fields are being filled sees it False.
        blnActiverEvenementsRecherche = False

        ' Case expressions are tested from top to bottom and the first match wins, so
        ' ValeurModule() is called on each listed module only until one matches. With no Case
        ' Else, an unknown module value skips straight to re-enabling the flag.
        Select Case gstrModuleSelectionne
            Case ModulePortefeuille.ValeurModule()
                ' Node constants belong to each module type, so the outer Select has already
                ' narrowed which set of node values can match here. A node value that matches
                ' nothing in its module does nothing.
                Select Case gstrNoeudSelectionne
                    Case ModulePortefeuille.PORT_PORTEFEUILLE
                        ' Partie reprise de code
                        Recherche.RechercheInitRecherchePORT_PORTEFEUILLE(False)
                    Case ModulePortefeuille.PORT_CLIENTS
                        Recherche.RechercheInitRecherchePORT_CLIENTS()
                    Case ModulePortefeuille.PORT_RISQUE_CLIENT
                        Recherche.RechercheInitRecherchePORT_RISQUE_CLIENT()
                    ' Both node values share one initializer. A node added to this family must be
                    ' listed on this line to get the same setup.
                    Case ModulePortefeuille.PORT_EN_COURS_CC, ModulePortefeuille.PORT_EN_COURS_CB
                        Recherche.RechercheInitRecherchePORT_EN_COURS()
                    ' An empty branch. Selecting the history node matches, but nothing is
                    ' initialized, which has the same effect as an unlisted node.
                    Case ModulePortefeuille.PORT_HISTORIQUE
                        'Recherche à partir du titulaire
                End Select
            ' Each of the transfer-like modules below uses the same pattern: pending,
            ' beneficiaries or recipients, groups, grouped items, in progress and history. Each
            ' node gets its own initializer.
            Case ModuleVirement.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        Recherche.RechercheInitRechercheVIR_VIREMENT_EN_ATTENTE()
                    Case ModuleVirement.VIR_BENEFICIAIRES
                        Recherche.RechercheInitRechercheVIR_BENEFICIAIRES()
                    Case ModuleVirement.VIR_GROUPE_BENEF
                        Recherche.RechercheInitRechercheVIR_GROUPE_BENEF()
                    ' Matched but empty. Automatic generation gets no search setup in this module,
                    ' whereas the direct-debit modules further down do call an initializer for
                    ' their generation node.
                    Case ModuleVirement.VIR_GENERATION_AUTOMATIQUE
                    Case ModuleVirement.VIR_VIREMENTS_GROUPES
                        Recherche.RechercheInitRechercheVIR_VIREMENTS_GROUPES()
                    Case ModuleVirement.VIR_EN_COURS
                        Recherche.RechercheInitRechercheVIR_EN_COURS()
                    Case ModuleVirement.VIR_HISTORIQUE
                        Recherche.RechercheInitRechercheVIR_HISTORIQUE()
                End Select
            Case ModuleVIREUR.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        Recherche.RechercheInitRechercheVIREUR_VIREMENT_EN_ATTENTE()
                    Case ModuleVIREUR.VIREUR_BENEFICIAIRES
                        Recherche.RechercheInitRechercheVIREUR_BENEFICIAIRES()
                    Case ModuleVIREUR.VIREUR_GROUPE_BENEF
                        Recherche.RechercheInitRechercheVIREUR_GROUPE_BENEF()
                    ' Matched but empty. The bank node has no search initializer, and the same
                    ' holds for the bank nodes of the other modules below.
                    Case ModuleVIREUR.VIREUR_BANQUE
                    Case ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                        Recherche.RechercheInitRechercheVIREUR_VIREMENTS_GROUPES()
                    Case ModuleVIREUR.VIREUR_EN_COURS
                        Recherche.RechercheInitRechercheVIREUR_EN_COURS()
                    Case ModuleVIREUR.VIREUR_HISTORIQUE
                        Recherche.RechercheInitRechercheVIREUR_HISTORIQUE()
                End Select
            Case ModuleVIRINT.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        Recherche.RechercheInitRechercheVIRINT_VIREMENT_EN_ATTENTE()
                    Case ModuleVIRINT.VIRINT_BENEFICIAIRES
                        Recherche.RechercheInitRechercheVIRINT_BENEFICIAIRES()
                    Case ModuleVIRINT.VIRINT_GROUPE_BENEF
                        Recherche.RechercheInitRechercheVIRINT_GROUPE_BENEF()
                    ' The bank node is empty here as well. Only the other six nodes of this module
                    ' call an initializer.
                    Case ModuleVIRINT.VIRINT_BANQUE
                    Case ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                        Recherche.RechercheInitRechercheVIRINT_VIREMENTS_GROUPES()
                    Case ModuleVIRINT.VIRINT_EN_COURS
                        Recherche.RechercheInitRechercheVIRINT_EN_COURS()
                    Case ModuleVIRINT.VIRINT_HISTORIQUE
                        Recherche.RechercheInitRechercheVIRINT_HISTORIQUE()
                End Select
            ' Here the generation node does have an initializer, and recipients and recipient
            ' groups take the place of beneficiaries.
            Case ModulePrelevement.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                        Recherche.RechercheInitRecherchePREL_PRELEVEMENT_EN_ATTENTE()
                    Case ModulePrelevement.PREL_DESTINATAIRES
                        Recherche.RechercheInitRecherchePREL_DESTINATAIRES()
                    Case ModulePrelevement.PREL_GROUPE_DEST
                        Recherche.RechercheInitRecherchePREL_GROUPE_DEST()
                    Case ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                        Recherche.RechercheInitRecherchePREL_GENERATION_AUTOMATIQUE()
                    Case ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                        Recherche.RechercheInitRecherchePREL_PRELEVEMENTS_GROUPES()
                    Case ModulePrelevement.PREL_EN_COURS
                        Recherche.RechercheInitRecherchePREL_EN_COURS()
                    Case ModulePrelevement.PREL_HISTORIQUE
                        Recherche.RechercheInitRecherchePREL_HISTORIQUE()
                End Select
            Case ModuleSEPACreditTransfert.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                        Recherche.RechercheInitRechercheSCT_EN_ATTENTE()
                    Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        Recherche.RechercheInitRechercheSCT_BENEFICIAIRES()
                    Case ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                        Recherche.RechercheInitRechercheSCT_GROUPE_BENEF()
                    ' No initializer for the bank node. Control falls out of the inner Select
                    ' unchanged.
                    Case ModuleSEPACreditTransfert.SCT_BANQUE
                    Case ModuleSEPACreditTransfert.SCT_GROUPES
                        Recherche.RechercheInitRechercheSCT_GROUPES()
                    Case ModuleSEPACreditTransfert.SCT_EN_COURS
                        Recherche.RechercheInitRechercheSCT_EN_COURS()
                    Case ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        Recherche.RechercheInitRechercheSCT_HISTORIQUE()
                End Select
            ' This module has eight listed nodes. Seven call an initializer; the bank node is left
            ' empty.
            Case ModuleSEPADebitDirect.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPADebitDirect.SDD_EN_ATTENTE
                        Recherche.RechercheInitRechercheSDD_EN_ATTENTE()
                    Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        Recherche.RechercheInitRechercheSDD_DESTINATAIRES()
                    Case ModuleSEPADebitDirect.SDD_GROUPE_DEST
                        Recherche.RechercheInitRechercheSDD_GROUPE_DEST()
                    Case ModuleSEPADebitDirect.SDD_BANQUE
                    Case ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                        Recherche.RechercheInitRechercheSDD_GENERATION_AUTOMATIQUE()
                    Case ModuleSEPADebitDirect.SDD_GROUPES
                        Recherche.RechercheInitRechercheSDD_GROUPES()
                    Case ModuleSEPADebitDirect.SDD_EN_COURS
                        Recherche.RechercheInitRechercheSDD_EN_COURS()
                    Case ModuleSEPADebitDirect.SDD_HISTORIQUE
                        Recherche.RechercheInitRechercheSDD_HISTORIQUE()
                End Select
            ' Same layout as the previous module, with node constants carrying the B2B prefix. A
            ' node from the previous module will not match here, even if the node names look
            ' alike.
            Case ModuleSEPADebitDirectB2B.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                        Recherche.RechercheInitRechercheSDD_B2B_EN_ATTENTE()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        Recherche.RechercheInitRechercheSDD_B2B_DESTINATAIRES()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                        Recherche.RechercheInitRechercheSDD_B2B_GROUPE_DEST()
                    ' The B2B bank node is matched and ignored, like the bank nodes of the other
                    ' modules.
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                        Recherche.RechercheInitRechercheSDD_B2B_GENERATION_AUTOMATIQUE()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                        Recherche.RechercheInitRechercheSDD_B2B_GROUPES()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                        Recherche.RechercheInitRechercheSDD_B2B_EN_COURS()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                        Recherche.RechercheInitRechercheSDD_B2B_HISTORIQUE()
                End Select
            Case ModuleSEPAmailRUBIS.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                        ' The constant and the initializer spell the suffix differently (INFOS
                        ' against INFORMATIONS). Look up the method name when tracing this node.
                        Recherche.RechercheInitRechercheSMR_INFORMATIONS_COMPLEMENTAIRES()

                    Case ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                        Recherche.RechercheInitRechercheSMR_SUIVI_FLUX()
                End Select
            ' The first node of this module is matched only to be explicitly ignored. The other
            ' six each have a dedicated initializer.
            Case ModuleReleve.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleReleve.REL_FICHIERS_A_INTEGRER
                        ' Rien a faire
                    Case ModuleReleve.REL_RELEVE
                        Recherche.RechercheInitRechercheREL_RELEVE()
                    Case ModuleReleve.REL_ECRITURES
                        Recherche.RechercheInitRechercheREL_ECRITURES()
                    Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                        Recherche.RechercheInitRechercheREL_TABLEAU_DE_TRESORERIE()
                    Case ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        Recherche.RechercheInitRechercheREL_INFORMATIONS_COMPLEMENTAIRES()
                    Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                        Recherche.RechercheInitRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()
                    Case ModuleReleve.REL_REPONSE_AUX_LCR
                        Recherche.RechercheInitRechercheREL_REPONSE_AUX_LCR()
                End Select
            ' Three nodes are listed with no initializer because their search is handled directly
            ' against the database. Only the operation node prepares search fields here.
            Case ModuleTransmission.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleTransmission.TRANS_BOITE_DENVOI
                        ' La recherche est effectuée directement avec la bdd
                    Case ModuleTransmission.TRANS_JOURNAL_ACTION
                        ' La recherche est effectuée directement avec la bdd
                    Case ModuleTransmission.TRANS_SERVEUR
                        ' La recherche est effectuée directement avec la bdd
                    Case ModuleTransmission.TRANS_OPERATION
                        Recherche.RechercheInitRechercheTRANS_OPERATION()
                    ' Matched with an empty body. Selecting a scenario node leaves the search
                    ' fields as they were.
                    Case ModuleTransmission.TRANS_SCENARIO

                End Select
            Case ModuleTransmission.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleTransmission.TRANS_BOITE_DENVOI
                        ' La recherche est effectuée directement avec la bdd
                    Case ModuleTransmission.TRANS_JOURNAL_ACTION
                        ' La recherche est effectuée directement avec la bdd
                    Case ModuleTransmission.TRANS_SERVEUR
                        ' La recherche est effectuée directement avec la bdd
                    Case ModuleTransmission.TRANS_OPERATION
                        Recherche.RechercheInitRechercheTRANS_OPERATION()
                    Case ModuleTransmission.TRANS_SCENARIO

                End Select
            ' Only the history node of this module has search setup. Any other node here falls
            ' through without effect.
            Case ModuleParapheur.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleParapheur.PARAPH_HISTORIQUE
                        Recherche.RechercheInitRecherchePARAPH_HISTORIQUE()
                End Select
            ' Neither listed node calls an initializer. The domiciliation search is handled by the
            ' filter, and the bank-account node is empty.
            Case ModuleSociete.ValeurModule()
                Select Case gstrNoeudSelectionne
                    Case ModuleSociete.SOC_DOMICILIATION
                        ' Recherche traitée sur le filtre
                    Case ModuleSociete.SOC_COMPTE_BANCAIRE
                End Select
        End Select

        ' Reached on every path that returns normally, whichever branch was taken and whether or
        ' not any branch matched, so the flag is re-enabled once the selected initializer has
        ' finished.
        blnActiverEvenementsRecherche = True

    End Sub


#End Region

End Module
