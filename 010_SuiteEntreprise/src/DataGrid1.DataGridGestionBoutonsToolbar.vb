' Enables, disables or relabels Toolbar1 buttons according to the tree node held in
' gstrNoeudSelectionne and the current state of that node's grid: its focused or selected row, row
' count, summed amounts, flags and files on disk. DataGridGestionBoutonsToolbar is one Select Case
' on that node. Each branch reads only the grid and shared globals it needs, then calls
' ToolbarActiverBouton or sets a Caption for the buttons it governs. Buttons a branch does not
' touch keep whatever state an earlier call gave them. Several parallel module nodes share one
' branch, and an ElseIf chain inside it picks the concrete button. Results reflect the focus and
' data at the moment of the call, so it must be called again whenever they change.
Imports TurboDLL
Imports TurboDLL.AccesModules.ListeModule

Partial Module DataGrid1

    '09/11/2009/ GESTION BOUTONS option personnalisation barre d'outils : supprimer, Modifier, Déplacer vers,Imprimer, apercu avant impression pour le module prélèvement
    Public Sub DataGridGestionBoutonsToolbar()

        ' Each branch compares gstrNoeudSelectionne against node constants from the module
        ' classes. A node not listed falls to the empty Case Else, so no button is touched and
        ' earlier states persist.
        Select Case gstrNoeudSelectionne

            ' The PORT_EN_COURS_CB node is matched with an empty branch, so selecting it changes
            ' no button.
            Case ModulePortefeuille.PORT_EN_COURS_CB
            ' Account-list nodes: the delete-account button is enabled only when the selected
            ' row's IMAGE column reads "1". VIRINT and MT101 both drive the international-transfer
            ' delete button.
            Case ModulePortefeuille.PORT_CLIENTS, _
                    ModulePrelevement.PREL_DESTINATAIRES, _
                ModuleVirement.VIR_BENEFICIAIRES, _
                ModuleVIREUR.VIREUR_BENEFICIAIRES, _
                ModuleVIRINT.VIRINT_BENEFICIAIRES, _
                ModuleSEPACreditTransfert.SCT_BENEFICIAIRES, _
                ModuleSEPAmailRUBIS.SMR_DESTINATAIRES, _
                ModuleSEPADebitDirect.SDD_DESTINATAIRES, _
                ModuleMT101.MT101_BENEFICIAIRES
                ' The row comes from the selected line of whatever view DatagridRecupererView
                ' returns for the current node. IMAGE is converted with CStr, so a stored 1 or "1"
                ' both compare equal, while "0" or any other value disables the button.
                Dim dgGrid As DevExpress.XtraGrid.Views.Grid.GridView = DatagridRecupererView()
                Dim row As System.Data.DataRow
                row = DataGridRecupererLigneSelectionnee(dgGrid)
                Dim bbload As DevExpress.XtraBars.BarButtonItem = Nothing
                If gstrNoeudSelectionne = ModulePortefeuille.PORT_CLIENTS Then
                    bbload = Toolbar1.bbiBarreDOutilPortefeuilleClientsSupprimerCompteClient
                ElseIf gstrNoeudSelectionne = ModulePrelevement.PREL_DESTINATAIRES Then
                    bbload = Toolbar1.bbiBarreDOutilPrelevementDestinatairesSupprimerCompteBeneficiaire
                ElseIf gstrNoeudSelectionne = ModuleVirement.VIR_BENEFICIAIRES Then
                    bbload = Toolbar1.bbiBarreDOutilVirementBeneficiairesSupprimerCompteBeneficiaire
                ElseIf gstrNoeudSelectionne = ModuleVIREUR.VIREUR_BENEFICIAIRES Then
                    bbload = Toolbar1.bbiBarreDOutilVirementEuropeenBeneficiairesSupprimerCompteBeneficiaire
                ElseIf gstrNoeudSelectionne = ModuleVIRINT.VIRINT_BENEFICIAIRES OrElse gstrNoeudSelectionne = ModuleMT101.MT101_BENEFICIAIRES Then
                    bbload = Toolbar1.bbiBarreDOutilVirementInternationalBeneficiairesSupprimerCompteBeneficiaire
                ElseIf gstrNoeudSelectionne = ModuleSEPACreditTransfert.SCT_BENEFICIAIRES Then
                    bbload = Toolbar1.bbiBarreDOutilEurovirementBeneficiairesSupprimerCompteBeneficiaire
                ElseIf gstrNoeudSelectionne = ModuleSEPADebitDirect.SDD_DESTINATAIRES Then
                    bbload = Toolbar1.bciBarreDOutilEuroprelevementDestinatairesSupprimerCompteDestinataire
                ElseIf gstrNoeudSelectionne = ModuleSEPAmailRUBIS.SMR_DESTINATAIRES Then
                    bbload = Toolbar1.bbiBarreDOutilSMRBeneficiairesSupprimerCompteBeneficiaire
                End If
                If CStr(row("IMAGE")) = "1" Then
                    ToolbarActiverBouton(bbload, True)
                Else
                    ToolbarActiverBouton(bbload, False)
                End If
            ' Pending-items nodes: the prepare-remittance button depends only on whether the
            ' shared DataViewGrid has an underlying table with at least one row. A missing or
            ' empty table disables it.
            Case ModulePortefeuille.PORT_PORTEFEUILLE, _
                ModuleVirement.VIR_VIREMENT_EN_ATTENTE, _
                ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE, _
                ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE, _
                ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE, _
                ModuleSEPACreditTransfert.SCT_EN_ATTENTE, _
                ModuleSEPADebitDirect.SDD_EN_ATTENTE, _
                ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE, _
                ModuleMT101.MT101_VIREMENT_EN_ATTENTE, _
                ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                ' SDD and SDD B2B map to the same Europrelevement prepare button, and VIRINT and
                ' MT101 map to the same international one.
                Dim bbload As DevExpress.XtraBars.BarButtonItem = Nothing
                If gstrNoeudSelectionne = ModulePortefeuille.PORT_PORTEFEUILLE Then
                    bbload = Toolbar1.bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemise
                ElseIf gstrNoeudSelectionne = ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE Then
                    bbload = Toolbar1.bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemise
                ElseIf gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENT_EN_ATTENTE Then
                    bbload = Toolbar1.bbiBarreDOutilVirementVirementsEnAttentePreparerRemise
                ElseIf gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE Then
                    bbload = Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemise
                ElseIf gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE OrElse gstrNoeudSelectionne = ModuleMT101.MT101_VIREMENT_EN_ATTENTE Then
                    bbload = Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemise
                ElseIf gstrNoeudSelectionne = ModuleSEPACreditTransfert.SCT_EN_ATTENTE Then
                    bbload = Toolbar1.bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise
                ElseIf gstrNoeudSelectionne = ModuleSEPADebitDirect.SDD_EN_ATTENTE Then
                    bbload = Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise
                ElseIf gstrNoeudSelectionne = ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE Then
                    bbload = Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise
                ElseIf gstrNoeudSelectionne = ModuleSEPAmailRUBIS.SMR_EN_ATTENTE Then
                    bbload = Toolbar1.bbiBarreDOutilSMRSMRsEnAttentePreparerRemise
                End If
                If DataViewGrid.Table Is Nothing OrElse (DataViewGrid.Table IsNot Nothing AndAlso DataViewGrid.Table.Rows.Count = 0) Then
                    ToolbarActiverBouton(bbload, False)
                Else
                    ToolbarActiverBouton(bbload, True)
                End If
            ' Grouped-items nodes: the create-remittance button needs rows and a non-zero summed
            ' amount. SDD, SDD B2B and SMR grouped nodes all drive the same Europrelevement
            ' create-remittance button.
            Case ModulePrelevement.PREL_PRELEVEMENTS_GROUPES, _
                ModuleVIRINT.VIRINT_VIREMENTS_GROUPES, _
                    ModuleVIREUR.VIREUR_VIREMENTS_GROUPES, _
                ModuleVirement.VIR_VIREMENTS_GROUPES, _
                ModuleSEPACreditTransfert.SCT_GROUPES, _
                ModuleSEPADebitDirect.SDD_GROUPES, _
                ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES, _
                ModuleMT101.MT101_VIREMENTS_GROUPES, _
                ModuleSEPAmailRUBIS.SMR_GROUPES
                Dim decMontantTotal As Double = 0
                Dim strColMontant As String = ""
                Dim bbload As DevExpress.XtraBars.BarButtonItem = Nothing
                If gstrNoeudSelectionne = ModulePrelevement.PREL_PRELEVEMENTS_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilPrelevementPrelevementsGroupesCreerRemise
                ElseIf gstrNoeudSelectionne = ModuleVirement.VIR_VIREMENTS_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilVirementVirementsGroupesCreerRemise
                ElseIf gstrNoeudSelectionne = ModuleVIREUR.VIREUR_VIREMENTS_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesCreerRemise
                ElseIf gstrNoeudSelectionne = ModuleVIRINT.VIRINT_VIREMENTS_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesCreerRemise
                ElseIf gstrNoeudSelectionne = ModuleMT101.MT101_VIREMENTS_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilMT101MT101GroupesCreerRemise
                ElseIf gstrNoeudSelectionne = ModuleSEPACreditTransfert.SCT_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilEurovirementEurovirementsGroupesCreerRemise
                ElseIf gstrNoeudSelectionne = ModuleSEPADebitDirect.SDD_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsGroupesCreerRemise
                ElseIf gstrNoeudSelectionne = ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsGroupesCreerRemise
                ElseIf gstrNoeudSelectionne = ModuleSEPAmailRUBIS.SMR_GROUPES Then
                    bbload = Toolbar1.bbiBarreDOutilEuroprelevementEuroprelevementsGroupesCreerRemise
                End If

                ' The amount column depends on the node: PRE_MONTANT for direct debits, CT_MONTANT
                ' for SEPA credit transfers, DD_MONTANT for both SEPA debit nodes and DRE_MONTANT
                ' for SMR. Case Else gives VIR_MONTANT to the VIR, VIREUR, VIRINT and MT101
                ' grouped nodes.
                Select Case gstrNoeudSelectionne
                    Case ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                        strColMontant = "PRE_MONTANT"
                    Case ModuleSEPACreditTransfert.SCT_GROUPES
                        strColMontant = "CT_MONTANT"
                    Case ModuleSEPADebitDirect.SDD_GROUPES, ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                        strColMontant = "DD_MONTANT"
                    Case ModuleSEPAmailRUBIS.SMR_EN_ATTENTE, ModuleSEPAmailRUBIS.SMR_GROUPES
                        strColMontant = "DRE_MONTANT"
                    Case Else
                        strColMontant = "VIR_MONTANT"
                End Select

                If DataViewGrid.Table IsNot Nothing Then
                ' Detached and deleted rows are skipped because reading a deleted row's current
                ' value raises an exception.
                For Each row As System.Data.DataRow In DataViewGrid.Table.Rows
                    If row.RowState <> DataRowState.Detached AndAlso row.RowState <> DataRowState.Deleted Then
                        ' A null amount is written back as 0 into the bound table itself before
                        ' summing. This check therefore changes data: an Unchanged row becomes
                        ' Modified, and the grid displays 0.
                        If row.Item(strColMontant) Is DBNull.Value Then
                            row.Item(strColMontant) = 0
                        End If
                        decMontantTotal += CDbl(row.Item(strColMontant))
                    End If
                Next
                End If
                ' The sum is signed. Amounts 150, null and -150 total 0 and keep the button
                ' disabled even with three rows, while 150 and null total 150 and enable it.
                If DataViewGrid.Table Is Nothing OrElse (DataViewGrid.Table IsNot Nothing AndAlso DataViewGrid.Table.Rows.Count = 0) OrElse decMontantTotal = 0 Then
                    ToolbarActiverBouton(bbload, False)
                Else
                    ToolbarActiverBouton(bbload, True)
                End If
            ' Statement files awaiting integration: the full path is gstrCheminAFB, a backslash
            ' and the focused row's NOM_FICHIER.
            Case ModuleReleve.REL_FICHIERS_A_INTEGRER
                Dim gstrNomFichier As String = gstrCheminAFB & "\" & gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("NOM_FICHIER").ToString
                Dim gblnIsFichierExe As Boolean = False
                ' Only an existing file sets the integrate button here. For a missing file, that
                ' button keeps its previous state and gblnIsFichierExe stays False.
                If System.IO.File.Exists(gstrNomFichier) Then
                    ' lecture des fichiers EXE 
                    Dim nouveaufichier As New System.IO.FileInfo(gstrNomFichier)
                    ' The extension is upper-cased before comparison, so "releve.exs" and
                    ' "RELEVE.EXS" both match and have integration disabled.
                    If UCase(nouveaufichier.Extension) = ".EXS" Then ' c'est fichier EXE
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer, False)
                        gblnIsFichierExe = True
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer, True)
                    End If
                End If


                ' A non-empty COMMENTAIRE that differs from gstrTexteRestrictionAffichage disables
                ' print and preview. It also disables integration for ordinary files; .EXS files
                ' already had it disabled above. A comment equal to the restriction text counts as
                ' no comment and re-enables print and preview.
                If IsEmpty(gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("COMMENTAIRE"), True) = False AndAlso TransformeCStr(gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("COMMENTAIRE"), False, True) <> gstrTexteRestrictionAffichage Then
                    If gblnIsFichierExe = False Then
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerApercuAvantImpression, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerImprimer, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerIntegrer, False)
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerApercuAvantImpression, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerImprimer, False)

                    End If
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerApercuAvantImpression, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerImprimer, True)

                End If

                ' This runs last, so TYPE_FICHIER 2 disables print and preview whatever the
                ' comment tests decided. The value is read as text and converted with CDbl, so a
                ' stored 2 matches.
                If CDbl(gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("TYPE_FICHIER").ToString) = 2 Then
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerApercuAvantImpression, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveFichiersAIntegrerImprimer, False)
                End If

            ' Statement entries: search, print and preview follow whether any row is selected.
            ' Modify and move-to then depend on the focused row's statement type and flags.
            Case ModuleReleve.REL_ECRITURES
                Dim lignein As DevExpress.XtraGrid.Views.Grid.GridView = gvFrame2ReleveEcritures
                If lignein.SelectedRowsCount > 0 Then
                    ToolbarActiverBouton(Toolbar1.bciBarreDOutilReleveEcrituresRechercher, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresImprimer, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresApercuAvantImpression, True)
                    ' With a null REL_TYPE_RELEVE, modify and move-to are disabled when the
                    ' ECR_COMMENTAIRE text converts to True and enabled otherwise.
                    If gvFrame2ReleveEcritures.GetFocusedRowCellValue("REL_TYPE_RELEVE") Is DBNull.Value Then
                        If gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_COMMENTAIRE").ToString Then
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresModifier, False)
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresDeplacerVers, False)
                        Else
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresModifier, True)
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresDeplacerVers, True)
                        End If
                    Else
                        ' For types 0 to 3, move-to is always disabled, and modify needs both
                        ' ECR_05 and ECR_COMMENTAIRE to be False. For any other type, both buttons
                        ' need that same pair of False flags. Example: type 5 with ECR_05 False
                        ' and ECR_COMMENTAIRE True disables both.
                        Select Case CInt(gvFrame2ReleveEcritures.GetFocusedRowCellValue("REL_TYPE_RELEVE"))
                            Case 0, 1, 2, 3
                                If CBool(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_05")) = False AndAlso CBool(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_COMMENTAIRE")) = False Then
                                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresModifier, True)
                                Else
                                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresModifier, False)
                                End If
                                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresDeplacerVers, False)
                            Case Else
                                If CBool(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_05")) = False AndAlso CBool(gvFrame2ReleveEcritures.GetFocusedRowCellValue("ECR_COMMENTAIRE")) = False Then
                                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresModifier, True)
                                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresDeplacerVers, True)
                                Else
                                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresModifier, False)
                                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresDeplacerVers, False)
                                End If
                        End Select
                    End If
                Else
                    ' With no selected row, the search button keeps its earlier state while the
                    ' other four are disabled.
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresModifier, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresDeplacerVers, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresImprimer, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveEcrituresApercuAvantImpression, False)
                End If
            ' Additional statement information: print and preview are possible only for rows whose
            ' COMMENTAIRES converts to an empty string. The integration buttons are then chosen
            ' from the trimmed CODE_ENREGISTREMENT.
            Case ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES

                If TurboDLL.General.TransformeCStr(gvFrame2ReleveInfoCompl.GetFocusedRowCellValue("COMMENTAIRES"), False, True) = "" Then
                    'TESTE QUE LE RELEVE AIT AU MOINS UNE ECRITURE POUR POUVOIR ETRE IMPRIME,
                    'SAUF POUR LE RELEVE AVEC NOUVEAUX SOLDES PAR APPUEL OU LES DEVISES
                    If Not gblnEditionExtraitsVides Then
                        ' When the statement has no entries (or a null count) and empty statements
                        ' may not be printed, this jumps to EtApresTest inside the Else branch.
                        ' Printing and preview are then disabled, and the Integration and
                        ' notification-letter buttons keep their previous state. Code ZENMEVEL is
                        ' exempt from the entry-count test.
                        If gvFrame2ReleveInfoCompl.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim <> "ZENMEVEL" AndAlso
                            (gblnEditionExtraitsVides OrElse
                                gvFrame2ReleveInfoCompl.GetFocusedRowCellValue("NB_ECRITURES") Is DBNull.Value OrElse CInt(gvFrame2ReleveInfoCompl.GetFocusedRowCellValue("NB_ECRITURES")) <= 0
                            ) Then GoTo EtApresTest

                    End If

                    ' Reached when COMMENTAIRES is empty and the entry-count test above either was
                    ' skipped or passed.
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesImprimer, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesApercuAvantImpression, True)

                    'Gestion des interventions sur des enregistrements intégrables
                    If Not (gvFrame2ReleveInfoCompl.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim = "COURS_DEVISE" _
                            OrElse gvFrame2ReleveInfoCompl.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim = "CDM" _
                            OrElse gvFrame2ReleveInfoCompl.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim = "RLCR" _
                            OrElse gvFrame2ReleveInfoCompl.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim = "IMP_PREL" _
                            OrElse (gvFrame2ReleveInfoCompl.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim = "RETOUR_SEPA" _
                                    AndAlso IsCamt054Integrable(System.IO.Path.Combine(gstrCheminAFB, CStr(gvFrame2ReleveInfoCompl.GetFocusedRowCellValue("NOM_FICHIER"))))) _
                        ) Then
                        ' Integration stays enabled only for COURS_DEVISE, CDM, RLCR and IMP_PREL,
                        ' and for RETOUR_SEPA when IsCamt054Integrable accepts the file under
                        ' gstrCheminAFB. Because of AndAlso, that file check runs only for
                        ' RETOUR_SEPA. The notification-letter button is disabled in both
                        ' outcomes.
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesEditerLettreNotif, False)
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration, True)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesEditerLettreNotif, False)
                    End If

                    ' Checked after the general rule, so CDM_ACMT always ends with both
                    ' integration and the notification letter enabled. It is the only code that
                    ' enables the letter here.
                    If gvFrame2ReleveInfoCompl.GetFocusedDataRow()("CODE_ENREGISTREMENT").ToString.Trim = "CDM_ACMT" Then ' garder ootion Exception
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesIntegration, True)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesEditerLettreNotif, True)
                    End If


                Else
