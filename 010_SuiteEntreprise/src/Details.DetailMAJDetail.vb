' Chooses and refreshes the detail panel for the module and tree node that are currently selected,
' both read from the shared strings gstrModuleSelectionne and gstrNoeudSelectionne. For each known
' pair, it first checks the module-level frame variable that holds that node's panel and rebuilds
' the panel through its Creer routine when needed. It then calls the matching MAJ (or refresh)
' routine, so building always happens before filling. Option Strict Off allows implicit narrowing
' conversions and late binding in this module. Option Explicit On still requires every variable to
' be declared.
Option Strict Off
Option Explicit On

Imports TurboDLL.General
Imports TurboDLL.AccesModules.ListeModule

Partial Module Details
	
	''' <summary>
	''' Called with no arguments and returns nothing; everything it needs comes from module-level
	''' state, so callers must set gstrModuleSelectionne and gstrNoeudSelectionne before calling it.
	''' A module and node pair that does not match any case below leaves every panel untouched.
	''' Nothing is created or updated for such a pair, and no error is raised.
	''' </summary>
	Public Sub DetailMAJDetail()
		
		' The outer Select compares the module string with each module's ValeurModule. VB Select
		' Case runs only the first matching branch and never falls through, so exactly one module
		' block, or none, executes per call.
		Select Case gstrModuleSelectionne
			
			
			
			' Each module block repeats the same shape: an inner Select on the node string, then a
			' per-node build-if-needed step followed by an unconditional update.
			Case ModulePortefeuille.ValeurModule
				
				' Only the node values listed under this module are acted on; any other node
				' string while this module is selected does nothing.
				Select Case gstrNoeudSelectionne
					Case ModulePortefeuille.PORT_PORTEFEUILLE
						
						' The panel is rebuilt in two situations: the variable was never assigned,
						' or it still holds a frame whose Parent is Nothing. The two branches call
						' the same routine, which gives the same result as a single OrElse test.
						' Example: the portfolio frame was built earlier and later detached, so
						' its Parent is Nothing and CreerDetailPORT_PORTEFEUILLE runs again. If
						' the frame is still attached, creation is skipped and only the update
						' below runs.
						If lcFrame3PortEnAttenteEffet Is Nothing Then
							CreerDetailPORT_PORTEFEUILLE()
						ElseIf lcFrame3PortEnAttenteEffet.Parent Is Nothing Then 
							CreerDetailPORT_PORTEFEUILLE()
						End If
						
						' The update runs on every call, whether or not the panel was just
						' rebuilt. Selecting the same node twice therefore refreshes its content
						' each time without recreating the frame.
						MAJDetailPORT_PORTEFEUILLE()
					Case ModulePortefeuille.PORT_CLIENTS
						
						If lcFrame3PortClients Is Nothing Then
							CreerDetailPORT_CLIENTS()
						ElseIf lcFrame3PortClients.Parent Is Nothing Then 
							CreerDetailPORT_CLIENTS()
						End If
						
						MAJDetailPORT_CLIENTS()
					Case ModulePortefeuille.PORT_RISQUE_CLIENT
						
						If gcFrame3PortGestionRisqueClient Is Nothing Then
							CreerDetailPORT_RISQUE_CLIENT()
						ElseIf gcFrame3PortGestionRisqueClient.Parent Is Nothing Then 
							CreerDetailPORT_RISQUE_CLIENT()
						End If
						
						MAJDetailPORT_RISQUE_CLIENT()
					' Two node values share one Case line here, and the If below separates them
					' again. This lets each of the two nodes keep its own frame variable, creation
					' routine and update routine.
					Case ModulePortefeuille.PORT_EN_COURS_CC, ModulePortefeuille.PORT_EN_COURS_CB
						
						' This test is reached only when the node equals one of the two values
						' above, so exactly one of the two inner branches runs.
						If gstrNoeudSelectionne = ModulePortefeuille.PORT_EN_COURS_CC Then
							If lcFrame3PortEncoursEffet Is Nothing Then
								CreerDetailPORT_EN_COURS_CC()
							ElseIf lcFrame3PortEncoursEffet.Parent Is Nothing Then 
								CreerDetailPORT_EN_COURS_CC()
							End If
							
							MAJDetailPORT_EN_COURS_CC()
						ElseIf gstrNoeudSelectionne = ModulePortefeuille.PORT_EN_COURS_CB Then 
							If gcFrame3PortEncoursCB Is Nothing Then
								CreerDetailPORT_EN_COURS_CB()
							ElseIf gcFrame3PortEncoursCB.Parent Is Nothing Then 
								CreerDetailPORT_EN_COURS_CB()
							End If
							
							MAJDetailPORT_EN_COURS_CB()
						End If
					' Last portfolio node; the history panel follows the same
					' build-if-missing-or-detached rule.
					Case ModulePortefeuille.PORT_HISTORIQUE
						
						If gcFrame3PortHistorique Is Nothing Then
							CreerDetailPORT_HISTORIQUE()
						ElseIf gcFrame3PortHistorique.Parent Is Nothing Then 
							CreerDetailPORT_HISTORIQUE()
						End If
						
						MAJDetailPORT_HISTORIQUE()
				End Select
				
			' The transfer module's nodes each have their own frame variable and creation and
			' update routine pair, so one node's panel can be rebuilt without affecting the
			' others.
			Case ModuleVirement.ValeurModule
				
				Select Case gstrNoeudSelectionne
					' Pending-transfer node: example flow with lcFrame3VirEnAttente = Nothing on
					' first selection, so CreerDetailVIR_VIREMENT_EN_ATTENTE runs and then
					' MAJDetailVIR_VIREMENT_EN_ATTENTE. On the next selection, while the frame is
					' still parented, only the MAJ call runs.
					Case ModuleVirement.VIR_VIREMENT_EN_ATTENTE
						
						If lcFrame3VirEnAttente Is Nothing Then
							CreerDetailVIR_VIREMENT_EN_ATTENTE()
						ElseIf lcFrame3VirEnAttente.Parent Is Nothing Then 
							CreerDetailVIR_VIREMENT_EN_ATTENTE()
						End If
						
						MAJDetailVIR_VIREMENT_EN_ATTENTE()
					Case ModuleVirement.VIR_BENEFICIAIRES
						
						If lcFrame3VirBeneficiaires Is Nothing Then
							CreerDetailVIR_BENEFICIAIRES()
						ElseIf lcFrame3VirBeneficiaires.Parent Is Nothing Then 
							CreerDetailVIR_BENEFICIAIRES()
						End If
						
						MAJDetailVIR_BENEFICIAIRES()
					Case ModuleVirement.VIR_GROUPE_BENEF
						
						If lcFrame3VirGroupeDeBenef Is Nothing Then
							CreerDetailVIR_GROUPE_BENEF()
						ElseIf lcFrame3VirGroupeDeBenef.Parent Is Nothing Then 
							CreerDetailVIR_GROUPE_BENEF()
						End If
						
						MAJDetailVIR_GROUPE_BENEF()
					Case ModuleVirement.VIR_EN_COURS
						
						If lcFrame3VirEncours Is Nothing Then
							CreerDetailVIR_EN_COURS()
						ElseIf lcFrame3VirEncours.Parent Is Nothing Then 
							CreerDetailVIR_EN_COURS()
						End If
						
						MAJDetailVIR_EN_COURS()
					Case ModuleVirement.VIR_HISTORIQUE
						
						If gcFrame3VirHistorique Is Nothing Then
							CreerDetailVIR_HISTORIQUE()
						ElseIf gcFrame3VirHistorique.Parent Is Nothing Then 
							CreerDetailVIR_HISTORIQUE()
						End If
						
						MAJDetailVIR_HISTORIQUE()
				End Select
				
			' The VIREUR module adds a bank node (VIREUR_BANQUE) to the set seen in the transfer
			' module. Its guard variables use several different prefixes; each node checks only
			' its own variable.
			Case ModuleVIREUR.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
						
						' The guard checks xtcFrame3VirEuroEnattente, so if that variable stays
						' Nothing after creation, this node is rebuilt on every selection.
						If xtcFrame3VirEuroEnattente Is Nothing Then
							CreerDetailVIREUR_VIREMENT_EN_ATTENTE()
						ElseIf xtcFrame3VirEuroEnattente.Parent Is Nothing Then 
							CreerDetailVIREUR_VIREMENT_EN_ATTENTE()
						End If
						
						MAJDetailVIREUR_VIREMENT_EN_ATTENTE()
					Case ModuleVIREUR.VIREUR_BENEFICIAIRES
						
						If lcFrame3VirEuroBeneficiaires Is Nothing Then
							CreerDetailVIREUR_BENEFICIAIRES()
						ElseIf lcFrame3VirEuroBeneficiaires.Parent Is Nothing Then 
							CreerDetailVIREUR_BENEFICIAIRES()
						End If
						
						MAJDetailVIREUR_BENEFICIAIRES()
					Case ModuleVIREUR.VIREUR_GROUPE_BENEF
						
						If xtcFrame3VirEuroGroupeDeBenef Is Nothing Then
							CreerDetailVIREUR_GROUPE_BENEF()
						ElseIf xtcFrame3VirEuroGroupeDeBenef.Parent Is Nothing Then 
							CreerDetailVIREUR_GROUPE_BENEF()
						End If
						
						MAJDetailVIREUR_GROUPE_BENEF()
					Case ModuleVIREUR.VIREUR_BANQUE
						
						If lcFrame3VirEuroBanques Is Nothing Then
							CreerDetailVIREUR_BANQUE()
						ElseIf lcFrame3VirEuroBanques.Parent Is Nothing Then 
							CreerDetailVIREUR_BANQUE()
						End If
						
						MAJDetailVIREUR_BANQUE()
					Case ModuleVIREUR.VIREUR_EN_COURS
						
						If xtcFrame3VirEuroEncours Is Nothing Then
							CreerDetailVIREUR_EN_COURS()
						ElseIf xtcFrame3VirEuroEncours.Parent Is Nothing Then 
							CreerDetailVIREUR_EN_COURS()
						End If
						
						MAJDetailVIREUR_EN_COURS()
					Case ModuleVIREUR.VIREUR_HISTORIQUE
						
						If gcFrame3VirEuroHistorique Is Nothing Then
							CreerDetailVIREUR_HISTORIQUE()
						ElseIf gcFrame3VirEuroHistorique.Parent Is Nothing Then 
							CreerDetailVIREUR_HISTORIQUE()
						End If
						
						MAJDetailVIREUR_HISTORIQUE()
				End Select
				
			' The VIRINT block mirrors the VIREUR block node for node, each node paired with its
			' own VirInt frame variable.
			Case ModuleVIRINT.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
						
						If xtcFrame3VirIntEnAttente Is Nothing Then
							CreerDetailVIRINT_VIREMENT_EN_ATTENTE()
						ElseIf xtcFrame3VirIntEnAttente.Parent Is Nothing Then 
							CreerDetailVIRINT_VIREMENT_EN_ATTENTE()
						End If
						
						MAJDetailVIRINT_VIREMENT_EN_ATTENTE()
					Case ModuleVIRINT.VIRINT_BENEFICIAIRES
						
						If lcFrame3VirIntBeneficiaires Is Nothing Then
							CreerDetailVIRINT_BENEFICIAIRES()
						ElseIf lcFrame3VirIntBeneficiaires.Parent Is Nothing Then 
							CreerDetailVIRINT_BENEFICIAIRES()
						End If
						
						MAJDetailVIRINT_BENEFICIAIRES()
					Case ModuleVIRINT.VIRINT_GROUPE_BENEF
						
						If xtcFrame3VirIntGroupeDeBenef Is Nothing Then
							CreerDetailVIRINT_GROUPE_BENEF()
						ElseIf xtcFrame3VirIntGroupeDeBenef.Parent Is Nothing Then 
							CreerDetailVIRINT_GROUPE_BENEF()
						End If
						
						MAJDetailVIRINT_GROUPE_BENEF()
					Case ModuleVIRINT.VIRINT_BANQUE
						
						If lcFrame3VirIntBanques Is Nothing Then
							CreerDetailVIRINT_BANQUE()
						ElseIf lcFrame3VirIntBanques.Parent Is Nothing Then 
							CreerDetailVIRINT_BANQUE()
						End If
						
						MAJDetailVIRINT_BANQUE()
					Case ModuleVIRINT.VIRINT_EN_COURS
						
						If xtcFrame3VirIntEncours Is Nothing Then
							CreerDetailVIRINT_EN_COURS()
						ElseIf xtcFrame3VirIntEncours.Parent Is Nothing Then 
							CreerDetailVIRINT_EN_COURS()
						End If
						
						MAJDetailVIRINT_EN_COURS()
					Case ModuleVIRINT.VIRINT_HISTORIQUE
						
						If gcFrame3VirIntHistorique Is Nothing Then
							CreerDetailVIRINT_HISTORIQUE()
						ElseIf gcFrame3VirIntHistorique.Parent Is Nothing Then 
							CreerDetailVIRINT_HISTORIQUE()
						End If
						
						MAJDetailVIRINT_HISTORIQUE()
				End Select
				
			' The MT101 block uses the same six-node layout: pending, beneficiaries, beneficiary
			' group, bank, in progress and history.
			Case ModuleMT101.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleMT101.MT101_VIREMENT_EN_ATTENTE
						
						If xtcFrame3MT101EnAttente Is Nothing Then
							CreerDetailMT101_VIREMENT_EN_ATTENTE()
						ElseIf xtcFrame3MT101EnAttente.Parent Is Nothing Then 
							CreerDetailMT101_VIREMENT_EN_ATTENTE()
						End If
						
						MAJDetailMT101_VIREMENT_EN_ATTENTE()
					Case ModuleMT101.MT101_BENEFICIAIRES
						
						If lcFrame3MT101Beneficiaires Is Nothing Then
							CreerDetailMT101_BENEFICIAIRES()
						ElseIf lcFrame3MT101Beneficiaires.Parent Is Nothing Then 
							CreerDetailMT101_BENEFICIAIRES()
						End If
						
						MAJDetailMT101_BENEFICIAIRES()
					Case ModuleMT101.MT101_GROUPE_BENEF
						
						If xtcFrame3MT101GroupeDeBenef Is Nothing Then
							CreerDetailMT101_GROUPE_BENEF()
						ElseIf xtcFrame3MT101GroupeDeBenef.Parent Is Nothing Then 
							CreerDetailMT101_GROUPE_BENEF()
						End If
						
						MAJDetailMT101_GROUPE_BENEF()
					Case ModuleMT101.MT101_BANQUE
						
						If lcFrame3MT101Banques Is Nothing Then
							CreerDetailMT101_BANQUE()
						ElseIf lcFrame3MT101Banques.Parent Is Nothing Then 
							CreerDetailMT101_BANQUE()
						End If
						
						MAJDetailMT101_BANQUE()
					Case ModuleMT101.MT101_EN_COURS
						
						If xtcFrame3MT101Encours Is Nothing Then
							CreerDetailMT101_EN_COURS()
						ElseIf xtcFrame3MT101Encours.Parent Is Nothing Then 
							CreerDetailMT101_EN_COURS()
						End If
						
						MAJDetailMT101_EN_COURS()
					Case ModuleMT101.MT101_HISTORIQUE
						
						If gcFrame3MT101Historique Is Nothing Then
							CreerDetailMT101_HISTORIQUE()
						ElseIf gcFrame3MT101Historique.Parent Is Nothing Then 
							CreerDetailMT101_HISTORIQUE()
						End If
						
						MAJDetailMT101_HISTORIQUE()
				End Select
				
			' In the direct-debit block, each listed node except one follows the build-then-update
			' pattern; the exception is the empty case below.
			Case ModulePrelevement.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
						
						If lcFrame3PrelEnAttente Is Nothing Then
							CreerDetailPREL_PRELEVEMENT_EN_ATTENTE()
						ElseIf lcFrame3PrelEnAttente.Parent Is Nothing Then 
							CreerDetailPREL_PRELEVEMENT_EN_ATTENTE()
						End If
						
						MAJDetailPREL_PRELEVEMENT_EN_ATTENTE()
					Case ModulePrelevement.PREL_DESTINATAIRES
						
						If lcFrame3PrelDestinataires Is Nothing Then
							CreerDetailPREL_DESTINATAIRES()
						ElseIf lcFrame3PrelDestinataires.Parent Is Nothing Then 
							CreerDetailPREL_DESTINATAIRES()
						End If
						
						MAJDetailPREL_DESTINATAIRES()
					Case ModulePrelevement.PREL_GROUPE_DEST
						
						If lcFrame3PreGroupeDeDest Is Nothing Then
							CreerDetailPREL_GROUPE_DEST()
						ElseIf lcFrame3PreGroupeDeDest.Parent Is Nothing Then 
							CreerDetailPREL_GROUPE_DEST()
						End If
						
						MAJDetailPREL_GROUPE_DEST()
					' This case has no body, and VB Select Case does not fall through to the next
					' Case. Selecting PREL_GENERATION_AUTOMATIQUE therefore builds and updates
					' nothing; it does not run the PREL_EN_COURS code.
					Case ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
					Case ModulePrelevement.PREL_EN_COURS
						
						If lcFrame3PrelEncours Is Nothing Then
							CreerDetailPREL_EN_COURS()
						ElseIf lcFrame3PrelEncours.Parent Is Nothing Then 
							CreerDetailPREL_EN_COURS()
						End If
						
						MAJDetailPREL_EN_COURS()
					Case ModulePrelevement.PREL_HISTORIQUE
						
						If lcFrame3PrelHistorique Is Nothing Then
							CreerDetailPREL_HISTORIQUE()
						ElseIf lcFrame3PrelHistorique.Parent Is Nothing Then 
							CreerDetailPREL_HISTORIQUE()
						End If
						
						MAJDetailPREL_HISTORIQUE()
				End Select
				
			' In the SEPA credit transfer block, some guards test a frame whose name differs from
			' the node's own name (see the group and in-progress nodes).
			Case ModuleSEPACreditTransfert.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleSEPACreditTransfert.SCT_EN_ATTENTE
						
						If xtcFrame3SCTEnAttente Is Nothing Then
							CreerDetailSCT_EN_ATTENTE()
						ElseIf xtcFrame3SCTEnAttente.Parent Is Nothing Then 
							CreerDetailSCT_EN_ATTENTE()
						End If
						
						MAJDetailSCT_EN_ATTENTE()
					Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
						
						If lcFrame3SCTBeneficiaires Is Nothing Then
							CreerDetailSCT_BENEFICIAIRES()
						ElseIf lcFrame3SCTBeneficiaires.Parent Is Nothing Then 
							CreerDetailSCT_BENEFICIAIRES()
						End If
						
						MAJDetailSCT_BENEFICIAIRES()
					Case ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
						
						' Rebuilding for the group node depends only on
						' lcFrame3SCTGroupeDeBenefDetailBenef. Any other frame on the same panel
						' is not checked here.
						If lcFrame3SCTGroupeDeBenefDetailBenef Is Nothing Then
							CreerDetailSCT_GROUPE_BENEF()
						ElseIf lcFrame3SCTGroupeDeBenefDetailBenef.Parent Is Nothing Then 
							CreerDetailSCT_GROUPE_BENEF()
						End If
						
						MAJDetailSCT_GROUPE_BENEF()
					Case ModuleSEPACreditTransfert.SCT_BANQUE
						
						If lcFrame3SCTBanques Is Nothing Then
							CreerDetailSCT_BANQUE()
						ElseIf lcFrame3SCTBanques.Parent Is Nothing Then 
							CreerDetailSCT_BANQUE()
						End If
						
						MAJDetailSCT_BANQUE()
					Case ModuleSEPACreditTransfert.SCT_EN_COURS
						
						' Likewise, the in-progress node is guarded by
						' lcFrame3SCTEncoursDetailBenef alone.
						If lcFrame3SCTEncoursDetailBenef Is Nothing Then
							CreerDetailSCT_EN_COURS()
						ElseIf lcFrame3SCTEncoursDetailBenef.Parent Is Nothing Then 
							CreerDetailSCT_EN_COURS()
						End If
						
						MAJDetailSCT_EN_COURS()
					Case ModuleSEPACreditTransfert.SCT_HISTORIQUE
						
						If gcFrame3SCTHistorique Is Nothing Then
							CreerDetailSCT_HISTORIQUE()
						ElseIf gcFrame3SCTHistorique.Parent Is Nothing Then 
							CreerDetailSCT_HISTORIQUE()
						End If
						
						MAJDetailSCT_HISTORIQUE()
				End Select
				
			' The SEPA direct debit block lists seven nodes, the last being mandate management.
			' Each one builds and updates its own panel.
			Case ModuleSEPADebitDirect.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleSEPADebitDirect.SDD_EN_ATTENTE
						
						If xtcFrame3SDDEnAttente Is Nothing Then
							CreerDetailSDD_EN_ATTENTE()
						ElseIf xtcFrame3SDDEnAttente.Parent Is Nothing Then 
							CreerDetailSDD_EN_ATTENTE()
						End If
						
						MAJDetailSDD_EN_ATTENTE()
					Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
						
						If lcFrame3SDDDestinataires Is Nothing Then
							CreerDetailSDD_DESTINATAIRES()
						ElseIf lcFrame3SDDDestinataires.Parent Is Nothing Then 
							CreerDetailSDD_DESTINATAIRES()
						End If
						
						MAJDetailSDD_DESTINATAIRES()
					Case ModuleSEPADebitDirect.SDD_GROUPE_DEST
						
						If lcFrame3SDDGroupeDeDestDetailDest Is Nothing Then
							CreerDetailSDD_GROUPE_DEST()
						ElseIf lcFrame3SDDGroupeDeDestDetailDest.Parent Is Nothing Then 
							CreerDetailSDD_GROUPE_DEST()
						End If
						
						MAJDetailSDD_GROUPE_DEST()
					Case ModuleSEPADebitDirect.SDD_BANQUE
						
						If lcFrame3SDDBanques Is Nothing Then
							CreerDetailSDD_BANQUE()
						ElseIf lcFrame3SDDBanques.Parent Is Nothing Then 
							CreerDetailSDD_BANQUE()
						End If
						
						MAJDetailSDD_BANQUE()
					Case ModuleSEPADebitDirect.SDD_EN_COURS
						
						If lcFrame3SDDEncoursDetailDest Is Nothing Then
							CreerDetailSDD_EN_COURS()
						ElseIf lcFrame3SDDEncoursDetailDest.Parent Is Nothing Then 
							CreerDetailSDD_EN_COURS()
						End If
						
						MAJDetailSDD_EN_COURS()
					Case ModuleSEPADebitDirect.SDD_HISTORIQUE
						
						If lcFrame3SDDHistorique Is Nothing Then
							CreerDetailSDD_HISTORIQUE()
						ElseIf lcFrame3SDDHistorique.Parent Is Nothing Then 
							CreerDetailSDD_HISTORIQUE()
						End If
						
						MAJDetailSDD_HISTORIQUE()
					' The mandate-management node follows the same rule: rebuild when its frame is
					' missing or detached, then update.
					Case ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
						
						If lcFrame3SDDGestionDesMandats Is Nothing Then
							CreerDetailSDD_GESTION_DES_MANDATS()
						ElseIf lcFrame3SDDGestionDesMandats.Parent Is Nothing Then 
							CreerDetailSDD_GESTION_DES_MANDATS()
						End If
						
						MAJDetailSDD_GESTION_DES_MANDATS()
				End Select
				
			' The SEPAmail block writes its calls with the Call keyword. This is a syntax choice
			' only and calls the same Subs exactly as the unadorned calls in the other blocks do.
			Case ModuleSEPAmailRUBIS.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
						
						If xtcFrame3SMREnAttente Is Nothing Then
							Call CreerDetailSMR_EN_ATTENTE()
						ElseIf xtcFrame3SMREnAttente.Parent Is Nothing Then 
							Call CreerDetailSMR_EN_ATTENTE()
						End If
						
						Call MAJDetailSMR_EN_ATTENTE()
					Case ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
						
						If lcFrame3SMRDestinataires Is Nothing Then
							Call CreerDetailSMR_DESTINATAIRES()
						ElseIf lcFrame3SMRDestinataires.Parent Is Nothing Then 
							Call CreerDetailSMR_DESTINATAIRES()
						End If
						
						Call MAJDetailSMR_DESTINATAIRES()
					Case ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
						
						If lcFrame3SMRGroupeDeDestDetailDest Is Nothing Then
							Call CreerDetailSMR_GROUPE_DEST()
						ElseIf lcFrame3SMRGroupeDeDestDetailDest.Parent Is Nothing Then 
							Call CreerDetailSMR_GROUPE_DEST()
						End If
						
						Call MAJDetailSMR_GROUPE_DEST()
					Case ModuleSEPAmailRUBIS.SMR_EN_COURS
						
						If lcFrame3SMREncoursDetailDest Is Nothing Then
							Call CreerDetailSMR_EN_COURS()
						ElseIf lcFrame3SMREncoursDetailDest.Parent Is Nothing Then 
							Call CreerDetailSMR_EN_COURS()
						End If
						
						Call MAJDetailSMR_EN_COURS()
					Case ModuleSEPAmailRUBIS.SMR_HISTORIQUE
						
						If lcFrame3SMRHistorique Is Nothing Then
							Call CreerDetailSMR_HISTORIQUE()
						ElseIf lcFrame3SMRHistorique.Parent Is Nothing Then 
							Call CreerDetailSMR_HISTORIQUE()
						End If
						
						Call MAJDetailSMR_HISTORIQUE()
					Case ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
						
						' The flow-tracking node is guarded by pcFrame3SMR_SuiviFluxDetail, so a
						' detached tracking frame forces CreerDetailSMR_SUIVI_FLUX before the
						' update.
						If pcFrame3SMR_SuiviFluxDetail Is Nothing Then
							Call CreerDetailSMR_SUIVI_FLUX()
						ElseIf pcFrame3SMR_SuiviFluxDetail.Parent Is Nothing Then 
							Call CreerDetailSMR_SUIVI_FLUX()
						End If
						
						Call MAJDetailSMR_SUIVI_FLUX()
					Case ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
						
						' The guard variable gcFrame3SMRInfoCompl belongs to the node
						' SMR_INFOS_COMPLEMENTAIRES, but the routines called for it use the longer
						' INFORMATIONS_COMPLEMENTAIRES name.
						If gcFrame3SMRInfoCompl Is Nothing Then
							Call CreerDetailSMR_INFORMATIONS_COMPLEMENTAIRES()
						ElseIf gcFrame3SMRInfoCompl.Parent Is Nothing Then 
							Call CreerDetailSMR_INFORMATIONS_COMPLEMENTAIRES()
						End If
						
						Call MAJDetailSMR_INFORMATIONS_COMPLEMENTAIRES()
				End Select
				
			' The B2B direct debit block has the same seven nodes as the SEPA direct debit block,
			' each with a separate B2B frame variable.
			Case ModuleSEPADebitDirectB2B.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
						
						If xtcFrame3SDD_B2BEnAttente Is Nothing Then
							CreerDetailSDD_B2B_EN_ATTENTE()
						ElseIf xtcFrame3SDD_B2BEnAttente.Parent Is Nothing Then 
							CreerDetailSDD_B2B_EN_ATTENTE()
						End If
						
						MAJDetailSDD_B2B_EN_ATTENTE()
					Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
						
						If lcFrame3SDD_B2BDestinataires Is Nothing Then
							CreerDetailSDD_B2B_DESTINATAIRES()
						ElseIf lcFrame3SDD_B2BDestinataires.Parent Is Nothing Then 
							CreerDetailSDD_B2B_DESTINATAIRES()
						End If
						
						MAJDetailSDD_B2B_DESTINATAIRES()
					Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
						
						If lcFrame3SDD_B2BGroupeDeDestDetailDest Is Nothing Then
							CreerDetailSDD_B2B_GROUPE_DEST()
						ElseIf lcFrame3SDD_B2BGroupeDeDestDetailDest.Parent Is Nothing Then 
							CreerDetailSDD_B2B_GROUPE_DEST()
						End If
						
						MAJDetailSDD_B2B_GROUPE_DEST()
					Case ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
						
						If lcFrame3SDD_B2BBanques Is Nothing Then
							CreerDetailSDD_B2B_BANQUE()
						ElseIf lcFrame3SDD_B2BBanques.Parent Is Nothing Then 
							CreerDetailSDD_B2B_BANQUE()
						End If
						
						MAJDetailSDD_B2B_BANQUE()
					Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
						
						If lcFrame3SDD_B2BEncoursDetailDest Is Nothing Then
							CreerDetailSDD_B2B_EN_COURS()
						ElseIf lcFrame3SDD_B2BEncoursDetailDest.Parent Is Nothing Then 
							CreerDetailSDD_B2B_EN_COURS()
						End If
						
						MAJDetailSDD_B2B_EN_COURS()
					Case ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
						
						If lcFrame3SDD_B2BHistorique Is Nothing Then
							CreerDetailSDD_B2B_HISTORIQUE()
						ElseIf lcFrame3SDD_B2BHistorique.Parent Is Nothing Then 
							CreerDetailSDD_B2B_HISTORIQUE()
						End If
						
						MAJDetailSDD_B2B_HISTORIQUE()
					Case ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
						
						If lcFrame3SDD_B2BGestionDesMandats Is Nothing Then
							CreerDetailSDD_B2B_GESTION_DES_MANDATS()
						ElseIf lcFrame3SDD_B2BGestionDesMandats.Parent Is Nothing Then 
							CreerDetailSDD_B2B_GESTION_DES_MANDATS()
						End If
						
						MAJDetailSDD_B2B_GESTION_DES_MANDATS()
				End Select
				
			' The statement block handles its own nodes and also matches the ModuleTresorerie node
			' constants further down. Those Tresorerie cases are tested only while the selected
			' module string equals ModuleReleve.ValeurModule.
			Case ModuleReleve.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleReleve.REL_FICHIERS_A_INTEGRER
						
						If gcFrame3ReleveFichiersAIntegrer Is Nothing Then
							CreerDetailREL_FICHIERS_A_INTEGRER()
						ElseIf gcFrame3ReleveFichiersAIntegrer.Parent Is Nothing Then 
							CreerDetailREL_FICHIERS_A_INTEGRER()
						End If
						
						MAJDetailREL_FICHIERS_A_INTEGRER()
					Case ModuleReleve.REL_RELEVE
						
						If gcFrame3ReleveExtraits Is Nothing Then
							CreerDetailREL_RELEVE()
						ElseIf gcFrame3ReleveExtraits.Parent Is Nothing Then 
							CreerDetailREL_RELEVE()
						End If
						
						MAJDetailREL_RELEVE()
					Case ModuleReleve.REL_ECRITURES
						
						If lcFrame3ReleveEcritures Is Nothing Then
							CreerDetailREL_ECRITURES()
						ElseIf lcFrame3ReleveEcritures.Parent Is Nothing Then 
							CreerDetailREL_ECRITURES()
						End If
						
						MAJDetailREL_ECRITURES()
					' This case is empty and does not fall through. Selecting
					' REL_TABLEAU_DE_TRESORERIE changes no panel; only the detailed variant below
					' builds and fills one.
					Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE
					Case ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
						
						If gcFrame3ReleveInfoCompl Is Nothing Then
							CreerDetailREL_INFORMATIONS_COMPLEMENTAIRES()
						ElseIf gcFrame3ReleveInfoCompl.Parent Is Nothing Then 
							CreerDetailREL_INFORMATIONS_COMPLEMENTAIRES()
						End If
						
						MAJDetailREL_INFORMATIONS_COMPLEMENTAIRES()
					Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
						
						If gcFrame3ReleveTableauTresoDetaille Is Nothing Then
							CreerDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE()
						ElseIf gcFrame3ReleveTableauTresoDetaille.Parent Is Nothing Then 
							CreerDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE()
						End If
						
						MAJDetailREL_TABLEAU_DE_TRESORERIE_DETAILLE()
					Case ModuleReleve.REL_REPONSE_AUX_LCR
						
						If gcFrame3ReleveReponsesAuxLcrEnAttente Is Nothing Then
							CreerDetailREL_REPONSE_AUX_LCR()
						ElseIf gcFrame3ReleveReponsesAuxLcrEnAttente.Parent Is Nothing Then 
							CreerDetailREL_REPONSE_AUX_LCR()
						End If
						
						MAJDetailREL_REPONSE_AUX_LCR()
						
					' The reconciliation node is guarded by spcTresorerieRapprochement. As with
					' the other nodes, it is rebuilt when that variable is Nothing or has no
					' Parent.
					Case ModuleTresorerie.TRESO_RAPPROCHEMENT
						
						If spcTresorerieRapprochement Is Nothing Then
							CreerDetailTRESO_Rapprochement()
						ElseIf spcTresorerieRapprochement.Parent Is Nothing Then 
							CreerDetailTRESO_Rapprochement()
						End If
						
						MAJDetailTRESO_RAPPROCHEMENT()
						
					Case ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
						
						If gcFrame3TresoGroupeDeCompte Is Nothing Then
							CreerDetailTRESO_GROUPE_DE_COMPTE()
						ElseIf gcFrame3TresoGroupeDeCompte.Parent Is Nothing Then 
							CreerDetailTRESO_GROUPE_DE_COMPTE()
						End If
						
						MAJDetailTRESO_GROUPE_DE_COMPTE()
						
					Case ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
						
						If pcFrame3TresorerieVirementEquilibrage Is Nothing Then
							CreerDetailTRESO_VirementEquilibrage()
						ElseIf pcFrame3TresorerieVirementEquilibrage.Parent Is Nothing Then 
							CreerDetailTRESO_VirementEquilibrage()
						End If
						
						MAJDetailTRESO_VirementEquilibrage()
						
					' Unlike most nodes, the excess-placement panel is not followed by a MAJDetail
					' call. After the build check, it runs the DetailRemplirRafraichirDatagrid
					' routine for this node.
					Case ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
						
						If pFrame3TresoreriePlacementExcedent Is Nothing Then
							CreerDetailTRESO_Placement_Excedent()
						ElseIf pFrame3TresoreriePlacementExcedent.Parent Is Nothing Then 
							CreerDetailTRESO_Placement_Excedent()
						End If
						
						DetailRemplirRafraichirDatagridTRESO_PLACEMENT_EXCEDENT()
						
					' The placement-history node also finishes with a
					' DetailRemplirRafraichirDatagrid call rather than a MAJDetail routine.
					Case ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
						
						If xtcFrame3TresorerieHistoriquePlacement Is Nothing Then
							CreerDetailTRESO_Historique_Placement_Excedent()
						ElseIf xtcFrame3TresorerieHistoriquePlacement.Parent Is Nothing Then 
							CreerDetailTRESO_Historique_Placement_Excedent()
						End If
						
						DetailRemplirRafraichirDatagridTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()
						
				End Select
				
			' The transmission block covers six nodes, and its guard variables also use mixed
			' prefixes. Each guard is tested with the same Nothing-or-detached rule.
			Case ModuleTransmission.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleTransmission.TRANS_BOITE_DENVOI
						
						If gcFrame3TransmissionBoiteEnvoi Is Nothing Then
							CreerDetailTRANS_BOITE_DENVOI()
						ElseIf gcFrame3TransmissionBoiteEnvoi.Parent Is Nothing Then 
							CreerDetailTRANS_BOITE_DENVOI()
						End If
						
						MAJDetailTRANS_BOITE_DENVOI()
					Case ModuleTransmission.TRANS_SERVEUR
						
						' The servers node checks knFrame3TransmissionServeurs; the operations
						' node below checks a separate kn variable, so the two panels are rebuilt
						' independently.
						If knFrame3TransmissionServeurs Is Nothing Then
							CreerDetailTRANS_SERVEUR()
						ElseIf knFrame3TransmissionServeurs.Parent Is Nothing Then 
							CreerDetailTRANS_SERVEUR()
						End If
						
						MAJDetailTRANS_SERVEUR()
					Case ModuleTransmission.TRANS_OPERATION
						
						If knFrame3TransmissionOperations Is Nothing Then
							CreerDetailTRANS_OPERATION()
						ElseIf knFrame3TransmissionOperations.Parent Is Nothing Then 
							CreerDetailTRANS_OPERATION()
						End If
						
						MAJDetailTRANS_OPERATION()
					Case ModuleTransmission.TRANS_SCENARIO
						
						If gcFrame3TransmissionScenarios Is Nothing Then
							CreerDetailTRANS_SCENARIO()
						ElseIf gcFrame3TransmissionScenarios.Parent Is Nothing Then 
							CreerDetailTRANS_SCENARIO()
						End If
						
						MAJDetailTRANS_SCENARIO()
					Case ModuleTransmission.TRANS_JOURNAL_ACTION
						
						If pcFrame3TransmissionJournalAction Is Nothing Then
							CreerDetailTRANS_JOURNAL_ACTION()
						ElseIf pcFrame3TransmissionJournalAction.Parent Is Nothing Then 
							CreerDetailTRANS_JOURNAL_ACTION()
						End If
						
						MAJDetailTRANS_JOURNAL_ACTION()
					Case ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
						
						If pcFrame3TransmissionJournalTeletransmission Is Nothing Then
							CreerDetailTRANS_JOURNAL_TELETRANSMISSION()
						ElseIf pcFrame3TransmissionJournalTeletransmission.Parent Is Nothing Then 
							CreerDetailTRANS_JOURNAL_TELETRANSMISSION()
						End If
						
						MAJDetailTRANS_JOURNAL_TELETRANSMISSION()
				End Select
			' The signature module has two nodes, files pending and history, each handled with the
			' same build-if-needed then update sequence.
			Case ModuleParapheur.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
						
						If gcFrame3ParapheurFichiersEnAttente Is Nothing Then
							CreerDetailPARAPH_FICHIERS_EN_ATTENTE()
						ElseIf gcFrame3ParapheurFichiersEnAttente.Parent Is Nothing Then 
							CreerDetailPARAPH_FICHIERS_EN_ATTENTE()
						End If
						
						MAJDetailPARAPH_FICHIERS_EN_ATTENTE()
					Case ModuleParapheur.PARAPH_HISTORIQUE
						
						If lcFrame3ParapheurHistorique Is Nothing Then
							CreerDetailPARAPH_HISTORIQUE()
						ElseIf lcFrame3ParapheurHistorique.Parent Is Nothing Then 
							CreerDetailPARAPH_HISTORIQUE()
						End If
						
						MAJDetailPARAPH_HISTORIQUE()
				End Select
			' The company block reverses the test. When the frame exists and has a Parent, it only
			' updates. Otherwise it calls the shared DetailCreerDetail instead of a node-specific
			' creator and then updates.
			Case ModuleSociete.ValeurModule
				
				Select Case gstrNoeudSelectionne
					Case ModuleSociete.SOC_DOMICILIATION
						
						' AndAlso short-circuits, so Parent is read only when the variable is not
						' Nothing. This avoids a null reference on the first selection.
						If Not lcFrame3SocieteSociete Is Nothing AndAlso Not lcFrame3SocieteSociete.Parent Is Nothing Then
							MAJDetailSOC_DOMICILIATION()
						Else
							' DetailCreerDetail takes no arguments, so the panel it builds is
							' chosen from the same selection globals. The update call that follows
							' therefore matches the node tested here.
							DetailCreerDetail()
							MAJDetailSOC_DOMICILIATION()
						End If
					Case ModuleSociete.SOC_COMPTE_BANCAIRE
						
						If Not lcFrame3SocieteComptesBancaires Is Nothing AndAlso Not lcFrame3SocieteComptesBancaires.Parent Is Nothing Then
							MAJDetailSOC_COMPTE_BANCAIRE()
						Else
							DetailCreerDetail()
							MAJDetailSOC_COMPTE_BANCAIRE()
						End If
					Case ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
						
						If Not lcFrame3SocieteComptesEnDevises Is Nothing AndAlso Not lcFrame3SocieteComptesEnDevises.Parent Is Nothing Then
							MAJDetailSOC_COMPTE_BANCAIRE_DEVISE()
						Else
							DetailCreerDetail()
							MAJDetailSOC_COMPTE_BANCAIRE_DEVISE()
						End If
				End Select
			' An unrecognised module value ends the call without touching any frame; the 'Rien
			' comment marks the branch as intentionally empty.
			Case Else
				'Rien
		End Select
		
	End Sub
	
End Module
