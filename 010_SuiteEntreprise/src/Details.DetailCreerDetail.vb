' Builds the detail area for whichever navigation node is selected, on demand. It reads two shared
' globals, the selected module value and the selected node key. It picks the matching module
' branch, then the matching node case, and calls that node's creation routine only when the node's
' frame variable is Nothing or has no Parent. A frame that exists and still sits in a parent is
' left as it is, so calling this routine again for the same selection does not rebuild it. Both
' globals must be set before the call, and a combination that matches no branch or case does
' nothing.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports DevExpress.Utils
Imports DevExpress.XtraGrid
Imports CrystalDecisions.Shared
Imports Proxy
Imports TurboDLL.General
Imports TurboDLL.clsGridLayout
Imports TurboDLL.ClassVirementSepa
Imports TurboDll.AccesDonnees
Imports TurboDLL.AccesModules.ListeModule
Imports TurboDLL.AccesModules.ListeModule.ModulePortefeuille
Imports TurboDLL.AccesModules.ListeModule.ModuleVirement
Imports TurboDLL.AccesModules.ListeModule.ModuleVIREUR
Imports TurboDLL.AccesModules.ListeModule.ModuleVIRINT
Imports TurboDLL.AccesModules.ListeModule.ModuleMT101
Imports TurboDLL.AccesModules.ListeModule.ModulePrelevement
Imports TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert
Imports TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect
Imports TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS
Imports TurboDLL.AccesModules.ListeModule.ModuleReleve
Imports TurboDLL.AccesModules.ListeModule.ModuleTresorerie
Imports TurboDLL.AccesModules.ListeModule.ModuleTransmission
Imports TurboDLL.AccesModules.ListeModule.ModuleParapheur
Imports TurboDLL.AccesModules.ListeModule.ModuleSociete


