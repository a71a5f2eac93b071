Imports DevExpress.XtraBars
Imports TurboDLL
Imports TurboDLL.AccesModules

Partial Module Toolbar1

#Region "Clic sur la barre d'outils"

    ''' <summary>
    ''' Actions of the toolbar items, as their names end (bbi/bsi/bci + "BarreDOutil" + screen +
    ''' action). The longest one an item's name ends with is its action; every name holding
    ''' "Supprimer" is a deletion, whatever follows.
    ''' </summary>
    Private ReadOnly strActionsBarreDOutil As String() = {
        "Nouveau", "NouveauGroupe", "NouveauDAT", "NouveauSICAV", "AjouterEcrPrev", "CreationRegle",
        "AjouterAuGroupe", "AjouterUnBeneficiaireAuGroupe", "AjouterLeBeneficiaireAuGroupe", "AjouterLeDestinataireAuGroupe",
        "Effet", "Prelevement", "Virement", "Eurovirement", "Europrelevement", "NouvelleDemandeReglement",
        "Modifier", "ModifierLeGroupe", "ModifierLeBeneficiaireDuGoupe", "ModifierLeDestinataireDuGoupe", "SelectionComptes",
        "MiseAJourMontants", "PreparerRemise", "CreerRemise", "Corriger", "Rechercher", "Aide",
        "ApercuAvantImpression", "ApercuAvantImpresssion", "ApercuAvantImpressionTout", "ApercuAvantImpressionElementSelectionne",
        "ApercuDeTousLesReleves", "ApercuDuReleveSelectionne", "ApercuAvantImpressionDetail",
        "Imprimer", "ImprimerTout", "ImprimerElementSelectionne",
        "CopierVers", "Graphique", "Echeancier", "Rapprochement", "VirEqui", "PlacementExce", "ValidationRapprochement", "Validation", "PropositionParDefaut",
        "PersoLettreMigration", "PersoLettreNotification", "TicketSignature", "RepresenterDRE", "RecevoirRetoursSEPAmail", "AjouterUnePieceJointe",
        "ApercuRIBEmetteur", "ApercuAvantImpressionFr", "ApercuAvantImpressionEN", "ApercuAvantImpressionES", "ApercuAvantImpressionDE", "ApercuAvantImpressionIT",
        "ApercuAvantImpressionLettreMigrationTout", "ApercuAvantImpressionLettreMigrationElementSelectionne",
        "ApercuAvantImpressionLettreMAJMandatTout", "ApercuAvantImpressionLettreMAJMandatElementSelectionne"}

    ''' <summary>
    ''' The shared click of the toolbar: BarManagerMainform.ItemClick hands it the clicks of
    ''' barBarreDOutil, and the Paramétrage menu items of the treasury, the Suite Mobile and the
    ''' signature workflow come here too. Each item reaches the routine of its action, which works
    ''' on the selected module and node (gstrModuleSelectionne, gstrNoeudSelectionne); a few items
    ''' are known by their whole name. An item whose action has no routine does nothing.
    ''' </summary>
    Public Sub barBarreDOutil_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        If e Is Nothing OrElse e.Item Is Nothing OrElse String.IsNullOrEmpty(e.Item.Name) Then Exit Sub
        Dim strNom As String = e.Item.Name

        ' Menu Paramétrage
        Select Case strNom
            Case NameOf(Mainform.bbiParametrageTresorerieParamRappro)
                Using frm As New FormConsultationReglesRapprochement
                    frm.ShowDialog()
                End Using
                Exit Sub
            Case NameOf(Mainform.bbiParametrageTresorerieParamOPCVM)
                Using frm As New FormParametrageOPCVM(-1)
                    frm.ShowDialog()
                End Using
                Exit Sub
            Case NameOf(Mainform.bbiParametrageSmartphones)
                Using frm As New FormGestionSmartphone
                    frm.ShowDialog()
                End Using
                Exit Sub
            Case NameOf(Mainform.bbiParametrageParapheur)
                Using frm As New FormAccueilParamParapheur
                    frm.ShowDialog()
                End Using
                Exit Sub
        End Select

        If strNom.Length <= 14 OrElse strNom.Substring(3, 11) <> "BarreDOutil" Then Exit Sub

        ' Les boutons connus par leur nom
        Select Case strNom
            Case NameOf(bbiBarreDOutilPageDeDemarrageSauvegardeRestauration)
                SuiteEntreprise.Menu.bbiMainMenuUtilitairesSauvegardeEtRestauration_ItemClick(sender, e)
            Case NameOf(bbiBarreDOutilPageDeDemarrageImportationExportation)
                SuiteEntreprise.Menu.bbiMainMenuUtilitairesImportationsEtExportations_ItemClick(sender, e)
            Case NameOf(bbiBarreDOutilPageDeDemarrageTurboUpdate)
                SuiteEntreprise.Menu.bbiMainMenuUtilitairesTurboUpdate_ItemClick(sender, e)
            Case NameOf(bbiBarreDOutilPageDeDemarrageParametrageGeneral)
                SuiteEntreprise.Menu.bbiMainMenuParametragesParametrageGeneral_ItemClick(sender, e)
            Case NameOf(bbiBarreDOutilReleveRelevesExport)
                ToolbarExportReleves()
            Case NameOf(bbiBarreDOutilEurovirementHistoriqueExport), NameOf(bbiBarreDOutilEuroprelevementHistoriqueExport),
                 NameOf(bbiBarreDOutilVirementHistoriqueExport), NameOf(bbiBarreDOutilPrelevementHistoriqueExport),
                 NameOf(bbiBarreDOutilPortefeuilleHistoriqueExport), NameOf(bbiBarreDOutilVirementInternationalHistoriqueExport)
                ' The history's export of the module and node selected (ExportIntegre).
                ExportIntegre.ExporterHistorique()
            Case NameOf(bbiBarreDOutilReleveFichiersAIntegrerIntegrer)
                ' As the grid's menu: a file of TYPE_FICHIER "2" holds accounting entries.
                If DataGrid1.gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("TYPE_FICHIER") IsNot Nothing AndAlso
                   DataGrid1.gvFrame2ReleveFichiersAIntegrer.GetFocusedRowCellValue("TYPE_FICHIER").ToString() = "2" Then
                    ToolbarIntegrerFichierEcritureComptable()
                Else
                    ToolbarIntegrer()
                End If
            Case NameOf(bbiBarreDOutilReleveInformationsComplementairesIntegration), NameOf(bbiBarreDOutilSMRInformationsComplementairesIntegration)
                ' The focused file of the complementary information, by its type (SEPA returns, currency rates...).
                If DataGrid1.DatagridRecupererView.GetFocusedDataRow() IsNot Nothing Then
                    Releves.IntegrerFichierInfoComplementaire(ReleveRecupererFichierSelectionne(True), strNom = NameOf(bbiBarreDOutilSMRInformationsComplementairesIntegration))
                End If
            Case NameOf(bbiBarreDOutilReleveFichiersAIntegrerConnexionBanque)
                ' Le scénario de relevés ([RELEVES] RelScenario)
                Transmission.TransmissionEnvoyerScenario(True)
            Case NameOf(bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier)
                Transmission.TransmissionEnvoyerRemise(Transmission.TransmissionRecupererFichierDeRemiseSelectionne(True))
            Case NameOf(bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers)
                Transmission.TransmissionEnvoyerToutesRemises()
            Case NameOf(bbiBarreDOutilTransmissionOperationsLancer)
                Transmission.TransmissionEnvoyerRemise(Nothing, General.gintIdElementSelectionne)
            Case NameOf(bbiBarreDOutilTransmissionScenariosLancer)
                Transmission.TransmissionEnvoyerScenario(False)
            Case NameOf(bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire)
                Transmission.TransmissionGenererMailAlerte()
            Case NameOf(bbiBarreDOutilParapheurFichiersEnAttenteSigner)
                Transmission.TransmissionSignerFichierDeRemise()
            Case NameOf(bbiBarreDOutilParapheurFichiersEnAttenteToutSigner)
                Transmission.TransmissionSignerToutFichierDeRemise()
            Case NameOf(bbiBarreDOutilReleveTableauDeTresorerieDetail)
                ' The detailed table of the selected account, as the grid's double-click.
                Recherche.RechercheDetailREL_TABLEAU_DE_TRESORERIE()
            Case NameOf(bbiBarreDOutilReleveTableauDeTresorerieConsolider), NameOf(bbiBarreDOutilReleveTableauDeTresorerieConsoliderAnnuler)
                ' The consolidation's items shown and the table searched again with consolidation
                ' (the accounts' rows clicked then add up), or back to the table.
                Dim blnConsolider As Boolean = strNom = NameOf(bbiBarreDOutilReleveTableauDeTresorerieConsolider)
                ToolbarModifierToolbar(blnConsolider)
                Recherche.RechercheMAJPanelRecherche(False, Nothing, blnConsolider)
            Case NameOf(bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutSelectionner), NameOf(bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutDeselectionner)
                DataGrid1.DataGridToutSelectionner(strNom = NameOf(bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutSelectionner))
                DataGrid1.DatagridConsolidationDesSoldes()
            Case NameOf(bbiBarreDOutilTresorerieRapprochementParametrage)
                Using frm As New FormConsultationReglesRapprochement
                    frm.ShowDialog()
                End Using
            Case NameOf(bbiBarreDOutilTresoreriePlacementExcedentParametrage)
                ' The settings of the focused placement's group.
                Using frm As New FormParametrageOPCVM(Trésorerie.GroupePlacementSelectionne())
                    frm.ShowDialog()
                End Using
            Case NameOf(bbiBarreDOutilTresorerieHistoriquePlacementExcedentLettre)
                Trésorerie.ImpressionLettreHistoriqueCourant()
            Case NameOf(bbiBarreDOutilReleveTableauDeTresorerieQuotas)
                ' The treasury table's other reports (Impression's special states of the table).
                Impression.ImpressionApercu(False, "Quotas")
            Case NameOf(bbiBarreDOutilReleveTableauDeTresorerieEvolution), NameOf(bbiBarreDOutilReleveTableauDeTresorerieConsoliderEvolution)
                Impression.ImpressionApercu(False, "EvolutionSoldes")
            Case NameOf(bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParBanque)
                Impression.ImpressionApercu(False, "SITUATION BANQUE")
            Case NameOf(bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParSociete)
                Impression.ImpressionApercu(False, "SITUATION SOCIETE")
            Case NameOf(bbiBarreDOutilTresorerieHistoriquePlacementExcedentReporting)
                ' The charts of the placements' history (outstanding and evolution of the funds, deposits).
                Using frm As New FormReporting
                    frm.ShowDialog()
                End Using
            Case Else
                ToolbarExecuterAction(strNom, ToolbarActionDuBouton(strNom.Substring(14)), sender, e)
        End Select
    End Sub

    ''' <summary>The action an item's name ends with ("" when none of the known ones).</summary>
    Private Function ToolbarActionDuBouton(ByVal strEcranEtAction As String) As String
        Dim intSupprimer As Integer = strEcranEtAction.IndexOf("Supprimer")
        If intSupprimer >= 0 Then Return strEcranEtAction.Substring(intSupprimer)
        Dim strAction As String = ""
        For Each strConnue As String In strActionsBarreDOutil
            If strEcranEtAction.EndsWith(strConnue) AndAlso strConnue.Length > strAction.Length Then strAction = strConnue
        Next
        Return strAction
    End Function

    ''' <summary>
    ''' Runs the routine of an action on the selected node. The flag the routines call
    ''' blnCasParticulier follows the item: a new group, an operation made from the selected
    ''' client or beneficiary, the group itself rather than its member, the account rather than the
    ''' beneficiary, the remittance detail rather than its file, the file rather than the operation.
    ''' </summary>
    Private Sub ToolbarExecuterAction(ByVal strNom As String, ByVal strAction As String, ByVal sender As Object, ByVal e As ItemClickEventArgs)
        If strAction.StartsWith("Supprimer") Then
            Dim blnCasParticulier As Boolean = strAction = "SupprimerLeGroupe" OrElse strAction.StartsWith("SupprimerCompte") OrElse
                                               strAction = "SupprimerRemise" OrElse strAction = "SupprimerLeFichier"
            ToolbarSupprimer(Nothing, blnCasParticulier, strNom)
            Exit Sub
        End If

        Select Case strAction
            Case "Nouveau", "NouveauDAT", "NouveauSICAV"
                ' The surplus placements tell the SICAV from the term deposit by the item's name.
                ToolbarCreer(Nothing, False, strNom)
            Case "AjouterEcrPrev", "CreationRegle", "AjouterAuGroupe", "AjouterUnBeneficiaireAuGroupe", "AjouterLeBeneficiaireAuGroupe", "AjouterLeDestinataireAuGroupe"
                ToolbarCreer()
            Case "NouveauGroupe", "Effet", "Prelevement", "Virement", "Eurovirement", "Europrelevement", "NouvelleDemandeReglement"
                ToolbarCreer(General.gstrNoeudSelectionne, True)
            Case "Modifier", "SelectionComptes"
                ToolbarModifier()
            Case "ModifierLeGroupe"
                ToolbarModifier(Nothing, True)
            Case "ModifierLeBeneficiaireDuGoupe", "ModifierLeDestinataireDuGoupe"
                ' In a group of beneficiaries the member is the ordinary case; in the grouped
                ' operations of a remittance, the ordinary case edits the amount.
                ToolbarModifier(Nothing, Not strNom.Contains("GroupesDe"))
            Case "MiseAJourMontants"
                ' The groups of beneficiaries or recipients change their standing amounts in
                ' FormMAJMontants; the grouped operations save the amounts edited in their grid.
                If strNom.Contains("GroupesDe") Then
                    Using frm As New FormMAJMontants
                        frm.ShowDialog()
                    End Using
                Else
                    General.GeneralMAJMontants()
                End If
            Case "PreparerRemise", "CreerRemise"
                ToolbarCreerRemise()
            Case "Corriger"
                ToolbarCorriger()
            Case "Rechercher"
                MajBoutonRecherche()
                General.AffichagePanelRecherche()
            Case "Aide"
                SuiteEntreprise.Menu.bbiMainMenuAideAppelDeLAide_ItemClick(sender, e)
            Case "ApercuAvantImpression", "ApercuAvantImpresssion", "ApercuAvantImpressionTout", "ApercuDeTousLesReleves"
                Impression.ImpressionApercu(False)
            Case "ApercuAvantImpressionElementSelectionne", "ApercuDuReleveSelectionne", "ApercuAvantImpressionDetail"
                Impression.ImpressionApercu(True)
            Case "ApercuAvantImpressionFr", "ApercuAvantImpressionEN", "ApercuAvantImpressionES", "ApercuAvantImpressionDE", "ApercuAvantImpressionIT"
                ' The mandate form of the selected mandate, in the language the item's last two letters name.
                Impression.ImpressionApercu(True, "MANDAT_" & strAction.Substring(strAction.Length - 2).ToUpperInvariant())
            Case "ApercuAvantImpressionLettreMigrationTout", "ApercuAvantImpressionLettreMigrationElementSelectionne"
                ' The migration letter of the selected mandate, or merged for all of them.
                Impression.ImpressionApercu(strAction.EndsWith("ElementSelectionne"), "MIGRATION")
            Case "ApercuAvantImpressionLettreMAJMandatTout", "ApercuAvantImpressionLettreMAJMandatElementSelectionne"
                ' The letter telling the debtors of their mandates' amendments.
                Impression.ImpressionApercu(strAction.EndsWith("ElementSelectionne"), "MAJMANDAT")
            Case "ApercuRIBEmetteur"
                ' The RIB of the selected account of the company (XR_SOC_RIB).
                Impression.ImpressionApercu(True, "RIBEMETTEUR")
            Case "Imprimer", "ImprimerTout"
                Impression.ImpressionDirecte(False)
            Case "ImprimerElementSelectionne"
                Impression.ImpressionDirecte(True)
            Case "CopierVers"
                Using frm As New FormTransfert
                    frm.ShowDialog()
                End Using
            Case "Graphique"
                Using frm As New FormGraphique
                    frm.ShowDialog()
                End Using
            Case "Echeancier"
                Impression.ImpressionApercu(False, "EcheancierDestGroupe", Nothing, Nothing, Nothing)
            Case "Rapprochement"
                General.CinematiqueTresorerie(General.EtapeTresorerie.Rapprochement)
            Case "VirEqui"
                General.CinematiqueTresorerie(General.EtapeTresorerie.VirementEquilibrage)
            Case "PlacementExce"
                General.CinematiqueTresorerie(General.EtapeTresorerie.PlacementOPCVM)
            Case "ValidationRapprochement"
                Trésorerie.ValidationRapprochement()
            Case "Validation", "PropositionParDefaut"
                ' The balancing transfers or the surplus placements validated, then (as for the
                ' proposal by default) the proposals made again on the balances their entries give.
                If strAction = "Validation" AndAlso If(General.gstrNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT,
                                                       Trésorerie.ValidationPlacementExcedent(), Trésorerie.ValidationVirementsEquilibrage()) = 0 Then Exit Select
                If Releve.ReleveGenerationNecessaire() Then
                    Using frm As New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False)
                        frm.ShowDialog()
                    End Using
                End If
                DataGrid1.DatagridRemplirRafraichirDatagrid(Nothing)
            Case "PersoLettreMigration"
                DebitDirect.ModificationLettreMigration()
            Case "PersoLettreNotification"
                DebitDirect.ModificationLettreNotification()
            Case "TicketSignature"
                ' The history's ticket is its focused signature's; the send box's, its focused file's.
                If General.gstrNoeudSelectionne = ListeModule.ModuleParapheur.PARAPH_HISTORIQUE Then
                    Impression.CreerReportDocumentPARAPH_TICKET_SIGNATURE()
                Else
                    Transmission.TransmissionGenererTicketSignature()
                End If
            Case "RepresenterDRE"
                If General.gintIdElementSelectionne <> -1 Then SEPAmailModule.SMRRepresenterLesDRE()
            Case "RecevoirRetoursSEPAmail"
                ' The SEPAmail returns of the profile's folder integrated (as Informations
                ' complémentaires does on its own when set so), then the node's search run again.
                Using frm As New FormAttenteUtilisateur("725", False, False)
                    frm.ShowDialog()
                End Using
                Recherche.RechercheMAJPanelRecherche()
            Case "AjouterUnePieceJointe"
                General.gfrmMainForm.tsmiGCFrame2AjoutPieceJointe_Click(sender, EventArgs.Empty)
        End Select
    End Sub

#End Region

End Module
