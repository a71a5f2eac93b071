' Refreshes the detail grid for the module and tree node currently selected, read from the global
' selection variables gstrModuleSelectionne and gstrNoeudSelectionne. For each node that has a
' grid, the same three steps run in order: rebuild the node's detail frame if it is missing or
' detached, call the shared DatagridChargerSourceEtDesignFrame3 step, then call the node-specific
' fill routine. Nodes listed with an empty body leave the grid untouched. A module or node that
' matches no Case also leaves the grid untouched, because no Case Else exists. In every case, the
' right-click handling and the toolbar buttons are refreshed last.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports TurboDLL.AccesModules
Imports TurboDLL.AccesModules.ListeModule
Imports SuiteEntreprise.ModulesPrincipaux
Imports TurboDLL
Imports SuiteEntreprise.ClickDroit
Imports TurboDLL.General
Imports TurboDLL.Connexion
Imports TurboDLL.BarreMenu
Imports TurboDLL.ControlUtilities
Imports TurboDLL.Menu


Partial Module Details

    ''' <summary>
    ''' Entry point for redrawing the lower detail area after a module or node change. It returns
    ''' nothing; its effect is on the global frame variables and the controls they hold.
    ''' </summary>
    Public Sub DetailRemplirRafraichirDatagrid()
        ' With Option Strict Off, these comparisons against each module's ValeurModule allow
        ' implicit conversions. No Case Else exists, so an unrecognised module skips straight to
        ' the click and toolbar refresh at the end.
        Select Case gstrModuleSelectionne
            Case ModulePortefeuille.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' These nodes are matched explicitly so they do nothing here, whatever grid is
                    ' currently shown stays as it is.
                    Case ModulePortefeuille.PORT_PORTEFEUILLE, ModulePortefeuille.PORT_CLIENTS
                    Case ModulePortefeuille.PORT_RISQUE_CLIENT
                        ' OrElse short-circuits, so Parent is never read on a Nothing frame. A
                        ' frame that still exists but has no parent control is treated like a
                        ' missing one and rebuilt before the grid is loaded.
                        If gcFrame3PortGestionRisqueClient Is Nothing OrElse gcFrame3PortGestionRisqueClient.Parent Is Nothing Then
                            CreerDetailPORT_RISQUE_CLIENT()
                        End If
                        ' The shared load step comes after the frame check and before the
                        ' node-specific fill. Every grid branch below keeps this order.
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridPORT_RISQUE_CLIENT()
                    ' The CC and CB nodes share the CB frame, so selecting either one makes sure
                    ' that frame exists.
                    Case ModulePortefeuille.PORT_EN_COURS_CC, ModulePortefeuille.PORT_EN_COURS_CB
                        If (gcFrame3PortEncoursCB Is Nothing OrElse gcFrame3PortEncoursCB.Parent Is Nothing) Then
                            CreerDetailPORT_EN_COURS_CB()
                        End If
                        ' Only the CB node loads and fills the grid. For CC the frame is ensured,
                        ' but no grid data is loaded by this method.
                        If gstrNoeudSelectionne = ModulePortefeuille.PORT_EN_COURS_CB Then
                            DatagridChargerSourceEtDesignFrame3()
                            DetailRemplirRafraichirDatagridPORT_EN_COURS_CB()
                        End If
                    Case (ModulePortefeuille.PORT_HISTORIQUE)
                        If gcFrame3PortHistorique Is Nothing OrElse gcFrame3PortHistorique.Parent Is Nothing Then
                            CreerDetailPORT_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridPORT_HISTORIQUE()
                End Select
            ' Example: with the transfer module selected and VIR_HISTORIQUE as the node, if
            ' gcFrame3VirHistorique exists but its Parent is Nothing, CreerDetailVIR_HISTORIQUE
            ' runs, then the shared load, then DetailRemplirRafraichirDatagridVIR_HISTORIQUE, and
            ' finally the click and toolbar refresh.
            Case ModuleVirement.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Every node of this module except the history node is a no-op for the grid.
                    Case ModuleVirement.VIR_VIREMENT_EN_ATTENTE, ModuleVirement.VIR_BENEFICIAIRES, ModuleVirement.VIR_GROUPE_BENEF, ModuleVirement.VIR_GENERATION_AUTOMATIQUE, ModuleVirement.VIR_EN_COURS
                    Case ModuleVirement.VIR_HISTORIQUE
                        If gcFrame3VirHistorique Is Nothing OrElse gcFrame3VirHistorique.Parent Is Nothing Then
                            CreerDetailVIR_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridVIR_HISTORIQUE()
                End Select

            ' This module and the next two follow the transfer module's layout: only the history
            ' node has a grid here, and each uses its own frame variable and fill routine.
            Case ModuleVIREUR.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' A bank node is listed among the no-op nodes here, a node the transfer module
                    ' above does not list.
                    Case ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, ModuleVIREUR.VIREUR_BENEFICIAIRES, ModuleVIREUR.VIREUR_GROUPE_BENEF, ModuleVIREUR.VIREUR_BANQUE, ModuleVIREUR.VIREUR_EN_COURS
                    Case ModuleVIREUR.VIREUR_HISTORIQUE
                        If gcFrame3VirEuroHistorique Is Nothing OrElse gcFrame3VirEuroHistorique.Parent Is Nothing Then
                            CreerDetailVIREUR_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridVIREUR_HISTORIQUE()
                End Select
            Case ModuleVIRINT.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, ModuleVIRINT.VIRINT_BENEFICIAIRES, ModuleVIRINT.VIRINT_GROUPE_BENEF, ModuleVIRINT.VIRINT_BANQUE, ModuleVIRINT.VIRINT_EN_COURS
                    Case ModuleVIRINT.VIRINT_HISTORIQUE
                        If gcFrame3VirIntHistorique Is Nothing OrElse gcFrame3VirIntHistorique.Parent Is Nothing Then
                            CreerDetailVIRINT_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridVIRINT_HISTORIQUE()
                End Select

            Case ModuleMT101.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleMT101.MT101_VIREMENT_EN_ATTENTE, ModuleMT101.MT101_BENEFICIAIRES, ModuleMT101.MT101_GROUPE_BENEF, ModuleMT101.MT101_BANQUE, ModuleMT101.MT101_EN_COURS
                    Case ModuleMT101.MT101_HISTORIQUE
                        If gcFrame3MT101Historique Is Nothing OrElse gcFrame3MT101Historique.Parent Is Nothing Then
                            CreerDetailMT101_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridMT101_HISTORIQUE()
                End Select

            ' In the direct debit module, the recipient, group, automatic generation and
            ' in-progress nodes do nothing. Only the history node refreshes a grid.
            Case ModulePrelevement.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, ModulePrelevement.PREL_DESTINATAIRES, ModulePrelevement.PREL_GROUPE_DEST, ModulePrelevement.PREL_GENERATION_AUTOMATIQUE, ModulePrelevement.PREL_EN_COURS
                    Case ModulePrelevement.PREL_HISTORIQUE
                        If gcFrame3PrelHistorique Is Nothing OrElse gcFrame3PrelHistorique.Parent Is Nothing Then
                            CreerDetailPREL_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridPREL_HISTORIQUE()

                End Select

            ' In the SEPA credit transfer module, only the history node has a grid.
            Case ModuleSEPACreditTransfert.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPACreditTransfert.SCT_EN_ATTENTE, ModuleSEPACreditTransfert.SCT_BENEFICIAIRES, ModuleSEPACreditTransfert.SCT_GROUPE_BENEF, ModuleSEPACreditTransfert.SCT_BANQUE, ModuleSEPACreditTransfert.SCT_EN_COURS
                    Case ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        If gcFrame3SCTHistorique Is Nothing OrElse gcFrame3SCTHistorique.Parent Is Nothing Then
                            CreerDetailSCT_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridSCT_HISTORIQUE()
                End Select

            ' In the SEPA direct debit module, the history node is the only one with a grid. The
            ' mandate node is matched separately so it does nothing here.
            Case ModuleSEPADebitDirect.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPADebitDirect.SDD_EN_ATTENTE, ModuleSEPADebitDirect.SDD_DESTINATAIRES, ModuleSEPADebitDirect.SDD_GROUPE_DEST, ModuleSEPADebitDirect.SDD_BANQUE, ModuleSEPADebitDirect.SDD_EN_COURS
                    Case ModuleSEPADebitDirect.SDD_HISTORIQUE
                        ' The frame checked here is lcFrame3SDDHistorique. Whatever that field
                        ' holds decides whether CreerDetailSDD_HISTORIQUE runs.
                        If lcFrame3SDDHistorique Is Nothing OrElse lcFrame3SDDHistorique.Parent Is Nothing Then
                            CreerDetailSDD_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridSDD_HISTORIQUE()
                    Case ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                        'Ne rien faire : pas de grille
                End Select
            ' The B2B variant mirrors the SEPA direct debit module node for node, with its own
            ' frame lcFrame3SDD_B2BHistorique and its own fill routine.
            Case ModuleSEPADebitDirectB2B.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE, ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES, ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST, ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE, ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                        If lcFrame3SDD_B2BHistorique Is Nothing OrElse lcFrame3SDD_B2BHistorique.Parent Is Nothing Then
                            CreerDetailSDD_B2B_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridSDD_B2B_HISTORIQUE()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                        'Ne rien faire : pas de grille
                End Select
            Case ModuleSEPAmailRUBIS.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Seven nodes of this module, including flow tracking and groups, leave the
                    ' grid untouched.
                    Case ModuleSEPAmailRUBIS.SMR_EN_ATTENTE, ModuleSEPAmailRUBIS.SMR_DESTINATAIRES, ModuleSEPAmailRUBIS.SMR_GROUPE_DEST, ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO, ModuleSEPAmailRUBIS.SMR_GROUPES, ModuleSEPAmailRUBIS.SMR_EN_COURS, ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                    Case ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                        If gcFrame3SMRHistorique Is Nothing OrElse gcFrame3SMRHistorique.Parent Is Nothing Then
                            CreerDetailSMR_HISTORIQUE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridSMR_HISTORIQUE()

                    ' A second grid-backed node in this module, with its own frame and fill
                    ' routine, independent of the history grid.
                    Case ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                        If gcFrame3SMRInfoCompl Is Nothing OrElse gcFrame3SMRInfoCompl.Parent Is Nothing Then
                            CreerDetailSMR_INFORMATIONS_COMPLEMENTAIRES()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridSMR_INFORMATIONS_COMPLEMENTAIRES()
                End Select
            ' The statements module has the most grid-backed nodes. Each one checks its own frame
            ' variable, so rebuilding one frame has no effect on the others.
            Case ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleReleve.REL_FICHIERS_A_INTEGRER
                        If gcFrame3ReleveFichiersAIntegrer Is Nothing OrElse gcFrame3ReleveFichiersAIntegrer.Parent Is Nothing Then
                            CreerDetailREL_FICHIERS_A_INTEGRER()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridREL_FICHIERS_A_INTEGRER()
                    Case ModuleReleve.REL_RELEVE
                        If gcFrame3ReleveExtraits Is Nothing OrElse gcFrame3ReleveExtraits.Parent Is Nothing Then
                            CreerDetailREL_RELEVE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridREL_RELEVE()
                    ' Entries and the plain treasury table have empty bodies, so they do not
                    ' refresh a grid from here.
                    Case ModuleReleve.REL_ECRITURES
                    Case ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        If gcFrame3ReleveInfoCompl Is Nothing OrElse gcFrame3ReleveInfoCompl.Parent Is Nothing Then
                            CreerDetailREL_INFORMATIONS_COMPLEMENTAIRES()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridREL_INFORMATIONS_COMPLEMENTAIRES()
                    Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                    Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                        If gcFrame3ReleveTableauTresoDetaille Is Nothing OrElse gcFrame3ReleveTableauTresoDetaille.Parent Is Nothing Then
                            CreerDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridREL_TABLEAU_DE_TRESORERIE_DETAILLE()
                    Case ModuleReleve.REL_REPONSE_AUX_LCR
                        If gcFrame3ReleveReponsesAuxLcrEnAttente Is Nothing OrElse gcFrame3ReleveReponsesAuxLcrEnAttente.Parent Is Nothing Then
                            CreerDetailREL_REPONSE_AUX_LCR()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridREL_REPONSE_AUX_LCR()
                    ' These ModuleTresorerie constants sit inside the ModuleReleve branch, so they
                    ' are only tested while the selected module equals ModuleReleve.ValeurModule.
                    Case ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                        If gcFrame3TresoGroupeDeCompte Is Nothing OrElse gcFrame3TresoGroupeDeCompte.Parent Is Nothing Then
                            CreerDetailTRESO_GROUPE_DE_COMPTE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridTRESO_GROUPE_DE_COMPTE()
                    Case ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                        ' The placement grid keys its rebuild on
                        ' pFrame3TresoreriePlacementExcedent, and the history of placements below
                        ' keys it on xtcFrame3TresorerieHistoriquePlacement. The create, load,
                        ' fill sequence is the same as elsewhere.
                        If pFrame3TresoreriePlacementExcedent Is Nothing OrElse pFrame3TresoreriePlacementExcedent.Parent Is Nothing Then
                            CreerDetailTRESO_Placement_Excedent()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridTRESO_PLACEMENT_EXCEDENT()

                    Case ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                        If xtcFrame3TresorerieHistoriquePlacement Is Nothing OrElse xtcFrame3TresorerieHistoriquePlacement.Parent Is Nothing Then
                            CreerDetailTRESO_Historique_Placement_Excedent()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()
                End Select
            ' In the transmission module, only the outbox and scenario nodes have grids. Server,
            ' operation and action journal nodes are matched but do nothing.
            Case ModuleTransmission.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleTransmission.TRANS_BOITE_DENVOI
                        If gcFrame3TransmissionBoiteEnvoi Is Nothing OrElse gcFrame3TransmissionBoiteEnvoi.Parent Is Nothing Then
                            CreerDetailTRANS_BOITE_DENVOI()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridTRANS_BOITE_DENVOI()

                    Case ModuleTransmission.TRANS_SERVEUR, ModuleTransmission.TRANS_OPERATION
                    Case ModuleTransmission.TRANS_SCENARIO
                        If gcFrame3TransmissionScenarios Is Nothing OrElse gcFrame3TransmissionScenarios.Parent Is Nothing Then
                            CreerDetailTRANS_SCENARIO()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridTRANS_SCENARIO()

                    Case ModuleTransmission.TRANS_JOURNAL_ACTION
                End Select
            ' For the signature module, only pending files get a grid. The history node is matched
            ' with an empty body.
            Case ModuleParapheur.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                        If gcFrame3ParapheurFichiersEnAttente Is Nothing OrElse gcFrame3ParapheurFichiersEnAttente.Parent Is Nothing Then
                            CreerDetailPARAPH_FICHIERS_EN_ATTENTE()
                        End If
                        DatagridChargerSourceEtDesignFrame3()
                        DetailRemplirRafraichirDatagridPARAPH_FICHIERS_EN_ATTENTE()
                    Case ModuleParapheur.PARAPH_HISTORIQUE

                End Select

            ' Both company nodes are matched with empty bodies, so this module never refreshes a
            ' grid through this method.
            Case ModuleSociete.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleSociete.SOC_DOMICILIATION
                    Case ModuleSociete.SOC_COMPTE_BANCAIRE

                End Select
        End Select
        ' These two calls run on every path, including unknown modules and nodes without a grid,
        ' so context menus and toolbar buttons are always re-evaluated after the selection
        ' changes.
        Call DetailGestionClickDroit()
        Call DetailGestionBoutonsToolbar()
    End Sub

End Module