' Reached either from a non-empty COMMENTAIRES or through the GoTo above. Only print and preview
' change, and the integration buttons keep their earlier state.
EtApresTest:
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesImprimer, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveInformationsComplementairesApercuAvantImpression, False)

                End If
            ' SEPAmail flow tracking: both actions are enabled whenever this node is selected,
            ' with no row test.
            Case ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRSuiviDeFluxRecevoirRetoursSEPAmail, True)
                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRSuiviDeFluxRepresenterDRE, True)
            ' SEPAmail additional information: receiving returns is always enabled, while print,
            ' preview and integration follow the focused row.
            Case ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesRecevoirRetoursSEPAmail, True)

                If TurboDLL.General.TransformeCStr(gvFrame2SMRInfoCompl.GetFocusedRowCellValue("COMMENTAIRES"), False, True) = "" Then
                    ' With empty COMMENTAIRES, print and preview are enabled when
                    ' gblnEditionExtraitsVides is set, or when NB_INFO is non-null and parses
                    ' above zero. Example: NB_INFO 0 with the flag off disables both and leaves
                    ' integration untouched.
                    If gblnEditionExtraitsVides OrElse (Not gblnEditionExtraitsVides AndAlso gvFrame2SMRInfoCompl.GetFocusedRowCellValue("NB_INFO") IsNot DBNull.Value AndAlso Integer.Parse(gvFrame2SMRInfoCompl.GetFocusedRowCellValue("NB_INFO")) > 0) Then
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesImprimer, True)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesApercuAvantImpression, True)

                        ' An empty INTEGRABLE counts as integrable, so integration is enabled
                        ' unless the column holds a value that converts to False.
                        Dim blnIntegre2 As Boolean = True
                        If Not IsEmpty(gvFrame2SMRInfoCompl.GetFocusedRowCellValue("INTEGRABLE"), True) Then
                            blnIntegre2 = CBool(gvFrame2SMRInfoCompl.GetFocusedRowCellValue("INTEGRABLE"))
                        End If
                        If (blnIntegre2) Then
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesIntegration, True)
                        Else
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesIntegration, False)
                        End If
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesImprimer, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesApercuAvantImpression, False)
                    End If
                Else
                    ' A non-empty COMMENTAIRES disables only print and preview; integration keeps
                    ' its earlier state.
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesImprimer, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilSMRInformationsComplementairesApercuAvantImpression, False)
                End If

            Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                Select Case gstrNoeudSelectionne
                    Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                        ' Detailed treasury table: the entries preview depends only on whether the
                        ' view from DetailRecupererView has at least one row.
                        Dim data As DevExpress.XtraGrid.Views.Grid.GridView = DetailRecupererView()
                        If data.RowCount = 0 Then
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpressionEcritures, False)
                        Else
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpressionEcritures, True)
                        End If
                End Select
            ' Placement history: help is always enabled, while the remaining buttons are set only
            ' when the grid variable is assigned.
            Case ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentAide, True)

                If gvFrame2TresorerieHistoriquePlacement IsNot Nothing Then
                    ' Reporting receives 1 or 0 as its enabled value: 1 when the grid's
                    ' DataSource, which must be a DataView for the DirectCast, wraps a table with
                    ' rows.
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentReporting, If(gvFrame2TresorerieHistoriquePlacement.DataSource IsNot Nothing AndAlso DirectCast(gvFrame2TresorerieHistoriquePlacement.DataSource, System.Data.DataView).Table.Rows.Count > 0, 1, 0))

                    ' The letter button follows whether the focused row has a non-empty GROUPE.
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentLettre, Not IsEmpty(gvFrame2TresorerieHistoriquePlacement.GetFocusedRowCellValue("GROUPE"), True))

                    ' blnOuvertures becomes True when any selected row is a "Dépôt à terme" whose
                    ' ID finds rows in DataViewHistoriqueDAT and the first found row has a null
                    ' DATE_CLOS. FindRows searches on that view's sort key, so the view must be
                    ' sorted by that ID. Example: two selected deposits, one closed and one open,
                    ' give True.
                    Dim blnOuvertures As Boolean = False
                    For Each titem As Integer In gvFrame2TresorerieHistoriquePlacement.GetSelectedRows

                        If TransformeCStr(gvFrame2TresorerieHistoriquePlacement.GetRowCellValue(titem, "TYPE_PLACEMENT"), False, True) = "Dépôt à terme" Then
                            Dim dates As System.Data.DataRowView() = DataViewHistoriqueDAT.FindRows(gvFrame2TresorerieHistoriquePlacement.GetRowCellValue(titem, "ID"))
                            If dates.Length > 0 Then
                                If dates(0)("DATE_CLOS") Is DBNull.Value Then
                                    blnOuvertures = True
                                End If
                            End If

                        End If
                    Next

                    ' Closing follows only the focused row's type, while modify follows the scan
                    ' of the selection. A focused deposit can therefore enable closing while
                    ' modify stays off when every selected deposit is closed.
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentCloturer, CStr(TransformeCStr(gvFrame2TresorerieHistoriquePlacement.GetFocusedRowCellValue("TYPE_PLACEMENT"), False, True)) = "Dépôt à terme")
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentModifier, blnOuvertures) ' qu'un DAT est sélectionné

                    ' Delete only requires the grid to contain at least one row.
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentSupprimer, gvFrame2TresorerieHistoriquePlacement.RowCount > 0)
                End If

            ' Outbox: the main group is enabled when the grid has rows and the focused COMMENTAIRE
            ' is null or empty, or when that comment contains "code banque" (case-sensitive).
            ' Otherwise delete-file and delete follow the row count, and the other four are
            ' disabled.
            Case ModuleTransmission.TRANS_BOITE_DENVOI
                If (gvFrame2TransmissionBoiteEnvoi.RowCount > 0 AndAlso (gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("COMMENTAIRE") Is DBNull.Value OrElse CStr(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("COMMENTAIRE")) = "")) OrElse TransformeCStr(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("COMMENTAIRE"), False, True).Contains("code banque") Then
                    ' Within that group, deleting the remittance is refused for a "Virement
                    ' commercial" operation and allowed for any other or null operation type.
                    If gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("TYPE_OPERATION") IsNot DBNull.Value AndAlso CStr(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("TYPE_OPERATION")) = "Virement commercial" Then
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerRemise, False)
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerRemise, True)
                    End If
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerFichier, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimer, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiImprimer, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiApercuAvantImpression, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiIntegrerEnPrevisionnel, True)
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerRemise, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerFichier, gvFrame2TransmissionBoiteEnvoi.RowCount > 0)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiSupprimer, gvFrame2TransmissionBoiteEnvoi.RowCount > 0)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiImprimer, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiApercuAvantImpression, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiIntegrerEnPrevisionnel, False)
                End If

                'Envoi du fichier
                Dim objFicEnvoi As ParapheurValideur.ClassParapheurValideur
                ' The object obtained for the focused CHEMIN_COMPLET feeds every later decision in
                ' this branch: alert, ticket, validate/refuse and send.
                objFicEnvoi = ContenuFichier.GetAvailableObjParapheurValideur(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET"))
                If Not IsNothing(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("CHEMIN_COMPLET")) Then
                    ' Alerting is enabled when Parapheur_fct_Parapheur_Active is true and the
                    ' object has signer profiles. It is also enabled when TSS.IsSuiteActive is
                    ' true and the object has validator profiles. Every other combination disables
                    ' it.
                    If ((Not Parapheur_fct_Parapheur_Active()) OrElse (Parapheur_fct_Parapheur_Active() AndAlso objFicEnvoi.ProfilsSignatairesPossibles Is Nothing)) Then
                        If (Not TSS.IsSuiteActive()) OrElse (TSS.IsSuiteActive() AndAlso objFicEnvoi.ProfilsValideurPossibles Is Nothing) Then
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire, False)
                        Else
                            ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire, True)
                        End If
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire, True)
                    End If
                    ' The signature-ticket button mirrors the object's FluxSigne flag.
                    If objFicEnvoi.FluxSigne = True Then
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature, True)
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature, False)
                    End If
                Else
                    ' A focused row without a CHEMIN_COMPLET value disables both alert and ticket.
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature, False)
                End If

                ' The alert caption names signers when only Parapheur is active, and signers and
                ' validators when both are active. It names validators whenever Parapheur is
                ' inactive, whatever TSS reports.
                If Parapheur_fct_Parapheur_Active() AndAlso Not TSS.IsSuiteActive() Then
                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire.Caption = "Alerter signataires"
                ElseIf Parapheur_fct_Parapheur_Active() AndAlso TSS.IsSuiteActive() Then
                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire.Caption = Traduire("Alerter signataires/valideurs")
                ElseIf Not Parapheur_fct_Parapheur_Active() Then
                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire.Caption = Traduire("Alerter valideurs")
                End If

                'Valider/Refuser un fichier  
                If TransformeCStr(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("FLUX_VALIDE"), False, True) <> "" Then
                    If CDbl(TransformeCStr(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("FLUX_VALIDE"), False, True)) = 2 OrElse CDbl(TransformeCStr(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("FLUX_VALIDE"), False, True)) = 5 Then
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiValiderRefuser, objFicEnvoi.IsProfilAutoriseValidation(gstrNomUtilisateurProfilEnCours))
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiValider, objFicEnvoi.IsProfilAutoriseValidation(gstrNomUtilisateurProfilEnCours))
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiRefuser, objFicEnvoi.IsProfilAutoriseValidation(gstrNomUtilisateurProfilEnCours))
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiValiderRefuser, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiValider, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiRefuser, False)
                    End If
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiValiderRefuser, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiValider, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiRefuser, False)
                End If

                'Ajouter/Supprimer piece-jointe
                If TransformeCInt(gvFrame2TransmissionBoiteEnvoi.GetFocusedRowCellValue("FLUX_VALIDE"), 0D) >= 3 Then
                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAjouterUnePieceJointe.Caption = Traduire("Modifier/Supprimer la pièce jointe")
                Else
                    Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiAjouterUnePieceJointe.Caption = Traduire("Associer une pièce jointe")
                End If
                'Envoyer le fichier
                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier, Transmission.TransmissionIsFichierEnvoyable(objFicEnvoi))

                If Not isFichierAutorise(objFicEnvoi.Contenu_Fichier, Nothing) Then
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier, False)
                End If

                ' Send-all follows the row count, and putting everything back at disposal is
                ' reserved to administrator profiles.
                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers, gvFrame2TransmissionBoiteEnvoi.RowCount > 0)
                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionBoiteDEnvoiToutRemettreADisposition, gblnProfilEnCoursAdministrateur)


            ' Transmission operations: in NOM_FICHIER, "&QQ" is replaced by "*" to build a
            ' GetFiles pattern. Example: "REM&QQ.TXT" becomes "REM*.TXT", searched in the file's
            ' directory.
            Case ModuleTransmission.TRANS_OPERATION

                Dim strCheminFichierFamille23Actif As Boolean
                ' The file branch is taken only when reading the directory and the pattern is
                ' permitted, the directory exists and at least one file matches.
                If isLectureRepertoireAuthorisee(IO.Path.GetDirectoryName(CStr(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER")))) AndAlso isLectureFichierAuthorisee(TransformeCStr(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"), False, True).Replace("&QQ", "*")) _
                    AndAlso System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(CStr(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER")))) _
                    AndAlso System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(CStr(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))), System.IO.Path.GetFileName(TransformeCStr(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"), False, True).Replace("&QQ", "*"))).Length > 0 Then

                    Dim strFiles() As String = System.IO.Directory.GetFiles(System.IO.Path.GetDirectoryName(CStr(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"))), System.IO.Path.GetFileName(TransformeCStr(gvFrame2TransmissionOperations.GetFocusedRowCellValue("NOM_FICHIER"), False, True).Replace("&QQ", "*")))
                    ' The flag starts True and becomes False at the first match whose extension is
                    ' not .BAK. Example: matches REM1.BAK and REM2.TXT give False and enable the
                    ' five file buttons, while only .BAK matches disable them.
                    strCheminFichierFamille23Actif = True
                    For Each strFile As String In strFiles
                        If System.IO.Path.GetExtension(strFile).ToUpper() <> ".BAK" Then
                            strCheminFichierFamille23Actif = False
                            Exit For
                        End If
                    Next

                    If Not strCheminFichierFamille23Actif Then
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsLancer, True)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel, True)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsImprimerFichier, True)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier, True)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsSupprimerLeFichier, True)
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsLancer, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsImprimerFichier, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier, False)
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsSupprimerLeFichier, False)
                    End If

                Else
                    ' With no usable file, launch is disabled only when SENS_TRANSFERT is "A", and
                    ' all file actions are disabled.
                    If CStr(gvFrame2TransmissionOperations.GetFocusedRowCellValue("SENS_TRANSFERT")) = "A" Then
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsLancer, False)
                    Else
                        ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsLancer, True)
                    End If
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsImprimerFichier, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionOperationsSupprimerLeFichier, False)
                End If

            Case ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                ' Detail preview in the transmission log needs a non-negative focused row handle
                ' and a non-empty FICHIER_ACTION in the LOG table. That row is looked up by
                ' ID_ACTION equal to gintIdElementSelectionne, which is concatenated into the
                ' filter text.
                If gvFrame2TransmissionJournalTeletransmission.FocusedRowHandle >= 0 AndAlso Not IsEmpty(RecupererDonneeChamp(ListeBDD.LOG, "LOG", "FICHIER_ACTION", "ID_ACTION=" & gintIdElementSelectionne, "", Nothing), True) Then
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpressionDetail, True)
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpressionDetail, False)
                End If

            Case ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                ' Core SEPA mandate management: the migration-letter preview needs a focused data
                ' row.
                If gvFrame2SDDGestionDesMandats IsNot Nothing AndAlso gvFrame2SDDGestionDesMandats.GetFocusedDataRow IsNot Nothing Then
                    ToolbarActiverBouton(Toolbar1.bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigration, True)
                Else
                    ToolbarActiverBouton(Toolbar1.bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigration, False)
                End If
                ' The update-letter preview needs an old creditor ICS or name. Convert.ToString
                ' turns DBNull into an empty string, so null and blank values both count as
                ' absent.
                If gvFrame2SDDGestionDesMandats IsNot Nothing AndAlso (Trim(Convert.ToString(gvFrame2SDDGestionDesMandats.GetFocusedRowCellValue("OLD_CREDITOR_ICS"))) <> "" OrElse
                    Trim(Convert.ToString(gvFrame2SDDGestionDesMandats.GetFocusedRowCellValue("OLD_CREDITOR_NAME"))) <> "") Then
                    ToolbarActiverBouton(Toolbar1.bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat, True)
                Else
                    ToolbarActiverBouton(Toolbar1.bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat, False)
                End If
            Case ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                ' B2B mandates apply the same old-creditor test and drive the same update-letter
                ' button as core mandates, without first testing the grid variable.
                If Trim(Convert.ToString(gvFrame2SDD_B2BGestionDesMandats.GetFocusedRowCellValue("OLD_CREDITOR_ICS"))) <> "" OrElse
                    Trim(Convert.ToString(gvFrame2SDD_B2BGestionDesMandats.GetFocusedRowCellValue("OLD_CREDITOR_NAME"))) <> "" Then
                    ToolbarActiverBouton(Toolbar1.bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat, True)
                Else
                    ToolbarActiverBouton(Toolbar1.bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat, False)
                End If

            Case ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                ' Balancing transfers: modify and delete need both a selection and a non-negative
                ' focused row handle, since a negative handle means no data row is focused.
                If gvFrame2TresorerieVirementsEquilibrage.SelectedRowsCount = 0 OrElse gvFrame2TresorerieVirementsEquilibrage.FocusedRowHandle < 0 Then
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieVirementsEquilibrageModifier, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieVirementsEquilibrageSupprimer, False)
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieVirementsEquilibrageModifier, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieVirementsEquilibrageSupprimer, True)
                End If

            Case ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE
                ' The same two conditions govern cancelling and previewing in the
                ' balancing-transfer history.
                If gvFrame2TresorerieHistoriqueVirementEquilibrage.SelectedRowsCount = 0 OrElse gvFrame2TresorerieHistoriqueVirementEquilibrage.FocusedRowHandle < 0 Then
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageAnnuler, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageApercu, False)
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageAnnuler, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageApercu, True)
                End If

            Case ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                If gvFrame2TresorerieHistoriquePlacement.RowCount = 0 Then
                    ToolbarActiverBoutons(False)
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieHistoriquePlacementExcedentSupprimer, gblnProfilEnCoursAdministrateur)
                End If

            Case ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                Dim objFicEnvoi As ParapheurValideur.ClassParapheurValideur
                ' Files awaiting signature: signing is allowed only when isFichierAutorise accepts
                ' the content of the file at the focused CHEMIN_COMPLET.
                objFicEnvoi = ContenuFichier.GetAvailableObjParapheurValideur(gvFrame2ParapheurFichiersEnAttente.GetFocusedRowCellValue("CHEMIN_COMPLET"))
                If Not isFichierAutorise(objFicEnvoi.Contenu_Fichier, Nothing) Then
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteSigner, False)
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurFichiersEnAttenteSigner, True)
                End If

            Case ModuleParapheur.PARAPH_HISTORIQUE
                ' Signature history: the ticket button is enabled only when the LOG table's
                ' CODE_ACTION for the focused ID_ACTION reads "6". The ID is concatenated into the
                ' filter text.
                Dim strCodeAction As String = CStr(RecupererDonneeChamp(ListeBDD.LOG, "Log", "CODE_ACTION", "ID_ACTION = " & gvFrame2ParapheurHistorique.GetFocusedDataRow()("ID_ACTION").ToString, "", Nothing))
                If strCodeAction = "6" Then
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurHistoriqueTicketSignature, True)
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilParapheurHistoriqueTicketSignature, False)
                End If


            Case ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                ' Account groups: creating a group is always possible, while selecting accounts
                ' and deleting a group need a focused row.
                ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteNouveau, True)
                If gvFrame2TresorerieGroupeCompte.FocusedRowHandle < 0 Then
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteSelectionComptes, False)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteSupprimerGroupe, False)
                Else
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteSelectionComptes, True)
                    ToolbarActiverBouton(Toolbar1.bbiBarreDOutilTresorerieGroupeDeCompteSupprimerGroupe, True)
                End If


            Case Else

        End Select
    End Sub


End Module