Partial Module Details

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its inputs are gstrModuleSelectionne and
    ''' gstrNoeudSelectionne, and its only effect is the creation routine it calls. For example,
    ''' with ModuleVirement selected and the node VIR_EN_COURS, nothing happens while
    ''' lcFrame3VirEncours exists and has a parent. CreerDetailVIR_EN_COURS is called when that
    ''' variable is Nothing, as on a first visit, or when the frame has been taken out of its
    ''' parent.
    ''' </summary>
    Public Sub DetailCreerDetail()

        ' Modules are tested in an ElseIf chain, so only the first module value equal to
        ' gstrModuleSelectionne is handled. A value that matches none of them reaches End If with
        ' no effect.
        If gstrModuleSelectionne = ModulePortefeuille.ValeurModule Then
            Select Case gstrNoeudSelectionne
                Case PORT_PORTEFEUILLE
                    ' OrElse short-circuits, so Parent is read only when the frame variable is not
                    ' Nothing; with a plain Or, the Parent access would throw on the first visit.
                    ' Every case below uses the same two-part test, each against its own frame
                    ' variable.
                    If lcFrame3PortEnAttenteEffet Is Nothing OrElse lcFrame3PortEnAttenteEffet.Parent Is Nothing Then _
                        CreerDetailPORT_PORTEFEUILLE()
                Case PORT_CLIENTS
                    If lcFrame3PortClients Is Nothing OrElse lcFrame3PortClients.Parent Is Nothing Then _
                        CreerDetailPORT_CLIENTS()
                Case PORT_RISQUE_CLIENT
                    If gcFrame3PortGestionRisqueClient Is Nothing OrElse gcFrame3PortGestionRisqueClient.Parent Is Nothing Then _
                        CreerDetailPORT_RISQUE_CLIENT()
                ' Both portfolio en-cours keys share one Case. The inner If then separates them
                ' because each key has its own frame variable and creation routine.
                Case PORT_EN_COURS_CC, PORT_EN_COURS_CB
                    If gstrNoeudSelectionne = PORT_EN_COURS_CC Then
                        If lcFrame3PortEncoursEffet Is Nothing OrElse lcFrame3PortEncoursEffet.Parent Is Nothing Then _
                        CreerDetailPORT_EN_COURS_CC()
                    ElseIf gstrNoeudSelectionne = PORT_EN_COURS_CB Then
                        If gcFrame3PortEncoursCB Is Nothing OrElse gcFrame3PortEncoursCB.Parent Is Nothing Then _
                        CreerDetailPORT_EN_COURS_CB()
                    End If

                Case PORT_HISTORIQUE
                    If gcFrame3PortHistorique Is Nothing OrElse gcFrame3PortHistorique.Parent Is Nothing Then _
                        CreerDetailPORT_HISTORIQUE()

            End Select


        ElseIf gstrModuleSelectionne = ModuleVirement.ValeurModule Then
            ' Within each module, Select Case compares gstrNoeudSelectionne with that module's
            ' node constants. A key that is not listed, including one that belongs to another
            ' module, leaves the detail area untouched.
            Select Case gstrNoeudSelectionne
                Case VIR_VIREMENT_EN_ATTENTE
                    If lcFrame3VirEnAttente Is Nothing OrElse lcFrame3VirEnAttente.Parent Is Nothing Then CreerDetailVIR_VIREMENT_EN_ATTENTE()

                Case VIR_BENEFICIAIRES
                    If lcFrame3VirBeneficiaires Is Nothing OrElse lcFrame3VirBeneficiaires.Parent Is Nothing Then CreerDetailVIR_BENEFICIAIRES()

                Case VIR_GROUPE_BENEF
                    If lcFrame3VirGroupeDeBenef Is Nothing OrElse lcFrame3VirGroupeDeBenef.Parent Is Nothing Then CreerDetailVIR_GROUPE_BENEF()

                ' This Case has no statements, and Visual Basic does not fall through to the next
                ' Case. Selecting the automatic-generation node therefore creates nothing and does
                ' not reach the VIR_EN_COURS case.
                Case VIR_GENERATION_AUTOMATIQUE
                Case VIR_EN_COURS
                    If lcFrame3VirEncours Is Nothing OrElse lcFrame3VirEncours.Parent Is Nothing Then CreerDetailVIR_EN_COURS()

                Case VIR_HISTORIQUE
                    If lcFrame3VirHistorique Is Nothing OrElse lcFrame3VirHistorique.Parent Is Nothing Then CreerDetailVIR_HISTORIQUE()


            End Select

        ElseIf gstrModuleSelectionne = ModuleVIREUR.ValeurModule Then
            ' The VIREUR, VIRINT and MT101 branches share the same six node kinds: pending,
            ' beneficiaries, beneficiary groups, banks, in progress and history. Each node is
            ' routed to its own module's frame variable and creation routine.
            Select Case gstrNoeudSelectionne
                Case VIREUR_VIREMENT_EN_ATTENTE
                    If xtcFrame3VirEuroEnattente Is Nothing OrElse xtcFrame3VirEuroEnattente.Parent Is Nothing Then CreerDetailVIREUR_VIREMENT_EN_ATTENTE()

                Case VIREUR_BENEFICIAIRES
                    If lcFrame3VirEuroBeneficiaires Is Nothing OrElse lcFrame3VirEuroBeneficiaires.Parent Is Nothing Then CreerDetailVIREUR_BENEFICIAIRES()

                Case VIREUR_GROUPE_BENEF
                    If xtcFrame3VirEuroGroupeDeBenef Is Nothing OrElse xtcFrame3VirEuroGroupeDeBenef.Parent Is Nothing Then CreerDetailVIREUR_GROUPE_BENEF()

                Case VIREUR_BANQUE
                    If lcFrame3VirEuroBanques Is Nothing OrElse lcFrame3VirEuroBanques.Parent Is Nothing Then CreerDetailVIREUR_BANQUE()

                Case VIREUR_EN_COURS
                    If xtcFrame3VirEuroEncours Is Nothing OrElse xtcFrame3VirEuroEncours.Parent Is Nothing Then CreerDetailVIREUR_EN_COURS()

                Case VIREUR_HISTORIQUE
                    If gcFrame3VirEuroHistorique Is Nothing OrElse gcFrame3VirEuroHistorique.Parent Is Nothing Then CreerDetailVIREUR_HISTORIQUE()

            End Select

        ElseIf gstrModuleSelectionne = ModuleVIRINT.ValeurModule Then
            Select Case gstrNoeudSelectionne
                Case VIRINT_VIREMENT_EN_ATTENTE
                    If xtcFrame3VirIntEnAttente Is Nothing OrElse xtcFrame3VirIntEnAttente.Parent Is Nothing Then CreerDetailVIRINT_VIREMENT_EN_ATTENTE()

                Case VIRINT_BENEFICIAIRES
                    If lcFrame3VirIntBeneficiaires Is Nothing OrElse lcFrame3VirIntBeneficiaires.Parent Is Nothing Then CreerDetailVIRINT_BENEFICIAIRES()

                Case VIRINT_GROUPE_BENEF
                    If xtcFrame3VirIntGroupeDeBenef Is Nothing OrElse xtcFrame3VirIntGroupeDeBenef.Parent Is Nothing Then CreerDetailVIRINT_GROUPE_BENEF()

                Case VIRINT_BANQUE
                    If lcFrame3VirIntBanques Is Nothing OrElse lcFrame3VirIntBanques.Parent Is Nothing Then CreerDetailVIRINT_BANQUE()

                Case VIRINT_EN_COURS
                    If xtcFrame3VirIntEncours Is Nothing OrElse xtcFrame3VirIntEncours.Parent Is Nothing Then CreerDetailVIRINT_EN_COURS()

                Case VIRINT_HISTORIQUE
                    If gcFrame3VirIntHistorique Is Nothing OrElse gcFrame3VirIntHistorique.Parent Is Nothing Then CreerDetailVIRINT_HISTORIQUE()

            End Select

        ElseIf gstrModuleSelectionne = ModuleMT101.ValeurModule Then
            ' If two listed node values were equal, Select Case would run only the first matching
            ' Case, so each constant must be distinct within its module's block.
            Select Case gstrNoeudSelectionne

                Case MT101_VIREMENT_EN_ATTENTE
                    If xtcFrame3MT101EnAttente Is Nothing OrElse xtcFrame3MT101EnAttente.Parent Is Nothing Then CreerDetailMT101_VIREMENT_EN_ATTENTE()

                Case MT101_BENEFICIAIRES
                    If lcFrame3MT101Beneficiaires Is Nothing OrElse lcFrame3MT101Beneficiaires.Parent Is Nothing Then CreerDetailMT101_BENEFICIAIRES()

                Case MT101_GROUPE_BENEF
                    If xtcFrame3MT101GroupeDeBenef Is Nothing OrElse xtcFrame3MT101GroupeDeBenef.Parent Is Nothing Then CreerDetailMT101_GROUPE_BENEF()

                Case MT101_BANQUE
                    If lcFrame3MT101Banques Is Nothing OrElse lcFrame3MT101Banques.Parent Is Nothing Then CreerDetailMT101_BANQUE()

                Case MT101_EN_COURS
                    If xtcFrame3MT101Encours Is Nothing OrElse xtcFrame3MT101Encours.Parent Is Nothing Then CreerDetailMT101_EN_COURS()

                Case MT101_HISTORIQUE
                    If gcFrame3MT101Historique Is Nothing OrElse gcFrame3MT101Historique.Parent Is Nothing Then CreerDetailMT101_HISTORIQUE()

            End Select

        ElseIf gstrModuleSelectionne = ModulePrelevement.ValeurModule Then
            ' The Prelevement branch lists destinations and destination groups where the transfer
            ' branches list beneficiaries and beneficiary groups, and it has no bank node.
            Select Case gstrNoeudSelectionne
                Case PREL_PRELEVEMENT_EN_ATTENTE
                    If lcFrame3PrelEnAttente Is Nothing OrElse lcFrame3PrelEnAttente.Parent Is Nothing Then CreerDetailPREL_PRELEVEMENT_EN_ATTENTE()

                Case PREL_DESTINATAIRES
                    If lcFrame3PrelDestinataires Is Nothing OrElse lcFrame3PrelDestinataires.Parent Is Nothing Then CreerDetailPREL_DESTINATAIRES()

                Case PREL_GROUPE_DEST
                    If lcFrame3PreGroupeDeDest Is Nothing OrElse lcFrame3PreGroupeDeDest.Parent Is Nothing Then CreerDetailPREL_GROUPE_DEST()

                ' This Case is empty, so the automatic-generation node of this module builds no
                ' detail here and does not fall through to PREL_EN_COURS.
                Case PREL_GENERATION_AUTOMATIQUE

                Case PREL_EN_COURS
                    If lcFrame3PrelEncours Is Nothing OrElse lcFrame3PrelEncours.Parent Is Nothing Then CreerDetailPREL_EN_COURS()

                Case PREL_HISTORIQUE
                    If lcFrame3PrelHistorique Is Nothing OrElse lcFrame3PrelHistorique.Parent Is Nothing Then CreerDetailPREL_HISTORIQUE()

            End Select

            'Alimentation SEPA 
        ElseIf gstrModuleSelectionne = ModuleSEPACreditTransfert.ValeurModule Then
            ' As in every branch, the only thing that decides whether a creation routine runs is
            ' the state of the variable named in its condition. Renaming or replacing a frame
            ' variable therefore means updating that condition too, or the routine will run on
            ' every call or never again.
            Select Case gstrNoeudSelectionne

                Case SCT_EN_ATTENTE
                    If xtcFrame3SCTEnAttente Is Nothing OrElse xtcFrame3SCTEnAttente.Parent Is Nothing Then CreerDetailSCT_EN_ATTENTE()

                Case SCT_BENEFICIAIRES
                    If lcFrame3SCTBeneficiaires Is Nothing OrElse lcFrame3SCTBeneficiaires.Parent Is Nothing Then CreerDetailSCT_BENEFICIAIRES()

                Case SCT_GROUPE_BENEF
                    If lcFrame3SCTEnAttenteDetailBenef Is Nothing OrElse lcFrame3SCTEnAttenteDetailBenef.Parent Is Nothing Then CreerDetailSCT_GROUPE_BENEF()

                Case SCT_BANQUE
                    If lcFrame3SCTBanques Is Nothing OrElse lcFrame3SCTBanques.Parent Is Nothing Then CreerDetailSCT_BANQUE()

                Case SCT_EN_COURS
                    If lcFrame3SCTEncoursDetailBenef Is Nothing OrElse lcFrame3SCTEncoursDetailBenef.Parent Is Nothing Then CreerDetailSCT_EN_COURS()

                Case SCT_HISTORIQUE
                    If gcFrame3SCTHistorique Is Nothing OrElse gcFrame3SCTHistorique.Parent Is Nothing Then CreerDetailSCT_HISTORIQUE()

            End Select
        ElseIf gstrModuleSelectionne = ModuleSEPADebitDirect.ValeurModule Then
            ' The SEPA direct debit branch has seven nodes: the six kinds used by the credit
            ' transfer branch, with destinations in place of beneficiaries, plus mandate
            ' management (SDD_GESTION_DES_MANDATS).
            Select Case gstrNoeudSelectionne

                Case SDD_EN_ATTENTE
                    If xtcFrame3SDDEnAttente Is Nothing OrElse xtcFrame3SDDEnAttente.Parent Is Nothing Then CreerDetailSDD_EN_ATTENTE()

                Case SDD_DESTINATAIRES
                    If lcFrame3SDDDestinataires Is Nothing OrElse lcFrame3SDDDestinataires.Parent Is Nothing Then CreerDetailSDD_DESTINATAIRES()

                Case SDD_GROUPE_DEST
                    If lcFrame3SDDGroupeDeDestDetailDest Is Nothing OrElse lcFrame3SDDGroupeDeDestDetailDest.Parent Is Nothing Then CreerDetailSDD_GROUPE_DEST()

                Case SDD_BANQUE
                    If lcFrame3SDDBanques Is Nothing OrElse lcFrame3SDDBanques.Parent Is Nothing Then CreerDetailSDD_BANQUE()

                Case SDD_EN_COURS
                    If lcFrame3SDDEncoursDetailDest Is Nothing OrElse lcFrame3SDDEncoursDetailDest.Parent Is Nothing Then CreerDetailSDD_EN_COURS()

                Case SDD_HISTORIQUE
                    If lcFrame3SDDHistorique Is Nothing OrElse lcFrame3SDDHistorique.Parent Is Nothing Then CreerDetailSDD_HISTORIQUE()
                Case SDD_GESTION_DES_MANDATS
                    If lcFrame3SDDGestionDesMandats Is Nothing OrElse lcFrame3SDDGestionDesMandats.Parent Is Nothing Then CreerDetailSDD_GESTION_DES_MANDATS()
            End Select
        ElseIf gstrModuleSelectionne = ModuleSEPAmailRUBIS.ValeurModule Then
            ' Only one node of this module has a detail built here. Any other key selected under
            ' it does nothing.
            Select Case gstrNoeudSelectionne
                Case SMR_INFOS_COMPLEMENTAIRES
                    If gcFrame3SMRInfoCompl Is Nothing OrElse gcFrame3SMRInfoCompl.Parent Is Nothing Then CreerDetailSMR_INFORMATIONS_COMPLEMENTAIRES()
            End Select


        ElseIf gstrModuleSelectionne = ModuleReleve.ValeurModule Then
            Select Case gstrNoeudSelectionne
                Case REL_FICHIERS_A_INTEGRER
                    If gcFrame3ReleveFichiersAIntegrer Is Nothing OrElse gcFrame3ReleveFichiersAIntegrer.Parent Is Nothing Then CreerDetailREL_FICHIERS_A_INTEGRER()

                Case REL_RELEVE
                    If gcFrame3ReleveExtraits Is Nothing OrElse gcFrame3ReleveExtraits.Parent Is Nothing Then CreerDetailREL_RELEVE()

                Case REL_ECRITURES
                    If lcFrame3ReleveEcritures Is Nothing OrElse lcFrame3ReleveEcritures.Parent Is Nothing Then CreerDetailREL_ECRITURES()

                ' This Case is empty, so the plain treasury table node builds nothing here and
                ' does not fall through to REL_INFORMATIONS_COMPLEMENTAIRES. The detailed table
                ' has its own case below.
                Case REL_TABLEAU_DE_TRESORERIE
                Case REL_INFORMATIONS_COMPLEMENTAIRES
                    If gcFrame3ReleveInfoCompl Is Nothing OrElse gcFrame3ReleveInfoCompl.Parent Is Nothing Then CreerDetailREL_INFORMATIONS_COMPLEMENTAIRES()

                Case REL_TABLEAU_DE_TRESORERIE_DETAILLE
                    If gcFrame3ReleveTableauTresoDetaille Is Nothing OrElse gcFrame3ReleveTableauTresoDetaille.Parent Is Nothing Then CreerDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE()

                Case REL_REPONSE_AUX_LCR

                    If gcFrame3ReleveReponsesAuxLcrEnAttente Is Nothing OrElse gcFrame3ReleveReponsesAuxLcrEnAttente.Parent Is Nothing Then CreerDetailREL_REPONSE_AUX_LCR()
                ' This node is matched inside the statement module's branch. Its detail is
                ' therefore created only while gstrModuleSelectionne equals
                ' ModuleReleve.ValeurModule. No branch in this chain tests ModuleTresorerie.
                Case TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE

                    If pcFrame3TresorerieVirementEquilibrage Is Nothing OrElse pcFrame3TresorerieVirementEquilibrage.Parent Is Nothing Then CreerDetailTRESO_VirementEquilibrage()

            End Select


        ElseIf gstrModuleSelectionne = ModuleTransmission.ValeurModule Then
            ' Transmission nodes are guarded the same way whatever kind of control each frame
            ' variable holds, because the test relies only on Nothing and Parent.
            Select Case gstrNoeudSelectionne
                Case TRANS_BOITE_DENVOI
                    If gcFrame3TransmissionBoiteEnvoi Is Nothing OrElse gcFrame3TransmissionBoiteEnvoi.Parent Is Nothing Then CreerDetailTRANS_BOITE_DENVOI()

                Case TRANS_SERVEUR
                    If knFrame3TransmissionServeurs Is Nothing OrElse knFrame3TransmissionServeurs.Parent Is Nothing Then CreerDetailTRANS_SERVEUR()

                Case TRANS_OPERATION
                    If knFrame3TransmissionOperations Is Nothing OrElse knFrame3TransmissionOperations.Parent Is Nothing Then CreerDetailTRANS_OPERATION()

                Case TRANS_SCENARIO
                    If gcFrame3TransmissionScenarios Is Nothing OrElse gcFrame3TransmissionScenarios.Parent Is Nothing Then CreerDetailTRANS_SCENARIO()

                Case TRANS_JOURNAL_ACTION
                    If pcFrame3TransmissionJournalAction Is Nothing OrElse pcFrame3TransmissionJournalAction.Parent Is Nothing Then CreerDetailTRANS_JOURNAL_ACTION()

                Case TRANS_JOURNAL_TELETRANSMISSION
                    If pcFrame3TransmissionJournalTeletransmission Is Nothing OrElse pcFrame3TransmissionJournalTeletransmission.Parent Is Nothing Then CreerDetailTRANS_JOURNAL_TELETRANSMISSION()
            End Select
        ElseIf gstrModuleSelectionne = ModuleParapheur.ValeurModule Then
            ' The Parapheur branch handles two nodes, pending files and history. Any other key
            ' under this module does nothing.
            Select Case gstrNoeudSelectionne
                Case PARAPH_FICHIERS_EN_ATTENTE
                    If gcFrame3ParapheurFichiersEnAttente Is Nothing OrElse gcFrame3ParapheurFichiersEnAttente.Parent Is Nothing Then CreerDetailPARAPH_FICHIERS_EN_ATTENTE()

                Case PARAPH_HISTORIQUE
                    If lcFrame3ParapheurHistorique Is Nothing OrElse lcFrame3ParapheurHistorique.Parent Is Nothing Then CreerDetailPARAPH_HISTORIQUE()
            End Select

        ElseIf gstrModuleSelectionne = ModuleSociete.ValeurModule Then
            ' The company branch handles domiciliation, bank accounts and foreign-currency
            ' accounts, each with its own frame variable. It is the last module in the chain.
            Select Case gstrNoeudSelectionne
                Case SOC_DOMICILIATION
                    If lcFrame3SocieteSociete Is Nothing OrElse lcFrame3SocieteSociete.Parent Is Nothing Then CreerDetailSOC_DOMICILIATION()

                Case SOC_COMPTE_BANCAIRE
                    If lcFrame3SocieteComptesBancaires Is Nothing OrElse lcFrame3SocieteComptesBancaires.Parent Is Nothing Then CreerDetailSOC_COMPTE_BANCAIRE()

                Case SOC_COMPTE_BANCAIRE_DEVISE
                    If lcFrame3SocieteComptesEnDevises Is Nothing OrElse lcFrame3SocieteComptesEnDevises.Parent Is Nothing Then CreerDetailSOC_COMPTE_BANCAIRE_DEVISE()

            End Select


        End If
    End Sub

End Module
