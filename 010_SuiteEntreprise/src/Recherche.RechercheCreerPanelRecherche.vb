' Builds, on demand, the search or selection panel that matches the module and tree node currently
' selected in the application. A single routine reads the two global selection keys and picks the
' builder for that pair. It calls the builder only when the panel field guarding it is Nothing or
' no longer attached to a parent control, so a panel that is still attached is reused on repeated
' selections. The whole dispatch is bracketed by setting blnActiverEvenementsRecherche to False
' and back to True, so any code that reads that flag during a builder call sees False. Nodes
' listed with an empty Case, and unlisted modules or nodes, leave the panels unchanged.
Partial Module Recherche

#Region "Panels Recherche"

    ''' <summary>
    ''' Créer le panel de recherche en fonction du noeud sélectionné
    ''' </summary>
    Public Sub RechercheCreerPanelRecherche(Optional ByVal blnAfficherSelectionPlusRecherche As Boolean = False)
        ' The flag is lowered before any builder runs and raised again at the end of the routine.
        ' No Try/Finally wraps the dispatch, so the flag only returns to True when every builder
        ' called here returns normally.
        blnActiverEvenementsRecherche = False

        ' The outer dispatch reads the module key from TurboDLL.General, while every inner Select
        ' reads the node key from General, so callers must update both globals before calling. VB
        ' Select Case runs only the first Case whose value matches and never falls through. If two
        ' constants ever shared a value, the earlier branch would win.
        Select Case TurboDLL.General.gstrModuleSelectionne

            ' The Portefeuille module has panels for four node keys; the history node is listed
            ' but builds nothing.
            Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                        ' This guard pattern repeats throughout. The panel is built when the field
                        ' is Nothing (first visit) or when its Parent is Nothing (the panel was
                        ' detached from its container). For example, the first selection of
                        ' PORT_PORTEFEUILLE finds Nothing and calls the builder; a second
                        ' selection finds the panel still parented and leaves it as it is.
                        If pcSearchPortEnAttente Is Nothing OrElse pcSearchPortEnAttente.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePORT_PORTEFEUILLE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS
                        ' Guard field names mix the prefixes pcsearch, pcselection and lc. Each
                        ' branch tests one specific field; if the builder it calls does not assign
                        ' that field, the condition stays true and the panel is rebuilt on every
                        ' call.
                        If pcsearchPortClients Is Nothing OrElse pcsearchPortClients.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePORT_CLIENTS()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                        ' The builder name is partly lowercase. VB identifiers are
                        ' case-insensitive, so this call still resolves to the builder declared as
                        ' RechercheCreerPanelRecherchePORT_RISQUE_CLIENT or however its casing is
                        ' written.
                        If pcselectionPortGestionRisqueClient Is Nothing OrElse pcselectionPortGestionRisqueClient.Parent Is Nothing Then
                            RechercheCreerPanelRechercheport_risque_client()
                        End If
                    ' Two node keys share one Case, one guard field and one builder. If the panel
                    ' is still attached when the user moves from the CC node to the CB node, no
                    ' rebuild happens, so the panel built for whichever node came first serves
                    ' both.
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                        If pcselectionPortEncours Is Nothing OrElse pcselectionPortEncours.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePORT_EN_COURS()
                        End If
                    ' An empty Case: the history node matches here and does nothing. With no Case
                    ' Else in this Select, this behaves the same as an unlisted node.
                    Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                End Select

            ' The Virement module has five nodes with panels; its history node is listed empty.
            Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        ' Same guard pattern: the pending-transfers search panel is created once
                        ' and kept while it stays parented.
                        If pcsearchVirementEnAttente Is Nothing OrElse pcsearchVirementEnAttente.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIR_VIREMENT_EN_ATTENTE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                        If pcsearchVirementBeneficiaires Is Nothing OrElse pcsearchVirementBeneficiaires.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIR_BENEFICIAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                        ' The beneficiary-group panel uses a pcselection field, unlike the two
                        ' pcsearch fields above it, so keep that name if this guard is edited.
                        If pcselectionVirementGroupeDeBenef Is Nothing OrElse pcselectionVirementGroupeDeBenef.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIR_GROUPE_BENEF()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                        ' The grouped-transfers panel has its own field, distinct from the
                        ' beneficiary-group panel at the previous Case, so the two nodes never
                        ' reuse each other's panel.
                        If pcselectionVirementVirGroupes Is Nothing OrElse pcselectionVirementVirGroupes.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIR_VIREMENTS_GROUPES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS
                        If pcselectionVirementEncours Is Nothing OrElse pcselectionVirementEncours.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIR_EN_COURS()
                        End If
                    ' The Virement history node builds no panel here.
                    Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE
                End Select

            ' VIREUR mirrors the Virement node list but keeps separate guard fields and builders,
            ' so panels built for Virement are never shown for VIREUR nodes, or the reverse.
            Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        ' The guard field for the VIREUR pending node is specific to this module;
                        ' the parallel Virement field is not consulted.
                        If pcsearchVirEuroEnAttente Is Nothing OrElse pcsearchVirEuroEnAttente.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIREUR_VIREMENT_EN_ATTENTE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                        If pcsearchVirEuroBeneficiaires Is Nothing OrElse pcsearchVirEuroBeneficiaires.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIREUR_BENEFICIAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                        If pcselectionVirEuroGroupeDeBenef Is Nothing OrElse pcselectionVirEuroGroupeDeBenef.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIREUR_GROUPE_BENEF()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                        If pcselectionVirEuroVirGroupes Is Nothing OrElse pcselectionVirEuroVirGroupes.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIREUR_VIREMENTS_GROUPES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS
                        If pcselectionVirEuroEncours Is Nothing OrElse pcselectionVirEuroEncours.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIREUR_EN_COURS()
                        End If
                    ' The VIREUR history node builds no panel here.
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                End Select

            ' VIRINT follows the same layout and adds a bank node that builds nothing.
            Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        ' This branch guards on an lc-prefixed field, while its siblings use pc
                        ' fields. The check must stay on the field this builder assigns.
                        If lcsearchVirIntEnAttente Is Nothing OrElse lcsearchVirIntEnAttente.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIRINT_VIREMENT_EN_ATTENTE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                        If pcsearchVirIntBeneficiaires Is Nothing OrElse pcsearchVirIntBeneficiaires.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIRINT_BENEFICIAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                        If pcselectionVirIntGroupeDeBenef Is Nothing OrElse pcselectionVirIntGroupeDeBenef.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIRINT_GROUPE_BENEF()
                        End If
                    ' An empty Case for the bank node. Because VB does not fall through, selecting
                    ' VIRINT_BANQUE does not build the grouped-transfers panel of the next Case,
                    ' even though it sits directly above it.
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                        If pcselectionVirIntVirGroupes Is Nothing OrElse pcselectionVirIntVirGroupes.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIRINT_VIREMENTS_GROUPES()
                        End If
                    ' The in-progress panel for VIRINT is guarded separately from the
                    ' grouped-transfers panel.
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS
                        If pcselectionVirIntEncours Is Nothing OrElse pcselectionVirIntEncours.Parent Is Nothing Then
                            RechercheCreerPanelRechercheVIRINT_EN_COURS()
                        End If
                    ' The VIRINT history node builds no panel here.
                    Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                End Select

            ' MT101 handles a single node with an If instead of a nested Select; every other MT101
            ' node falls through the If and builds nothing.
            Case TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule
                ' The group screen's toolbar reads its group list from the first refresh.
                If General.gstrNoeudSelectionne = TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF AndAlso (lcselectionMt101GroupesDeBenef Is Nothing OrElse lcselectionMt101GroupesDeBenef.Parent Is Nothing) Then
                    ' Reached only when the node equals MT101_GROUPE_BENEF and the group panel is
                    ' missing or detached. AndAlso means the guard fields are not evaluated for
                    ' any other node.
                    RechercheCreerPanelRechercheMT101_GROUPE_BENEF()
                End If

            ' Prelevement has six nodes with panels, including automatic generation; its history
            ' node is listed empty.
            Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                        If pcsearchPrelEnAttente Is Nothing OrElse pcsearchPrelEnAttente.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePREL_PRELEVEMENT_EN_ATTENTE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                        If pcsearchPrelDestinataires Is Nothing OrElse pcsearchPrelDestinataires.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePREL_DESTINATAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                        If pcselectionPrelGroupeDeDest Is Nothing OrElse pcselectionPrelGroupeDeDest.Parent Is Nothing Then
                            ' The destination-group panel is guarded by its own field, separate
                            ' from the destinations search panel checked just above.
                            RechercheCreerPanelRecherchePREL_GROUPE_DEST()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                        If pcselectionPrelGenerationAuto Is Nothing OrElse pcselectionPrelGenerationAuto.Parent Is Nothing Then
                            ' The automatic-generation panel follows the same create-once rule, so
                            ' reselecting the node reuses the panel that is already attached.
                            RechercheCreerPanelRecherchePREL_GENERATION_AUTOMATIQUE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                        If pcselectionPrelPrelGroupes Is Nothing OrElse pcselectionPrelPrelGroupes.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePREL_PRELEVEMENTS_GROUPES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS
                        If pcselectionPrelEncours Is Nothing OrElse pcselectionPrelEncours.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePREL_EN_COURS()
                        End If
                    ' The Prelevement history node builds no panel here.
                    Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE
                End Select

            ' The SEPA credit transfer branch mirrors the Virement layout, with its own fields and
            ' a bank node that builds nothing.
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                        If pcsearchEuroVirEnAttente Is Nothing OrElse pcsearchEuroVirEnAttente.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSCT_EN_ATTENTE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        If pcsearchEuroVirBeneficiaires Is Nothing OrElse pcsearchEuroVirBeneficiaires.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSCT_BENEFICIAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                        If pcselectionEuroVirGroupesDeBenef Is Nothing OrElse pcselectionEuroVirGroupesDeBenef.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSCT_GROUPE_BENEF()
                        End If
                    ' An empty Case for SCT_BANQUE. Like the VIRINT bank node, it does not fall
                    ' into the SCT_GROUPES branch that follows.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                        If pcselectionEuroVirEuroVirGroupes Is Nothing OrElse pcselectionEuroVirEuroVirGroupes.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSCT_GROUPES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                        If pcselectionEuroVirEncours Is Nothing OrElse pcselectionEuroVirEncours.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSCT_EN_COURS()
                        End If
                    ' The SCT history node builds no panel here.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                End Select

            ' The SEPAmail branch has the most nodes. Two of them, flow tracking and complementary
            ' information, differ from the standard one-builder pattern.
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                        If pcsearchSMREnAttente Is Nothing OrElse pcsearchSMREnAttente.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSMR_EN_ATTENTE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        If pcsearchSMRDestinataires Is Nothing OrElse pcsearchSMRDestinataires.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSMR_DESTINATAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                        If pcselectionSMRGroupesDeDest Is Nothing OrElse pcselectionSMRGroupesDeDest.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSMR_GROUPE_DEST()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                        If pcselectionSMRGenerationAuto Is Nothing OrElse pcselectionSMRGenerationAuto.Parent Is Nothing Then
                            ' The node key is SMR_GENERATION_AUTO, while the builder name ends in
                            ' _AUTOMATIQUE; keep that pairing when searching for the builder.
                            RechercheCreerPanelRechercheSMR_GENERATION_AUTOMATIQUE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                        If pcselectionSMRDREGroupes Is Nothing OrElse pcselectionSMRDREGroupes.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSMR_GROUPES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS
                        If pcselectionSMREncours Is Nothing OrElse pcselectionSMREncours.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSMR_EN_COURS()
                        End If
                    ' The SEPAmail history node builds no panel here.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                        If pcselectionSMR_SuiviFlux Is Nothing OrElse pcselectionSMR_SuiviFlux.Parent Is Nothing Then
                            ' The builder and the init call sit in the same guarded block, init
                            ' second. Both therefore run together only on first build or after
                            ' detachment; an attached panel that is reused is not re-initialised.
                            RechercheCreerPanelRechercheSMR_SUIVI_FLUX()
                            RechercheInitRechercheSMR_SUIVI_FLUX()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                        If pcselectionSMRInfoCompl Is Nothing OrElse pcselectionSMRInfoCompl.Parent Is Nothing Then
                            ' This reuses the builder that the Releve branch calls for
                            ' REL_INFORMATIONS_COMPLEMENTAIRES, but the guard reads
                            ' pcselectionSMRInfoCompl rather than pcselectionReleveInfoCompl.
                            ' Whether it rebuilds therefore depends on the SEPAmail field.
                            RechercheCreerPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES()
                        End If
                End Select

            ' The SEPA direct debit branch adds a mandate-management node; history is listed
            ' empty.
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                        If pcselectionEuroPrelEnAttente Is Nothing OrElse pcselectionEuroPrelEnAttente.Parent Is Nothing Then
                            ' The builder here is named RechercheCreerPanelSelection…, not
                            ' RechercheCreerPanelRecherche…, and is guarded by a pcselection
                            ' field.
                            RechercheCreerPanelSelectionSDD_EN_ATTENTE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        If pcsearchEuroPrelDestinataires Is Nothing OrElse pcsearchEuroPrelDestinataires.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_DESTINATAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                        If pcselectionEuroPrelGroupesDeDest Is Nothing OrElse pcselectionEuroPrelGroupesDeDest.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_GROUPE_DEST()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                        If pcselectionEuroPrelGenerationAuto Is Nothing OrElse pcselectionEuroPrelGenerationAuto.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_GENERATION_AUTOMATIQUE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                        If pcselectionEuroPrelEuroPrelGroupes Is Nothing OrElse pcselectionEuroPrelEuroPrelGroupes.Parent Is Nothing Then
                            ' The grouped-debits panel has its own field, so it is built
                            ' independently of the destination-group panel.
                            RechercheCreerPanelRechercheSDD_GROUPES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
                        If pcselectionEuroPrelEncours Is Nothing OrElse pcselectionEuroPrelEncours.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_EN_COURS()
                        End If
                    ' An empty history Case; it does not fall into the mandate-management branch
                    ' below it.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                        If pcselectionEuroPrelGestionDesMandats Is Nothing OrElse pcselectionEuroPrelGestionDesMandats.Parent Is Nothing Then
                            ' The mandate panel is built once and kept while it stays attached.
                            RechercheCreerPanelRechercheSDD_GESTION_DES_MANDATS()
                        End If
                End Select

            ' B2B mirrors the SDD branch node for node, with separate _B2B fields and builders, so
            ' core and B2B panels are never shared.
            Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                        If pcselectionEuroPrel_B2BEnAttente Is Nothing OrElse pcselectionEuroPrel_B2BEnAttente.Parent Is Nothing Then
                            ' As in SDD, the pending node calls a Selection-named builder.
                            RechercheCreerPanelSelectionSDD_B2B_EN_ATTENTE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        If pcsearchEuroPrel_B2BDestinataires Is Nothing OrElse pcsearchEuroPrel_B2BDestinataires.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_B2B_DESTINATAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                        If pcselectionEuroPrel_B2BGroupesDeDest Is Nothing OrElse pcselectionEuroPrel_B2BGroupesDeDest.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_B2B_GROUPE_DEST()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                        If pcselectionEuroPrel_B2BGenerationAuto Is Nothing OrElse pcselectionEuroPrel_B2BGenerationAuto.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_B2B_GENERATION_AUTOMATIQUE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                        ' This field name repeats the EuroPrel_B2B segment; it is a distinct field
                        ' from the SDD grouped-debits field.
                        If pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes Is Nothing OrElse pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_B2B_GROUPES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                        If pcselectionEuroPrel_B2BEncours Is Nothing OrElse pcselectionEuroPrel_B2BEncours.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_B2B_EN_COURS()
                        End If
                    ' The B2B history node builds no panel here and does not fall into the mandate
                    ' branch.
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                    Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                        If pcselectionEuroPrel_B2BGestionDesMandats Is Nothing OrElse pcselectionEuroPrel_B2BGestionDesMandats.Parent Is Nothing Then
                            RechercheCreerPanelRechercheSDD_B2B_GESTION_DES_MANDATS()
                        End If
                End Select

            ' The Releve branch also contains four Tresorerie node keys, so those nodes get panels
            ' only while the module key equals ModuleReleve.ValeurModule.
            Case TurboDLL.AccesModules.ListeModule.ModuleReleve.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                        ' There is no guard here, so the file-integration panel builder runs on
                        ' every call for this node, even when a panel already exists.
                        RechercheCreerPanelRechercheREL_FICHIERS_A_INTEGRER()
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_RELEVE
                        If pcselectionReleveExtraits Is Nothing OrElse pcselectionReleveExtraits.Parent Is Nothing Then
                            ' The statement panel is prepared by a Configurer… routine rather than
                            ' a Creer… one, under the same guard rule.
                            RechercheConfigurerPanelRechercheREL_RELEVE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
                        ' Two panels back this node. A rebuild happens when either the selection
                        ' panel or the search panel is missing or detached, and a single builder
                        ' call handles both cases.
                        If pcselectionReleveEcritures Is Nothing OrElse pcselectionReleveEcritures.Parent Is Nothing OrElse _
                            pcsearchReleveEcritures Is Nothing OrElse pcsearchReleveEcritures.Parent Is Nothing Then
                            RechercheCreerPanelRechercheREL_ECRITURES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                        If pcselectionReleveTabTreso Is Nothing OrElse pcselectionReleveTabTreso.Parent Is Nothing Then
                            ' The cash-flow table panel also uses a Configurer… routine.
                            RechercheConfigurerPanelRechercheREL_TABLEAU_DE_TRESORERIE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        If pcselectionReleveInfoCompl Is Nothing OrElse pcselectionReleveInfoCompl.Parent Is Nothing Then
                            ' This builder is shared with the SEPAmail complementary-information
                            ' node, each branch guarding on its own field.
                            RechercheCreerPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                        If pcselectionReleveTabTresoDetaille Is Nothing OrElse pcselectionReleveTabTresoDetaille.Parent Is Nothing Then
                            ' The detailed cash-flow table has a panel field separate from the
                            ' plain table's, so each view keeps its own panel.
                            RechercheConfigurerPanelRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                        If pcselectionReleveReponseAuxLCRAPayer Is Nothing OrElse pcselectionReleveReponseAuxLCRAPayer.Parent Is Nothing Then
                            ' The LCR response panel follows the standard create-once guard.
                            RechercheCreerPanelRechercheREL_REPONSE_AUX_LCR()
                        End If
                    ' The outer Select has no ModuleTresorerie branch, so these Tresorerie nodes
                    ' are reached only through the Releve branch and build nothing under any other
                    ' module key.
                    Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                        If pcselectionTresorerie_Rapprochement Is Nothing OrElse pcselectionTresorerie_Rapprochement.Parent Is Nothing Then
                            RechercheCreerPanelRechercheTRESO_RAPPROCHEMENT()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                        If pcselectionTresorerieVirementsEquilibrage Is Nothing OrElse pcselectionTresorerieVirementsEquilibrage.Parent Is Nothing Then
                            RechercheCreerPanelRechercheTRESO_VIREMENTS_EQUILIBRAGE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                        If pcselectionTresoreriePlacementExcedent Is Nothing OrElse pcselectionTresoreriePlacementExcedent.Parent Is Nothing Then
                            ' The excess-placement panel is guarded separately from the
                            ' placement-history panel that follows.
                            RechercheCreerPanelRechercheTRESO_PLACEMENT_EXCEDENT()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                        If pcSelectionTresorerieHistoriquePlacement Is Nothing OrElse pcSelectionTresorerieHistoriquePlacement.Parent Is Nothing Then
                            ' The builder name adds _EXCEDENT, which the node key lacks.
                            RechercheCreerPanelRechercheTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()
                        End If
                End Select

            ' Transmission has panels for four nodes; the server and scenario nodes are listed
            ' empty.
            Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                        If pcSelectionTransmissionBoiteEnvoi Is Nothing OrElse pcSelectionTransmissionBoiteEnvoi.Parent Is Nothing Then
                            RechercheCreerPanelRechercheTRANS_BOITE_ENVOI()
                        End If
                    ' An empty Case: selecting the server node builds nothing and does not fall
                    ' into TRANS_OPERATION.
                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR
                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION
                        If pcselectionTransmissionOperations Is Nothing OrElse pcselectionTransmissionOperations.Parent Is Nothing Then
                            RechercheCreerPanelRechercheTRANS_OPERATION()
                        End If
                    ' An empty Case: selecting the scenario node builds nothing and does not fall
                    ' into the action-journal branch.
                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO
                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                        If pcSelectionTransmissionJournalAction Is Nothing OrElse pcSelectionTransmissionJournalAction.Parent Is Nothing Then
                            RechercheCreerPanelRechercheTRANS_JOURNAL_ACTION()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                        If pcSelectionTransmissionJournalTeletransmission Is Nothing OrElse pcSelectionTransmissionJournalTeletransmission.Parent Is Nothing Then
                            ' The teletransmission journal panel is guarded separately from the
                            ' action journal panel above it.
                            RechercheCreerPanelRechercheTRANS_JOURNAL_TELETRANSMISSION()
                        End If
                End Select

            ' Parapheur handles two nodes; one guard is read from another module.
            Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_HISTORIQUE
                        ' The guard here is Details.pcFrame3ParapheurHistorique, a field qualified
                        ' by the Details module, not a field of this module.
                        If Details.pcFrame3ParapheurHistorique Is Nothing OrElse Details.pcFrame3ParapheurHistorique.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePARAPH_HISTORIQUE()
                        End If
                    Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                        ' The pending-files node guards on an lc-prefixed field.
                        If lcSelectionParapheurFichierEnAttente Is Nothing OrElse lcSelectionParapheurFichierEnAttente.Parent Is Nothing Then
                            RechercheCreerPanelRecherchePARAPH_FICHIERS_EN_ATTENTE()
                        End If
                End Select

            ' Both Societe nodes are listed with empty Cases, so this module never builds a search
            ' panel here.
            Case TurboDLL.AccesModules.ListeModule.ModuleSociete.ValeurModule
                Select Case General.gstrNoeudSelectionne
                    Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION
                    Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE
                End Select
        End Select

        ' The flag is restored on every normal return, including when no module or node matched
        ' and no builder ran.
        blnActiverEvenementsRecherche = True

    End Sub

#End Region

End Module
