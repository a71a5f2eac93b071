' Builds and runs the search for whichever screen is active. It branches first on
' gstrModuleSelectionne and then on gstrNoeudSelectionne, calls the routine that returns that
' node's SQL text, and stores the result in the shared strRequeteSQL. It can then save the current
' search, and finally passes the query to DataGrid1 to fill the grid unless a refresh is being
' suppressed. Some nodes prepare the grid first, such as backing up group amounts or resetting
' selected row ids. Some replace the caller's suppression flag with their own test, based on
' gblnNeedRefresh or the rows already shown.
Imports System.Data.OleDb
Imports DevExpress.XtraBars
Imports DevExpress.Utils
Imports DevExpress.XtraReports.UI
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Newtonsoft.Json
Imports Newtonsoft
Imports DevExpress.XtraEditors
Imports System.Reflection
Imports System.Drawing.Printing

Partial Module Recherche

    ''' <summary>
    ''' blnPreventRefreshPP only seeds the local suppression flag, because the mandate, bank-entry
    ''' and outbox branches overwrite it. blnPreventSauvegardeMontantsGroupes is copied into a
    ''' global so that it outlives this call. blnSauvegarderRechercheActuelle controls whether the
    ''' search is saved before the grid is filled.
    ''' </summary>
    Public Sub RechercheTraitementRecherche(Optional ByVal blnPreventRefreshPP As Boolean = False,
                                            Optional ByVal blnPreventSauvegardeMontantsGroupes As Boolean = False,
                                            Optional blnSauvegarderRechercheActuelle As Boolean = True)

        ' Cleared first, so a node that has no query builder leaves Nothing here instead of the
        ' previous screen's query. In that case the final grid fill receives Nothing, unless the
        ' refresh is suppressed.
        strRequeteSQL = Nothing
        ' A local copy, because several branches below decide for themselves whether the grid must
        ' be refilled.
        Dim blnPreventRefresh = blnPreventRefreshPP
        ' Stored globally so that other routines can read it after this call.
        gblnPreventSauvegardeMontantsGroupes = blnPreventSauvegardeMontantsGroupes

        ' The outer Select picks the functional module, and each inner Select picks the tree node
        ' within it; only one builder runs per call.
        Select Case gstrModuleSelectionne

            'Module Portefeuille
            Case ModulePortefeuille.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModulePortefeuille.PORT_PORTEFEUILLE
                        strRequeteSQL = RechercheTraitementRecherchePORT_PORTEFEUILLE()
                    Case ModulePortefeuille.PORT_CLIENTS
                        strRequeteSQL = RechercheTraitementRecherchePORT_CLIENTS()
                    ' PORT_RISQUE_CLIENT and PORT_HISTORIQUE build no query, so strRequeteSQL
                    ' stays Nothing for them.
                    Case ModulePortefeuille.PORT_RISQUE_CLIENT
                    Case ModulePortefeuille.PORT_EN_COURS_CC, ModulePortefeuille.PORT_EN_COURS_CB
                        strRequeteSQL = RechercheTraitementRecherchePORT_EN_COURS()
                    Case ModulePortefeuille.PORT_HISTORIQUE

                End Select

            ' Every node in this branch that has a builder assigns its returned SQL;
            ' VIR_GENERATION_AUTOMATIQUE and VIR_HISTORIQUE leave the query empty.
            Case ModuleVirement.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRechercheVIR_VIREMENT_EN_ATTENTE()
                    Case ModuleVirement.VIR_BENEFICIAIRES
                        strRequeteSQL = RechercheTraitementRechercheVIR_BENEFICIAIRES()
                    Case ModuleVirement.VIR_GROUPE_BENEF
                        strRequeteSQL = RechercheTraitementRechercheVIR_GROUPE_BENEF()
                    Case ModuleVirement.VIR_GENERATION_AUTOMATIQUE
                    Case ModuleVirement.VIR_VIREMENTS_GROUPES
                        strRequeteSQL = RechercheTraitementRechercheVIR_VIREMENTS_GROUPES()
                    Case ModuleVirement.VIR_EN_COURS
                        strRequeteSQL = RechercheTraitementRechercheVIR_EN_COURS()
                    Case ModuleVirement.VIR_HISTORIQUE

                End Select

            ' VIREUR, VIRINT and MT101 below follow the same node layout as the transfer module,
            ' and in each of them the BANQUE and HISTORIQUE nodes build nothing.
            Case ModuleVIREUR.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRechercheVIREUR_VIREMENT_EN_ATTENTE()
                    Case ModuleVIREUR.VIREUR_BENEFICIAIRES
                        strRequeteSQL = RechercheTraitementRechercheVIREUR_BENEFICIAIRES()
                    Case ModuleVIREUR.VIREUR_GROUPE_BENEF
                        strRequeteSQL = RechercheTraitementRechercheVIREUR_GROUPE_BENEF()
                    Case ModuleVIREUR.VIREUR_BANQUE
                    Case ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                        strRequeteSQL = RechercheTraitementRechercheVIREUR_VIREMENTS_GROUPES()
                    Case ModuleVIREUR.VIREUR_EN_COURS
                        strRequeteSQL = RechercheTraitementRechercheVIREUR_EN_COURS()
                    Case ModuleVIREUR.VIREUR_HISTORIQUE

                End Select

            Case ModuleVIRINT.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRechercheVIRINT_VIREMENT_EN_ATTENTE()
                    Case ModuleVIRINT.VIRINT_BENEFICIAIRES
                        strRequeteSQL = RechercheTraitementRechercheVIRINT_BENEFICIAIRES()
                    Case ModuleVIRINT.VIRINT_GROUPE_BENEF
                        strRequeteSQL = RechercheTraitementRechercheVIRINT_GROUPE_BENEF()
                    Case ModuleVIRINT.VIRINT_BANQUE
                    Case ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                        strRequeteSQL = RechercheTraitementRechercheVIRINT_VIREMENTS_GROUPES()
                    Case ModuleVIRINT.VIRINT_EN_COURS
                        strRequeteSQL = RechercheTraitementRechercheVIRINT_EN_COURS()
                    Case ModuleVIRINT.VIRINT_HISTORIQUE

                End Select

            Case ModuleMT101.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRechercheMT101_VIREMENT_EN_ATTENTE()
                    Case ModuleMT101.MT101_BENEFICIAIRES
                        strRequeteSQL = RechercheTraitementRechercheMT101_BENEFICIAIRES()
                    Case ModuleMT101.MT101_GROUPE_BENEF
                        strRequeteSQL = RechercheTraitementRechercheMT101_GROUPE_BENEF()
                    Case ModuleMT101.MT101_BANQUE
                    Case ModuleMT101.MT101_VIREMENTS_GROUPES
                        strRequeteSQL = RechercheTraitementRechercheMT101_VIREMENTS_GROUPES()
                    Case ModuleMT101.MT101_EN_COURS
                        strRequeteSQL = RechercheTraitementRechercheMT101_EN_COURS()
                    Case ModuleMT101.MT101_HISTORIQUE

                End Select

            ' PREL_HISTORIQUE is the only debit node here without a query builder.
            Case ModulePrelevement.ValeurModule

                Select Case gstrNoeudSelectionne
                    Case ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRecherchePREL_PRELEVEMENT_EN_ATTENTE()
                    Case ModulePrelevement.PREL_DESTINATAIRES
                        strRequeteSQL = RechercheTraitementRecherchePREL_DESTINATAIRES()
                    Case ModulePrelevement.PREL_GROUPE_DEST
                        strRequeteSQL = RechercheTraitementRecherchePREL_GROUPE_DEST()
                    Case ModulePrelevement.PREL_EN_COURS
                        strRequeteSQL = RechercheTraitementRecherchePREL_EN_COURS()
                    Case ModulePrelevement.PREL_HISTORIQUE
                    Case ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                        strRequeteSQL = RechercheTraitementRecherchePREL_GENERATION_AUTOMATIQUE()
                    Case ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                        strRequeteSQL = RechercheTraitementRecherchePREL_PRELEVEMENTS_GROUPES()
                End Select

            Case ModuleSEPACreditTransfert.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRechercheSCT_EN_ATTENTE()
                    Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        strRequeteSQL = RechercheTraitementRechercheSCT_BENEFICIAIRES()
                    Case ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                        strRequeteSQL = RechercheTraitementRechercheSCT_GROUPE_BENEF()
                    Case ModuleSEPACreditTransfert.SCT_BANQUE
                    Case ModuleSEPACreditTransfert.SCT_GROUPES
                        ' Called before the group query is built and before the grid is refilled
                        ' at the end, so it works on the group rows currently displayed; the same
                        ' ordering is repeated for the SDD, SMR and B2B group nodes.
                        DataGrid1.DatagridBackuperMontantsGroupes()
                        strRequeteSQL = RechercheTraitementRechercheSCT_GROUPES()
                    Case ModuleSEPACreditTransfert.SCT_EN_COURS
                        strRequeteSQL = RechercheTraitementRechercheSCT_EN_COURS()
                    Case ModuleSEPACreditTransfert.SCT_HISTORIQUE
                End Select

            Case ModuleSEPADebitDirect.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPADebitDirect.SDD_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRechercheSDD_EN_ATTENTE()
                    Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        strRequeteSQL = RechercheTraitementRechercheSDD_DESTINATAIRES()
                    Case ModuleSEPADebitDirect.SDD_GROUPE_DEST
                        strRequeteSQL = RechercheTraitementRechercheSDD_GROUPE_DEST()
                    Case ModuleSEPADebitDirect.SDD_BANQUE
                    Case ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                        strRequeteSQL = RechercheTraitementRechercheSDD_GENERATION_AUTOMATIQUE()
                    Case ModuleSEPADebitDirect.SDD_GROUPES
                        DataGrid1.DatagridBackuperMontantsGroupes()
                        strRequeteSQL = RechercheTraitementRechercheSDD_GROUPES()
                    Case ModuleSEPADebitDirect.SDD_EN_COURS
                        strRequeteSQL = RechercheTraitementRechercheSDD_EN_COURS()
                    Case ModuleSEPADebitDirect.SDD_HISTORIQUE

                    ' Mandate management first refreshes its filter and resets the remembered
                    ' selection, then re-queries only when gblnNeedRefresh is True. The caller's
                    ' blnPreventRefreshPP is ignored here.
                    Case ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                        UpdateFiltreSDDGestionDesMandats(True)
                        DataGrid1.DataGridInitialiserIdLignesSelectionnees()
                        ' Example: if gblnNeedRefresh is False, blnPreventRefresh becomes True, no
                        ' query is built and the grid keeps its rows. If it is True, the query is
                        ' built and the grid is refilled.
                        blnPreventRefresh = Not gblnNeedRefresh
                        If blnPreventRefresh = False Then
                            strRequeteSQL = RechercheTraitementRechercheSDD_GESTION_DES_MANDATS(Nothing)
                            ' Cleared only after a query has actually been built, so a pending
                            ' refresh request survives a call that did not need it.
                            gblnNeedRefresh = False
                        End If

                End Select

            Case ModuleSEPAmailRUBIS.ValeurModule

                Select Case gstrNoeudSelectionne
                    Case ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRechercheSMR_EN_ATTENTE()
                    Case ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        strRequeteSQL = RechercheTraitementRechercheSMR_DESTINATAIRES()
                    Case ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                        strRequeteSQL = RechercheTraitementRechercheSMR_GROUPE_DEST()
                    Case ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                        strRequeteSQL = RechercheTraitementRechercheSMR_GENERATION_AUTOMATIQUE()
                    Case ModuleSEPAmailRUBIS.SMR_GROUPES
                        DataGrid1.DatagridBackuperMontantsGroupes()
                        strRequeteSQL = RechercheTraitementRechercheSMR_GROUPES()
                    Case ModuleSEPAmailRUBIS.SMR_EN_COURS
                        strRequeteSQL = RechercheTraitementRechercheSMR_EN_COURS()
                    Case ModuleSEPAmailRUBIS.SMR_HISTORIQUE

                    Case ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                        ' Flow tracking does the same preparation as mandate management, but
                        ' always builds its query and leaves the caller's suppression flag
                        ' unchanged.
                        UpdateFiltreSMRSuiviFlux(True)
                        DataGrid1.DataGridInitialiserIdLignesSelectionnees()
                        strRequeteSQL = RechercheTraitementRechercheSMR_SUIVI_DE_FLUX(Nothing)

                    Case ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                        strRequeteSQL = RechercheTraitementRechercheSMR_INFORMATIONS_COMPLEMENTAIRES()
                End Select

            Case ModuleSEPADebitDirectB2B.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                        strRequeteSQL = RechercheTraitementRechercheSDD_B2B_EN_ATTENTE()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        strRequeteSQL = RechercheTraitementRechercheSDD_B2B_DESTINATAIRES()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                        strRequeteSQL = RechercheTraitementRechercheSDD_B2B_GROUPE_DEST()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                        strRequeteSQL = RechercheTraitementRechercheSDD_B2B_GENERATION_AUTOMATIQUE()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                        DataGrid1.DatagridBackuperMontantsGroupes()
                        strRequeteSQL = RechercheTraitementRechercheSDD_B2B_GROUPES()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                        strRequeteSQL = RechercheTraitementRechercheSDD_B2B_EN_COURS()
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE

                    ' Same pattern as SDD mandate management: the filter is updated, the selection
                    ' ids are reset, and a re-query happens only when gblnNeedRefresh is True,
                    ' which is then cleared.
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                        UpdateFiltreSDD_B2BGestionDesMandats(True)
                        DataGrid1.DataGridInitialiserIdLignesSelectionnees()
                        blnPreventRefresh = Not gblnNeedRefresh
                        If blnPreventRefresh = False Then
                            strRequeteSQL = RechercheTraitementRechercheSDD_B2B_GESTION_DES_MANDATS(Nothing)
                            gblnNeedRefresh = False
                        End If

                End Select

            Case ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleReleve.REL_FICHIERS_A_INTEGRER

                    Case ModuleReleve.REL_RELEVE
                        strRequeteSQL = RechercheTraitementRechercheREL_RELEVE()
                    Case ModuleReleve.REL_ECRITURES
                        ' The filter is updated and selected row ids are reset before the check
                        ' below reads the grid's current rows.
                        UpdateFiltreReleveEcriture(True)
                        DataGrid1.DataGridInitialiserIdLignesSelectionnees()
                        ' A refresh happens if any of these holds: a refresh was requested, the
                        ' entries view does not exist yet, it has no rows, or the DOS_CODE of its
                        ' first row differs from the bank account selected in the combo. OrElse
                        ' stops at Is Nothing, so DataRowCount is never read on a missing view.
                        ' Example: the grid shows account A's entries and the combo now holds B,
                        ' so the codes differ and the query is rebuilt. Only row 0 is compared.
                        blnPreventRefresh = Not (gblnNeedRefresh = True OrElse DataGrid1.gvFrame2ReleveEcritures Is Nothing OrElse DataGrid1.gvFrame2ReleveEcritures.DataRowCount = 0 OrElse DataGrid1.gvFrame2ReleveEcritures.GetDataRow(0)("DOS_CODE").ToString <> TransformeCStr(cboselectionReleveEcrituresCompteBancaire.SelectedValue, False, True))
                        If blnPreventRefresh = False Then
                            strRequeteSQL = RechercheTraitementRechercheREL_ECRITURES(False)
                        End If
                        ' Unlike the mandate branches, the request flag is cleared here even when
                        ' no query was built.
                        gblnNeedRefresh = False

                    Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                        ' The multi-currency option is shown only when the currency combo's value
                        ' is "-1" and consolidation is allowed. CStr of a Nothing value gives an
                        ' empty string, which hides it.
                        If CStr(cboselectionReleveTabTresoDevise.SelectedValue) = "-1" AndAlso blnConsolidationAutorisee = True Then
                            sliselectionReleveTabTresoMultiDevise.ContentVisible = True
                        Else
                            sliselectionReleveTabTresoMultiDevise.ContentVisible = False

                        End If
                        ' The visibility is set before the query is built, so the builder sees the
                        ' option in its final state.
                        strRequeteSQL = RechercheTraitementRechercheREL_TABLEAU_DE_TRESORERIE()
                    Case ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        strRequeteSQL = RechercheTraitementRechercheREL_INFORMATIONS_COMPLEMENTAIRES()
                    Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                        strRequeteSQL = RechercheTraitementRechercheREL_TABLEAU_DE_TRESORERIE_DETAILLE()
                    Case ModuleReleve.REL_REPONSE_AUX_LCR
                        strRequeteSQL = RechercheTraitementRechercheREL_REPONSE_AUX_LCR()
                End Select

            Case ModuleTransmission.ValeurModule
                Select Case gstrNoeudSelectionne

                    ' The outbox routine does its own search with a filter variable. It assigns no
                    ' strRequeteSQL, and it forces blnPreventRefresh to True, so the final grid
                    ' fill is skipped whatever the caller passed.
                    Case ModuleTransmission.TRANS_BOITE_DENVOI
                        Dim sFiltreAValider As String = Nothing
                        Call RechercheTraitementRechercheTRANS_BOITE_ENVOI(sFiltreAValider)
                        blnPreventRefresh = True
                    Case ModuleTransmission.TRANS_SERVEUR

                    Case ModuleTransmission.TRANS_OPERATION
                        strRequeteSQL = RechercheTraitementRechercheTRANS_OPERATION()
                    Case ModuleTransmission.TRANS_SCENARIO

                    Case ModuleTransmission.TRANS_JOURNAL_ACTION
                        ' Called as a procedure and assigns no strRequeteSQL here, so the final
                        ' fill still runs with Nothing unless the caller suppressed it. The
                        ' teletransmission journal below behaves the same way.
                        Call RechercheTraitementRechercheTRANS_JOURNAL_ACTION()

                    Case ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                        Call RechercheTraitementRechercheTRANS_JOURNAL_TELETRANSMISSION()
                End Select

            Case ModuleParapheur.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' HISTORIQUE is the only node of this module with a query builder.
                    Case ModuleParapheur.PARAPH_HISTORIQUE
                        strRequeteSQL = RechercheTraitementRecherchePARAPH_HISTORIQUE()
                End Select

            ' Neither company node builds a query, so only the save and the fill with Nothing
            ' below apply.
            Case ModuleSociete.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case ModuleSociete.SOC_DOMICILIATION
                    Case ModuleSociete.SOC_COMPTE_BANCAIRE
                End Select

        End Select

        ' Saving happens before the grid fill and does not depend on whether the refresh is
        ' suppressed, so a node that skips its query still saves its search criteria.
        If blnSauvegarderRechercheActuelle = True Then Call RechercheSauvegarderRechercheActuelle()

        ' The grid is filled last, after any backup of group amounts and any reset of selected ids
        ' done in the branches above, using whatever strRequeteSQL holds at this point.
        If blnPreventRefresh = False Then

            DataGrid1.DataGridRemplirRafraichirDatagrid(strRequeteSQL)

        End If

    End Sub
End Module
