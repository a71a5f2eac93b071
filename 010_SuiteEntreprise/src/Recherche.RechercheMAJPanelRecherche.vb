' Keeps the search or selection panel on the right in step with the selected module and tree node,
' then reruns the search, all inside the single routine RechercheMAJPanelRecherche. Control passes
' through two nested Select Case blocks. The first is on TurboDLL.General.gstrModuleSelectionne
' and the second on General.gstrNoeudSelectionne. Each matched node builds its panel when the
' control field that holds it is Nothing or has no Parent, then calls that node's own update
' routine with the caller's force-refresh flag. Module-level state is shared throughout:
' blnActiverEvenementsRecherche is off for the whole pass and back on at the end, and
' blnConsolidationAutorisee is set for one node. When neither panel is visible, no node work
' happens and the grid is filled with Nothing instead of searching.
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors

Partial Module Recherche


    ''' <summary>
    ''' All four parameters are optional, so a bare call means no forced refresh, no group name,
    ''' consolidation off and blnSauvegarderRecherche True. blnForcerRafraichissementPanel is passed
    ''' unchanged to every node update that takes arguments. strNomDuGroupeASelectionner reaches
    ''' only the nine group nodes of VIR, VIREUR, VIRINT, MT101, PREL, SCT, SMR, SDD and SDD_B2B.
    ''' blnConsolidation is read only by REL_TABLEAU_DE_TRESORERIE. blnSauvegarderRecherche is read
    ''' only by the final RechercheTraitementRecherche call.
    ''' </summary>
    Public Sub RechercheMAJPanelRecherche(Optional ByVal blnForcerRafraichissementPanel As Boolean = False, Optional ByVal strNomDuGroupeASelectionner As String = Nothing, Optional ByVal blnConsolidation As Boolean = False, Optional ByVal blnSauvegarderRecherche As Boolean = True)

        ' While the language-administration flag from TurboDLL is set, the routine returns at
        ' once. It returns before blnActiverEvenementsRecherche is touched, so that flag keeps
        ' whatever value it had, and no panel, grid or search work is done. This is the only Exit
        ' Sub in the routine.
        If TurboDLL.General.gblnAdministrationDesLanguesEnCours Then
            Exit Sub
        End If

        ' Cleared for the whole rebuild and set back to True only on the last line, so any code
        ' that reads blnActiverEvenementsRecherche while the panels below are created and updated
        ' sees False. Both the visible branch and the hidden branch reach that last line.
        blnActiverEvenementsRecherche = False

        ' Uses Or rather than OrElse, so both Visible properties are read, and either one being
        ' True is enough. For example, PanelRecherche hidden with PanelSelection visible still
        ' takes this branch. When both are hidden, the Else branch skips every node and only calls
        ' DataGrid1.DatagridRemplirRafraichirDatagrid with Nothing.
        If General.gfrmMainForm.PanelRecherche.Visible Or General.gfrmMainForm.PanelSelection.Visible Then

            ' First level of dispatch, on the selected module. A module value not listed here
            ' matches no Case, so nothing is built or updated, yet RechercheTraitementRecherche at
            ' the end of this branch still runs.
            Select Case TurboDLL.General.gstrModuleSelectionne
                Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                    ' Second level of dispatch, on the selected node. An unlisted node, or one
                    ' whose Case body is empty, leaves the current panel as it is and goes
                    ' straight to the final search.
                    Select Case General.gstrNoeudSelectionne
                        ' Most nodes below follow the same pattern: test the node's control field,
                        ' build the panel when the field is Nothing or its Parent is Nothing, then
                        ' always call the node's update. The Parent test means a control object
                        ' that still exists but is no longer placed in any container is rebuilt
                        ' too, not only a missing one.
                        Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                            'Configuration du panel en fonction du noeud
                            If lcSearchPortEnAttente Is Nothing OrElse lcSearchPortEnAttente.Parent Is Nothing Then
                                ' Portefeuille, Virement and VIREUR nodes all build through the
                                ' shared RechercheCreerPanelRecherche(False), while later modules
                                ' call a creator named after the node. If the tested field is
                                ' still Nothing after the creator returns, the creator is called
                                ' again on every refresh of this node.
                                RechercheCreerPanelRecherche(False)
                            End If
                            ' Every update call in this routine that takes arguments receives the
                            ' literal False first and the caller's force-refresh flag second. The
                            ' force flag is therefore the only value a caller can vary for a given
                            ' node.
                            RechercheMAJPanelRecherchePORT_PORTEFEUILLE(False, blnForcerRafraichissementPanel)

                        ' Same build-if-missing-then-update sequence, keyed on lcsearchPortClients
                        ' instead of lcSearchPortEnAttente.
                        Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS
                            'Configuration du panel en fonction du noeud
                            If lcsearchPortClients Is Nothing OrElse lcsearchPortClients.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRecherchePORT_CLIENTS(False, blnForcerRafraichissementPanel)

                        ' Keyed on lcselectionPortGestionRisqueClient. The shared creator is
                        ' called here as well, so every Portefeuille node that needs a build goes
                        ' through the same RechercheCreerPanelRecherche(False).
                        Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                            'Configuration du panel en fonction du noeud
                            If lcselectionPortGestionRisqueClient Is Nothing OrElse lcselectionPortGestionRisqueClient.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRecherchePORT_RISQUE_CLIENT(False, blnForcerRafraichissementPanel)

                        ' Two node values share this one Case. PORT_EN_COURS_CC and
                        ' PORT_EN_COURS_CB both test lcselectionPortEncours and both call
                        ' RechercheMAJPanelRecherchePORT_EN_COURS with the same arguments. Nothing
                        ' passed from here tells the two nodes apart, so any difference must come
                        ' from state the update reads itself.
                        Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, _
                                TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                            'Configuration du panel en fonction du noeud
                            If lcselectionPortEncours Is Nothing OrElse lcselectionPortEncours.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRecherchePORT_EN_COURS(False, blnForcerRafraichissementPanel)

                        ' The Case matches but has no code. The panel that was last built is left
                        ' untouched, and the search at the end still runs.
                        Case TurboDLL.AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                            'Aucun panel associé
                    End Select

                ' Virement module: five nodes with panels plus VIR_HISTORIQUE without one, all
                ' built through the shared creator.
                Case TurboDLL.AccesModules.ListeModule.ModuleVirement.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        ' Keyed on lcsearchVirementEnAttente, the field this node's lazy build
                        ' depends on.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcsearchVirementEnAttente Is Nothing OrElse lcsearchVirementEnAttente.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIR_VIREMENT_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        ' Keyed on lcsearchVirementBeneficiaires. As with the other nodes, the
                        ' update runs whether or not a build just happened.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchVirementBeneficiaires Is Nothing OrElse lcsearchVirementBeneficiaires.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIR_BENEFICIAIRES(False, blnForcerRafraichissementPanel)

                        ' Group node, one of the kinds that receive strNomDuGroupeASelectionner as
                        ' a third argument. For example, a call with a group name while the
                        ' selected node is VIR_BENEFICIAIRES simply drops the name, because that
                        ' branch never passes it on.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirementGroupeDeBenef Is Nothing OrElse lcselectionVirementGroupeDeBenef.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIR_GROUPE_BENEF(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        ' Keyed on lcselectionVirementVirGroupes. The name is not forwarded here,
                        ' even though this node also deals with groups by its name.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirementVirGroupes Is Nothing OrElse lcselectionVirementVirGroupes.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIR_VIREMENTS_GROUPES(False, blnForcerRafraichissementPanel)

                        ' Keyed on lcselectionVirementEncours, following the same sequence as the
                        ' other Virement nodes.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirementEncours Is Nothing OrElse lcselectionVirementEncours.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIR_EN_COURS(False, blnForcerRafraichissementPanel)

                        ' No code runs for this node beyond the final search.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE
                            'Aucun panel associé

                    End Select

                ' VIREUR mirrors Virement case for case, but with its own fields
                ' (lcsearchVirEuro…, lcselectionVirEuro…). The two modules therefore keep separate
                ' panel instances, and building one does not satisfy the check of the other.
                Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcsearchVirEuroEnAttente Is Nothing OrElse lcsearchVirEuroEnAttente.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIREUR_VIREMENT_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchVirEuroBeneficiaires Is Nothing OrElse lcsearchVirEuroBeneficiaires.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIREUR_BENEFICIAIRES(False, blnForcerRafraichissementPanel)

                        ' Group node of VIREUR; the group name is forwarded as the third argument.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirEuroGroupeDeBenef Is Nothing OrElse lcselectionVirEuroGroupeDeBenef.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIREUR_GROUPE_BENEF(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirEuroVirGroupes Is Nothing OrElse lcselectionVirEuroVirGroupes.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIREUR_VIREMENTS_GROUPES(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirEuroEncours Is Nothing OrElse lcselectionVirEuroEncours.Parent Is Nothing Then
                                RechercheCreerPanelRecherche(False)
                            End If
                            RechercheMAJPanelRechercheVIREUR_EN_COURS(False, blnForcerRafraichissementPanel)

                        ' Empty Case: no panel work for VIREUR_HISTORIQUE, and the final search
                        ' still runs.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE


                    End Select

                ' From VIRINT onward, each node calls its own argument-less creator, such as
                ' RechercheCreerPanelRechercheVIRINT_VIREMENT_EN_ATTENTE, instead of the shared
                ' RechercheCreerPanelRecherche(False).
                Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcsearchVirIntEnAttente Is Nothing OrElse lcsearchVirIntEnAttente.Parent Is Nothing Then
                                ' Runs only on the first visit, or after lcsearchVirIntEnAttente
                                ' has lost its parent. Later visits go straight to the update.
                                RechercheCreerPanelRechercheVIRINT_VIREMENT_EN_ATTENTE()
                            End If
                            RechercheMAJPanelRechercheVIRINT_VIREMENT_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchVirIntBeneficiaires Is Nothing OrElse lcsearchVirIntBeneficiaires.Parent Is Nothing Then
                                RechercheCreerPanelRechercheVIRINT_BENEFICIAIRES()
                            End If
                            RechercheMAJPanelRechercheVIRINT_BENEFICIAIRES(False, blnForcerRafraichissementPanel)

                        ' Group node of VIRINT; the group name is forwarded as the third argument.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirIntGroupeDeBenef Is Nothing OrElse lcselectionVirIntGroupeDeBenef.Parent Is Nothing Then
                                RechercheCreerPanelRechercheVIRINT_GROUPE_BENEF()
                            End If
                            RechercheMAJPanelRechercheVIRINT_GROUPE_BENEF(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        ' VIRINT_BANQUE matches with an empty body, which has the same effect as
                        ' an unlisted node: the panel is untouched and the search still runs.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE

                        ' Keyed on lcselectionVirIntVirGroupes, with its own creator and update.
                        Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirIntVirGroupes Is Nothing OrElse lcselectionVirIntVirGroupes.Parent Is Nothing Then
                                RechercheCreerPanelRechercheVIRINT_VIREMENTS_GROUPES()
                            End If
                            RechercheMAJPanelRechercheVIRINT_VIREMENTS_GROUPES(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionVirIntEncours Is Nothing OrElse lcselectionVirIntEncours.Parent Is Nothing Then
                                RechercheCreerPanelRechercheVIRINT_EN_COURS()
                            End If
                            RechercheMAJPanelRechercheVIRINT_EN_COURS(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE

                    End Select

                ' MT101 follows the VIRINT layout, with a creator named after each node.
                Case TurboDLL.AccesModules.ListeModule.ModuleMT101.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcsearchMT101EnAttente Is Nothing OrElse lcsearchMT101EnAttente.Parent Is Nothing Then
                                RechercheCreerPanelRechercheMT101_VIREMENT_EN_ATTENTE()
                            End If
                            RechercheMAJPanelRechercheMT101_VIREMENT_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchMT101Beneficiaires Is Nothing OrElse lcsearchMT101Beneficiaires.Parent Is Nothing Then
                                RechercheCreerPanelRechercheMT101_BENEFICIAIRES()
                            End If
                            RechercheMAJPanelRechercheMT101_BENEFICIAIRES(False, blnForcerRafraichissementPanel)

                        ' Group node of MT101; the field tested is lcselectionMt101GroupesDeBenef,
                        ' and the group name is forwarded.
                        Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                            'Configuration du panel en fonction du noeud
                            If lcselectionMt101GroupesDeBenef Is Nothing OrElse lcselectionMt101GroupesDeBenef.Parent Is Nothing Then
                                RechercheCreerPanelRechercheMT101_GROUPE_BENEF()
                            End If
                            RechercheMAJPanelRechercheMT101_GROUPE_BENEF(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        ' Empty Case for MT101_BANQUE. A VB Case never falls into the next one, so
                        ' the MT101_VIREMENTS_GROUPES code just below does not run for this node.
                        Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_BANQUE
                        Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                            'Configuration du panel en fonction du noeud
                            If lcselectionMT101Mt101Groupes Is Nothing OrElse lcselectionMT101Mt101Groupes.Parent Is Nothing Then
                                RechercheCreerPanelRechercheMT101_VIREMENTS_GROUPES()
                            End If
                            RechercheMAJPanelRechercheMT101_VIREMENTS_GROUPES(False, blnForcerRafraichissementPanel)

                        ' Keyed on lcselectionMT101Encours, using the same sequence.
                        Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionMT101Encours Is Nothing OrElse lcselectionMT101Encours.Parent Is Nothing Then
                                RechercheCreerPanelRechercheMT101_EN_COURS()
                            End If
                            RechercheMAJPanelRechercheMT101_EN_COURS(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE


                    End Select

                ' Prelevement adds PREL_GENERATION_AUTOMATIQUE to the node set that VIRINT and
                ' MT101 use, and uses GROUPE_DEST in place of GROUPE_BENEF.
                Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcsearchPrelEnAttente Is Nothing OrElse lcsearchPrelEnAttente.Parent Is Nothing Then
                                RechercheCreerPanelRecherchePREL_PRELEVEMENT_EN_ATTENTE()
                            End If
                            RechercheMAJPanelRecherchePREL_PRELEVEMENT_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchPrelDestinataires Is Nothing OrElse lcsearchPrelDestinataires.Parent Is Nothing Then
                                RechercheCreerPanelRecherchePREL_DESTINATAIRES()
                            End If
                            RechercheMAJPanelRecherchePREL_DESTINATAIRES(False, blnForcerRafraichissementPanel)

                        ' Group node of PREL; strNomDuGroupeASelectionner is forwarded to
                        ' RechercheMAJPanelRecherchePREL_GROUPE_DEST.
                        Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                            'Configuration du panel en fonction du noeud
                            If lcselectionPrelGroupeDeDest Is Nothing OrElse lcselectionPrelGroupeDeDest.Parent Is Nothing Then
                                RechercheCreerPanelRecherchePREL_GROUPE_DEST()
                            End If
                            RechercheMAJPanelRecherchePREL_GROUPE_DEST(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        ' Keyed on lcselectionPrelGenerationAuto, with a creator and update of the
                        ' same node name.
                        Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                            'Configuration du panel en fonction du noeud
                            If lcselectionPrelGenerationAuto Is Nothing OrElse lcselectionPrelGenerationAuto.Parent Is Nothing Then
                                RechercheCreerPanelRecherchePREL_GENERATION_AUTOMATIQUE()
                            End If
                            RechercheMAJPanelRecherchePREL_GENERATION_AUTOMATIQUE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                            'Configuration du panel en fonction du noeud
                            If lcselectionPrelPrelGroupes Is Nothing OrElse lcselectionPrelPrelGroupes.Parent Is Nothing Then
                                RechercheCreerPanelRecherchePREL_PRELEVEMENTS_GROUPES()
                            End If
                            RechercheMAJPanelRecherchePREL_PRELEVEMENTS_GROUPES(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionPrelEncours Is Nothing OrElse lcselectionPrelEncours.Parent Is Nothing Then
                                RechercheCreerPanelRecherchePREL_EN_COURS()
                            End If
                            RechercheMAJPanelRecherchePREL_EN_COURS(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE


                    End Select

                ' SEPACreditTransfert uses SCT_* node constants but EuroVir-named fields. For
                ' example, SCT_GROUPES tests lcselectionEuroVirEuroVirGroupes, and the two names
                ' must stay paired if either is renamed.
                Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcsearchEuroVirEnAttente Is Nothing OrElse lcsearchEuroVirEnAttente.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSCT_EN_ATTENTE()
                            End If
                            RechercheMAJPanelRechercheSCT_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchEuroVirBeneficiaires Is Nothing OrElse lcsearchEuroVirBeneficiaires.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSCT_BENEFICIAIRES()
                            End If
                            RechercheMAJPanelRechercheSCT_BENEFICIAIRES(False, blnForcerRafraichissementPanel)

                        ' Group node of SCT; the group name is forwarded.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroVirGroupesDeBenef Is Nothing OrElse lcselectionEuroVirGroupesDeBenef.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSCT_GROUPE_BENEF()
                            End If
                            RechercheMAJPanelRechercheSCT_GROUPE_BENEF(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroVirEuroVirGroupes Is Nothing OrElse lcselectionEuroVirEuroVirGroupes.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSCT_GROUPES()
                            End If
                            RechercheMAJPanelRechercheSCT_GROUPES(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroVirEncours Is Nothing OrElse lcselectionEuroVirEncours.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSCT_EN_COURS()
                            End If
                            RechercheMAJPanelRechercheSCT_EN_COURS(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE


                    End Select

                ' SEPAmailRUBIS has the most nodes in this routine. The update called for
                ' SMR_GROUPE_DEST is spelled RechercheMAJPanelRechercheSMR_GROUPE_Dest, and since
                ' VB identifiers are case-insensitive, the mixed case has no effect on which
                ' routine is called.
                Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcsearchSMREnAttente Is Nothing OrElse lcsearchSMREnAttente.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSMR_EN_ATTENTE()
                            End If
                            RechercheMAJPanelRechercheSMR_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchSMRDestinataires Is Nothing OrElse lcsearchSMRDestinataires.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSMR_DESTINATAIRES()
                            End If
                            RechercheMAJPanelRechercheSMR_DESTINATAIRES(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                            'Configuration du panel en fonction du noeud
                            If lcselectionSMRGroupesDeDest Is Nothing OrElse lcselectionSMRGroupesDeDest.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSMR_GROUPE_DEST()
                            End If
                            RechercheMAJPanelRechercheSMR_GROUPE_Dest(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                            'Configuration du panel en fonction du noeud
                            If lcselectionSMRGenerationAuto Is Nothing OrElse lcselectionSMRGenerationAuto.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSMR_GENERATION_AUTOMATIQUE()
                            End If
                            RechercheMAJPanelRechercheSMR_GENERATION_AUTOMATIQUE(False, blnForcerRafraichissementPanel)

                        ' SMR_GROUPES tests pcselectionSMRDREGroupes, not an lc-prefixed field,
                        ' but the check is the same Nothing-or-no-Parent test.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                            'Configuration du panel en fonction du noeud
                            If pcselectionSMRDREGroupes Is Nothing OrElse pcselectionSMRDREGroupes.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSMR_GROUPES()
                            End If
                            RechercheMAJPanelRechercheSMR_GROUPES(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionSMREncours Is Nothing OrElse lcselectionSMREncours.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSMR_EN_COURS()
                            End If
                            RechercheMAJPanelRechercheSMR_EN_COURS(False, blnForcerRafraichissementPanel)

                        ' SMR_SUIVI_FLUX is the only node that runs an extra step when its panel
                        ' is built.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                            'Configuration du panel en fonction du noeud
                            If pcselectionSMR_SuiviFlux Is Nothing OrElse pcselectionSMR_SuiviFlux.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSMR_SUIVI_FLUX()
                                ' Called right after the creator and before the update, and only
                                ' on the build path. Later visits that find
                                ' pcselectionSMR_SuiviFlux still attached skip it.
                                RechercheInitRecherche()
                            End If
                            RechercheMAJPanelRechercheSMR_SUIVI_FLUX(False, blnForcerRafraichissementPanel)

                        ' Empty Case: no panel work for SMR_HISTORIQUE.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE

                        ' The node constant is SMR_INFOS_COMPLEMENTAIRES, while the creator and
                        ' update are named SMR_INFORMATIONS_COMPLEMENTAIRES.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                            'Configuration du panel en fonction du noeud
                            If lcselectionSMRInfoCompl Is Nothing OrElse lcselectionSMRInfoCompl.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSMR_INFORMATIONS_COMPLEMENTAIRES()
                            End If
                            RechercheMAJPanelRechercheSMR_INFORMATIONS_COMPLEMENTAIRES(False, blnForcerRafraichissementPanel)

                    End Select

                ' SEPADebitDirect adds SDD_GESTION_DES_MANDATS to the usual node set.
                Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroPrelEnAttente Is Nothing OrElse lcselectionEuroPrelEnAttente.Parent Is Nothing Then
                                ' The build for SDD_EN_ATTENTE goes through
                                ' RechercheCreerPanelSelectionSDD_EN_ATTENTE (Selection, not
                                ' Recherche), and the field tested is
                                ' lcselectionEuroPrelEnAttente. The update that follows is still a
                                ' Recherche routine.
                                RechercheCreerPanelSelectionSDD_EN_ATTENTE()
                            End If
                            RechercheMAJPanelRechercheSDD_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchEuroPrelDestinataires Is Nothing OrElse lcsearchEuroPrelDestinataires.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_DESTINATAIRES()
                            End If
                            RechercheMAJPanelRechercheSDD_DESTINATAIRES(False, blnForcerRafraichissementPanel)

                        ' Group node of SDD; the group name is forwarded, with the mixed-case
                        ' _Dest spelling again.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroPrelGroupesDeDest Is Nothing OrElse lcselectionEuroPrelGroupesDeDest.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_GROUPE_DEST()
                            End If
                            RechercheMAJPanelRechercheSDD_GROUPE_Dest(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroPrelGenerationAuto Is Nothing OrElse lcselectionEuroPrelGenerationAuto.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_GENERATION_AUTOMATIQUE()
                            End If
                            RechercheMAJPanelRechercheSDD_GENERATION_AUTOMATIQUE(False, blnForcerRafraichissementPanel)


                        ' Keyed on pcselectionEuroPrelEuroPrelGroupes, with the same check as the
                        ' lc-prefixed fields.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                            'Configuration du panel en fonction du noeud
                            If pcselectionEuroPrelEuroPrelGroupes Is Nothing OrElse pcselectionEuroPrelEuroPrelGroupes.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_GROUPES()
                            End If
                            RechercheMAJPanelRechercheSDD_GROUPES(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroPrelEncours Is Nothing OrElse lcselectionEuroPrelEncours.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_EN_COURS()
                            End If
                            RechercheMAJPanelRechercheSDD_EN_COURS(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE

                        ' Mandate node, present only in SDD and SDD_B2B, keyed on
                        ' pcselectionEuroPrelGestionDesMandats.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                            'Configuration du panel en fonction du noeud
                            If pcselectionEuroPrelGestionDesMandats Is Nothing OrElse pcselectionEuroPrelGestionDesMandats.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_GESTION_DES_MANDATS()
                            End If
                            RechercheMAJPanelRechercheSDD_GESTION_DES_MANDATS(False, blnForcerRafraichissementPanel)

                    End Select

                ' SDD_B2B mirrors SDD node for node, with fields carrying _B2B, so the two modules
                ' keep independent panels.
                Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroPrel_B2BEnAttente Is Nothing OrElse lcselectionEuroPrel_B2BEnAttente.Parent Is Nothing Then
                                ' Selection-named builder, as for SDD_EN_ATTENTE, keyed on
                                ' lcselectionEuroPrel_B2BEnAttente.
                                RechercheCreerPanelSelectionSDD_B2B_EN_ATTENTE()
                            End If
                            RechercheMAJPanelRechercheSDD_B2B_EN_ATTENTE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                            'Configuration du panel en fonction du noeud
                            If lcsearchEuroPrel_B2BDestinataires Is Nothing OrElse lcsearchEuroPrel_B2BDestinataires.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_B2B_DESTINATAIRES()
                            End If
                            RechercheMAJPanelRechercheSDD_B2B_DESTINATAIRES(False, blnForcerRafraichissementPanel)

                        ' Group node of SDD_B2B; the group name is forwarded.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroPrel_B2BGroupesDeDest Is Nothing OrElse lcselectionEuroPrel_B2BGroupesDeDest.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_B2B_GROUPE_DEST()
                            End If
                            RechercheMAJPanelRechercheSDD_B2B_GROUPE_Dest(False, blnForcerRafraichissementPanel, strNomDuGroupeASelectionner)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroPrel_B2BGenerationAuto Is Nothing OrElse lcselectionEuroPrel_B2BGenerationAuto.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_B2B_GENERATION_AUTOMATIQUE()
                            End If
                            RechercheMAJPanelRechercheSDD_B2B_GENERATION_AUTOMATIQUE(False, blnForcerRafraichissementPanel)


                        ' Keyed on pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                            'Configuration du panel en fonction du noeud
                            If pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes Is Nothing OrElse pcselectionEuroPrel_B2B_EuroPrel_B2B_Groupes.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_B2B_GROUPES()
                            End If
                            RechercheMAJPanelRechercheSDD_B2B_GROUPES(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                            'Configuration du panel en fonction du noeud
                            If lcselectionEuroPrel_B2BEncours Is Nothing OrElse lcselectionEuroPrel_B2BEncours.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_B2B_EN_COURS()
                            End If
                            RechercheMAJPanelRechercheSDD_B2B_EN_COURS(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE

                        ' Mandate node of SDD_B2B, keyed on
                        ' pcselectionEuroPrel_B2BGestionDesMandats.
                        Case TurboDLL.AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                            'Configuration du panel en fonction du noeud
                            If pcselectionEuroPrel_B2BGestionDesMandats Is Nothing OrElse pcselectionEuroPrel_B2BGestionDesMandats.Parent Is Nothing Then
                                RechercheCreerPanelRechercheSDD_B2B_GESTION_DES_MANDATS()
                            End If
                            RechercheMAJPanelRechercheSDD_B2B_GESTION_DES_MANDATS(False, blnForcerRafraichissementPanel)

                    End Select

                ' Releve: nodes are built by Configurer or Creer routines. This Select also lists
                ' four ModuleTresorerie node constants, which are compared against the same
                ' gstrNoeudSelectionne while the selected module is Releve.
                Case TurboDLL.AccesModules.ListeModule.ModuleReleve.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        ' Empty Case: REL_FICHIERS_A_INTEGRER gets no panel work.
                        Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER

                        Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_RELEVE
                            'Configuration du panel en fonction du noeud
                            If lcselectionReleveExtraits Is Nothing OrElse lcselectionReleveExtraits.Parent Is Nothing Then
                                ' REL_RELEVE and the two TABLEAU_DE_TRESORERIE nodes build through
                                ' RechercheConfigurerPanelRecherche… routines rather than
                                ' RechercheCreer… ones.
                                RechercheConfigurerPanelRechercheREL_RELEVE()
                            End If
                            RechercheMAJPanelRechercheREL_RELEVE(False, blnForcerRafraichissementPanel)

                        ' The only node whose build depends on two controls.
                        Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
                            'Configuration du panel en fonction du noeud
                            If lcselectionReleveEcritures Is Nothing OrElse lcselectionReleveEcritures.Parent Is Nothing _
                                    OrElse lcsearchReleveEcritures Is Nothing OrElse lcsearchReleveEcritures.Parent Is Nothing Then
                                ' Runs when any one of the four tests is true. It is skipped only
                                ' when both lcselectionReleveEcritures and lcsearchReleveEcritures
                                ' exist and both have a Parent. For example, an attached selection
                                ' control with a detached search control still triggers the build.
                                RechercheCreerPanelRechercheREL_ECRITURES()
                            End If
                            RechercheMAJPanelRechercheREL_ECRITURES(False, blnForcerRafraichissementPanel)

                        ' The only node that reads blnConsolidation.
                        Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                            'Configuration du panel en fonction du noeud
                            If blnConsolidation <> blnConsolidationAutorisee Then
                                blnConsolidationAutorisee = blnConsolidation
                            End If
                            ' The field is set before the configure and update calls, so any read
                            ' of blnConsolidationAutorisee inside them gets the caller's value.
                            If lcselectionReleveTabTreso Is Nothing OrElse lcselectionReleveTabTreso.Parent Is Nothing Then
                                RechercheConfigurerPanelRechercheREL_TABLEAU_DE_TRESORERIE()
                            End If
                            ' The third argument is the literal False, whatever blnConsolidation
                            ' was.
                            RechercheMAJPanelRechercheREL_TABLEAU_DE_TRESORERIE(False, blnForcerRafraichissementPanel, False)


                        Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                            'Configuration du panel en fonction du noeud
                            If lcselectionReleveInfoCompl Is Nothing OrElse lcselectionReleveInfoCompl.Parent Is Nothing Then
                                RechercheCreerPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES()
                            End If
                            RechercheMAJPanelRechercheREL_INFORMATIONS_COMPLEMENTAIRES(False, blnForcerRafraichissementPanel)

                        ' The detailed treasury table builds through its own Configurer routine,
                        ' keyed on lcselectionReleveTabTresoDetaille.
                        Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                            'Configuration du panel en fonction du noeud
                            If lcselectionReleveTabTresoDetaille Is Nothing OrElse lcselectionReleveTabTresoDetaille.Parent Is Nothing Then
                                RechercheConfigurerPanelRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()
                            End If
                            RechercheMAJPanelRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE(False, blnForcerRafraichissementPanel)

                        ' Keyed on lcselectionReleveReponseAuxLCRAPayer, with a Creer builder.
                        Case TurboDLL.AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                            ' Configuration du panel en fonction du noeud
                            If lcselectionReleveReponseAuxLCRAPayer Is Nothing OrElse lcselectionReleveReponseAuxLCRAPayer.Parent Is Nothing Then
                                RechercheCreerPanelRechercheREL_REPONSE_AUX_LCR()
                            End If
                            RechercheMAJPanelRechercheREL_REPONSE_AUX_LCR(False, blnForcerRafraichissementPanel)

                        ' No field is tested and no creator is called for TRESO_RAPPROCHEMENT;
                        ' only its update runs, on every visit.
                        Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                            ' Configuration du panel en fonction du noeud
                            RechercheMAJPanelRechercheTRESO_RAPPROCHEMENT(False, blnForcerRafraichissementPanel)

                        ' Keyed on pcselectionTresorerieVirementsEquilibrage.
                        Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                            ' Configuration du panel en fonction du noeud
                            If pcselectionTresorerieVirementsEquilibrage Is Nothing OrElse pcselectionTresorerieVirementsEquilibrage.Parent Is Nothing Then
                                RechercheCreerPanelRechercheTRESO_VIREMENTS_EQUILIBRAGE()
                            End If
                            RechercheMAJPanelRechercheTRESO_VIREMENTS_EQUILIBRAGE(False, blnForcerRafraichissementPanel)

                        ' Keyed on pcselectionTresoreriePlacementExcedent.
                        Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                            ' Configuration du panel en fonction du noeud
                            If pcselectionTresoreriePlacementExcedent Is Nothing OrElse pcselectionTresoreriePlacementExcedent.Parent Is Nothing Then
                                RechercheCreerPanelRechercheTRESO_PLACEMENT_EXCEDENT()
                            End If
                            RechercheMAJPanelRechercheTRESO_PLACEMENT_EXCEDENT(False, blnForcerRafraichissementPanel)

                        ' The creator is named …_HISTORIQUE_PLACEMENT_EXCEDENT and the update
                        ' …_HISTO_PLACEMENT_EXCEDENT. Both serve TRESO_HISTORIQUE_PLACEMENT, keyed
                        ' on pcSelectionTresorerieHistoriquePlacement.
                        Case TurboDLL.AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                            ' Configuration du panel en fonction du noeud
                            If pcSelectionTresorerieHistoriquePlacement Is Nothing OrElse pcSelectionTresorerieHistoriquePlacement.Parent Is Nothing Then
                                RechercheCreerPanelRechercheTRESO_HISTORIQUE_PLACEMENT_EXCEDENT()
                            End If
                            RechercheMAJPanelRechercheTRESO_HISTO_PLACEMENT_EXCEDENT(False, blnForcerRafraichissementPanel)

                    End Select

                ' Transmission: four nodes with work and two empty ones.
                Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                            'Configuration du panel en fonction du noeud
                            If lcSelectionTransmissionBoiteEnvoi Is Nothing OrElse lcSelectionTransmissionBoiteEnvoi.Parent Is Nothing Then
                                RechercheCreerPanelRechercheTRANS_BOITE_ENVOI()
                            End If
                            ' This update takes no arguments, so blnForcerRafraichissementPanel
                            ' has no effect on TRANS_BOITE_DENVOI. The same holds for
                            ' PARAPH_FICHIERS_EN_ATTENTE.
                            RechercheMAJPanelRechercheTRANS_BOITE_ENVOI()
                        ' TRANS_SERVEUR and TRANS_SCENARIO match with empty bodies, so their
                        ' panels are left as they are.
                        Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR

                        Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION
                            ' Like TRESO_RAPPROCHEMENT, TRANS_OPERATION has no
                            ' Nothing-or-no-Parent test and only calls its update.
                            RechercheMAJPanelRechercheTRANS_OPERATION(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO

                        Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                            'Configuration du panel en fonction du noeud
                            If pcSelectionTransmissionJournalAction Is Nothing OrElse pcSelectionTransmissionJournalAction.Parent Is Nothing Then
                                ' Keyed on pcSelectionTransmissionJournalAction.
                                RechercheCreerPanelRechercheTRANS_JOURNAL_ACTION()
                            End If
                            RechercheMAJPanelRechercheTRANS_JOURNAL_ACTION(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                            'Configuration du panel en fonction du noeud
                            If pcSelectionTransmissionJournalTeletransmission Is Nothing OrElse pcSelectionTransmissionJournalTeletransmission.Parent Is Nothing Then
                                ' Keyed on pcSelectionTransmissionJournalTeletransmission.
                                RechercheCreerPanelRechercheTRANS_JOURNAL_TELETRANSMISSION()
                            End If
                            RechercheMAJPanelRechercheTRANS_JOURNAL_TELETRANSMISSION(False, blnForcerRafraichissementPanel)


                    End Select

                ' Parapheur: two nodes, both built lazily.
                Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_HISTORIQUE
                            'Configuration du panel en fonction du noeud

                            If lcselectionParapheurHistorique Is Nothing OrElse lcselectionParapheurHistorique.Parent Is Nothing Then
                                RechercheCreerPanelRecherchePARAPH_HISTORIQUE()
                            End If
                            RechercheMAJPanelRecherchePARAPH_HISTORIQUE(False, blnForcerRafraichissementPanel)

                        Case TurboDLL.AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                            ' Same build-then-update sequence as the other nodes, without the
                            ' usual comment line, keyed on lcSelectionParapheurFichierEnAttente.
                            If lcSelectionParapheurFichierEnAttente Is Nothing OrElse lcSelectionParapheurFichierEnAttente.Parent Is Nothing Then
                                RechercheCreerPanelRecherchePARAPH_FICHIERS_EN_ATTENTE()
                            End If
                            RechercheMAJPanelRecherchePARAPH_FICHIERS_EN_ATTENTE()

                    End Select

                ' Societe: its three nodes all have empty Cases. Selecting any of them changes no
                ' panel here, but the search below still runs.
                Case TurboDLL.AccesModules.ListeModule.ModuleSociete.ValeurModule
                    Select Case General.gstrNoeudSelectionne
                        Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION

                        Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE

                        Case TurboDLL.AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE

                    End Select

            End Select

            ' Reached for every module and node once either panel is visible, including empty
            ' Cases and unmatched values. It runs after the node's build and update, so it sees
            ' the panel state they left. Its first two arguments are fixed at False, and only
            ' blnSauvegarderRecherche comes from the caller.
            RechercheTraitementRecherche(False, False, blnSauvegarderRecherche)
        Else
            'Pas d'affichage des panels de la partie droite
            DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
        End If

        ' Restores the flag cleared at the start, on both the visible and the hidden branch.
        blnActiverEvenementsRecherche = True
    End Sub


End Module
