' Drives the main form's navigation bars. It handles the company pane's collapse state, decides
' which module groups and links are visible, and reacts when the user changes group or link.
' NavBarControl_nbcModulesFrame1_RenseignerTAG writes module and node codes into the controls' Tag
' properties, and the other procedures identify groups and links mostly through those tags.
' Activating a group recomputes visibility and saves state for the module being left. It then
' checks that the new module may open, reactivating the previous group if not, hands off to the
' link handler and runs the module's startup processing. The link handler keeps
' gstrNoeudSelectionne and the per-node splitter positions in step, picks the company shown, then
' dispatches on module and node to build the frames, panels and search, with state passed through
' globals, gfrmMainForm flags and My.Settings.
Imports System.IO
Imports DevExpress.XtraLayout.Utils
Imports DevExpress.XtraNavBar
Imports TurboDLL
Imports TurboDLL.AccesModules
Imports DevExpress.XtraEditors

''' <summary>
''' The procedures here act on controls of gfrmMainForm and on shared globals. The private view
''' declared below is the only state this module keeps itself.
''' </summary>
Module mNavBarControl
    ' The view of the selected account's information, dropped when the transmission module is chosen.
    Private GDataView_Info_Compte As DataView

    ''' <summary>
    ''' Ties the module bar's pane state to the company bar's. Collapsing the company bar also
    ''' collapses the module bar and narrows the splitter to a fixed width. Expanding it restores
    ''' the width saved at the last collapse and expands the module bar again.
    ''' </summary>
    Public Sub NavBarControl_nbcSocieteFrame1_NavPaneStateChanged(ByVal sender As Object, ByVal e As System.EventArgs)

        ' Every line below dereferences gfrmMainForm, so the handler does nothing until the main
        ' form has been assigned.
        If IsNothing(gfrmMainForm) Then Exit Sub

        If gfrmMainForm.nbcSocieteFrame1.OptionsNavPane.NavPaneState = NavPaneState.Collapsed Then
            ' The current width must be saved before it is overwritten with 42. With the two lines
            ' swapped, the setting would hold 42 and the expand branch would "restore" the narrow
            ' width.
            My.Settings.Splitter2Position = gfrmMainForm.SplitContainerControl1.SplitterPosition
            gfrmMainForm.SplitContainerControl1.SplitterPosition = 42
            gfrmMainForm.nbcModulesFrame1.OptionsNavPane.NavPaneState = NavPaneState.Collapsed
        Else
            ' Restores whatever the last collapse stored. If no collapse has been recorded yet,
            ' this is the value My.Settings holds by default.
            gfrmMainForm.SplitContainerControl1.SplitterPosition = My.Settings.Splitter2Position
            gfrmMainForm.nbcModulesFrame1.OptionsNavPane.NavPaneState = NavPaneState.Expanded
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the visibility of the module groups and of a set of item links. The inputs are
    ''' the licence flags (NumeroSerie), the current profile's rights (Profil and the profile XML)
    ''' and a few global switches. It runs at the start of every group activation, so a change in
    ''' rights appears at the next group switch. Later assignments in this procedure override
    ''' earlier ones for the same control.
    ''' </summary>
    Public Sub NavBarControlMajGroupEtLink()

        ' When the media setting equals 2, the four transmission links (servers, operations,
        ' scenarios, action journal) are hidden. The action-journal link is assigned again in the
        ' history block at the end of this procedure, and that later assignment decides its final
        ' state.
        If gintMediaUtilise = 2 Then
            gfrmMainForm.nbi_TransServeurs.Visible = False
            gfrmMainForm.nbi_TransOperations.Visible = False
            gfrmMainForm.nbi_TransScenario.Visible = False
            gfrmMainForm.nbi_TransJournalAction.Visible = False
        Else
            gfrmMainForm.nbi_TransServeurs.Visible = True
            gfrmMainForm.nbi_TransOperations.Visible = True
            gfrmMainForm.nbi_TransScenario.Visible = True
            gfrmMainForm.nbi_TransJournalAction.Visible = True
        End If

        ' Gestion des droits pour les relevés de LCR 
        If AccesModules.AccesModule.NumeroSerie.ReleveLCR Then
            gfrmMainForm.nbi_RelRepLcrAPayer.Visible = True
        Else
            ' Both conditions of the If above must hold: the portfolio licence and the rating
            ' switch equal to 1. The whole portfolio group can still be hidden by the profile
            ' check that follows.
            gfrmMainForm.nbi_RelRepLcrAPayer.Visible = False
        End If

        ' Gestion des droits pour le module "gestion des risques clients" 
        If AccesModules.AccesModule.NumeroSerie.Portefeuille _
            AndAlso (gintActiverCofaceRating = 1) Then
            gfrmMainForm.nbi_PortGestionRisqueClient.Visible = True
        Else
            gfrmMainForm.nbi_PortGestionRisqueClient.Visible = False
        End If


        ' Each group below follows the same rule. It is hidden when the licence lacks the module;
        ' otherwise it is hidden only when profile management is on and the profile denies the
        ' module. Example: transfers licensed, profile management on, Profil.Virement False →
        ' nbgVIR hidden. The same profile with profile management off → nbgVIR shown, because the
        ' profile flag is ignored.
        If AccesModules.AccesModule.NumeroSerie.Portefeuille = False Then
            gfrmMainForm.nbgPORT.Visible = False
        Else
            If AccesModules.AccesModule.Profil.Portefeuille = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgPORT.Visible = False
            Else
                gfrmMainForm.nbgPORT.Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.Virement = False Then
            gfrmMainForm.nbgVIR.Visible = False
        Else
            If AccesModules.AccesModule.Profil.Virement = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgVIR.Visible = False
            Else
                gfrmMainForm.nbgVIR.Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.VirementEuropeen = False Then
            gfrmMainForm.nbgVIREUR.Visible = False
        Else
            If AccesModules.AccesModule.Profil.VirementEuropeen = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgVIREUR.Visible = False
            Else
                gfrmMainForm.nbgVIREUR.Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.Prelevement = False Then
            gfrmMainForm.nbgPREL.Visible = False
        Else
            If AccesModules.AccesModule.Profil.Prelevement = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgPREL.Visible = False
            Else
                gfrmMainForm.nbgPREL.Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPACreditTransfert = False Then
            gfrmMainForm.nbgSCT.Visible = False
        Else

            If AccesModules.AccesModule.Profil.SEPACreditTransfert = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgSCT.Visible = False
            Else
                gfrmMainForm.nbgSCT.Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPAmailRUBIS = False Then
            gfrmMainForm.nbgSMR.Visible = False
        Else
            If AccesModules.AccesModule.Profil.SEPAmailRUBIS = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgSMR.Visible = False
            Else
                gfrmMainForm.nbgSMR.Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirect = False Then
            gfrmMainForm.nbgSDD.Visible = False
        Else
            If AccesModules.AccesModule.Profil.SEPADebitDirect = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgSDD.Visible = False
            Else
                gfrmMainForm.nbgSDD.Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.SEPADebitDirectB2b = False Then
            gfrmMainForm.nbgSDD_B2B.Visible = False
        Else
            If AccesModules.AccesModule.Profil.SEPADebitDirectB2b = False And TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgSDD_B2B.Visible = False
            Else
                gfrmMainForm.nbgSDD_B2B.Visible = True
            End If

        End If

        If AccesModules.AccesModule.NumeroSerie.Releve = False Then
            gfrmMainForm.nbgREL.Visible = False
        Else
            If AccesModules.AccesModule.Profil.Releve = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgREL.Visible = False
            Else
                gfrmMainForm.nbgREL.Visible = True
            End If
        End If

        If AccesModules.AccesModule.NumeroSerie.Transmission = False Then
            gfrmMainForm.nbgTRANS.Visible = False
        Else
            If AccesModules.AccesModule.Profil.Transmission = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgTRANS.Visible = False
            Else
                gfrmMainForm.nbgTRANS.Visible = True
            End If
        End If

        ' The signature group needs all three of these: the licence, ParapheurValideur granting
        ' the current profile the "S" right, and the feature being switched on. Unlike the other
        ' groups, neither a Profil flag nor the profile-management switch is tested here.
        If AccesModules.AccesModule.NumeroSerie.Parapheur = True Then
            If ParapheurValideur.Parapheur_fct_droits_profil_en_cours("S") Then
                If ParapheurValideur.Parapheur_fct_Parapheur_Active = True Then
                    gfrmMainForm.nbgPARAPH.Visible = True
                Else
                    gfrmMainForm.nbgPARAPH.Visible = False
                End If
            Else
                gfrmMainForm.nbgPARAPH.Visible = False
            End If
        Else
            gfrmMainForm.nbgPARAPH.Visible = False
        End If

        ' The company group is hidden in two cases, both only when profile management is on.
        ' Either the profile lacks the Societe right, or the user is not an administrator while
        ' gblnAccesParametrageAdmin is set. No licence flag is checked for this group.
        If (AccesModules.AccesModule.Profil.Societe = False And TurboDLL.General.gblnGestionDesProfilsActivee = True) _
            OrElse (TurboDLL.General.gblnGestionDesProfilsActivee AndAlso Not gblnProfilEnCoursAdministrateur _
                    AndAlso gblnAccesParametrageAdmin) Then
            gfrmMainForm.nbgSOC.Visible = False
        Else
            gfrmMainForm.nbgSOC.Visible = True
            ' The free-account link follows the CompteLibre key of section GENERAL in RalreRex.ini
            ' in the application directory. A missing key yields CStr(False), so the link stays
            ' hidden. The link is only updated when the company group itself is shown.
            gfrmMainForm.nbi_SOCComptesLibres.Visible = TurboDLL.General.TransformeCBool(New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini").LireINI("GENERAL", "CompteLibre", CStr(False)))
        End If

        If AccesModules.AccesModule.NumeroSerie.VirementInternational = False Then
            gfrmMainForm.nbgVIRINT.Visible = False
        Else
            If AccesModules.AccesModule.Profil.VirementInternational = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgVIRINT.Visible = False
            Else
                gfrmMainForm.nbgVIRINT.Visible = True
            End If
        End If

        ' This group is gated by the OperationSwift licence flag but by the MT101 profile flag.
        ' Their names differ, unlike the groups above, where licence and profile flags share a
        ' name.
        If AccesModules.AccesModule.NumeroSerie.OperationSwift = False Then
            gfrmMainForm.nbgMT101.Visible = False
        Else

            If AccesModules.AccesModule.Profil.MT101 = False And _
                TurboDLL.General.gblnGestionDesProfilsActivee = True Then
                gfrmMainForm.nbgMT101.Visible = False
            Else
                gfrmMainForm.nbgMT101.Visible = True
            End If
        End If

        ' The statements caption widens when any of the three treasury licences is present. The
        ' treasury links are dispatched inside the statements module by the link handler, so they
        ' appear under this group. Traduire translates the caption.
        If AccesModules.AccesModule.NumeroSerie.Rapprochement OrElse _
            AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage OrElse _
            AccesModules.AccesModule.NumeroSerie.Placement_OPCVM Then
            gfrmMainForm.nbgREL.Caption = Traduire("Relevé - Trésorerie")
        Else
            gfrmMainForm.nbgREL.Caption = Traduire("Relevé")
        End If


        ' Autorisation is the first AUTORISATIONS entry of the current user's profile, located by
        ' RecupIndexProfils from the profile name. It stays Nothing whenever profile management is
        ' off.
        Dim Autorisation As GestionFichierXML.AUTORISATIONS
        If TurboDLL.General.gblnGestionDesProfilsActivee = True Then
            Autorisation = GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).AUTORISATIONSCollection(0)
        Else
            Autorisation = Nothing
        End If

        ' Each treasury link needs its licence flag and, under profile management, the decrypted
        ' right. The OrElse short-circuit is what keeps this working when management is off:
        ' Autorisation is then Nothing, and its fields are never read. Example: Rapprochement
        ' licensed with management off → visible without touching Autorisation.
        gfrmMainForm.nbi_TresoRapprochement.Visible = AccesModules.AccesModule.NumeroSerie.Rapprochement AndAlso (Not gblnGestionDesProfilsActivee OrElse TurboDLL.General.CodeCrypteToBoolean(Autorisation.ACCES_RAPPROCHEMENT))

        ' The account-group link shows when equalisation or investment is licensed and, under
        ' profile management, either of the two matching rights is granted. Example: only
        ' Placement_OPCVM licensed and only ACCES_VIR_EQUI granted → visible, because the licence
        ' side and the rights side are separate OrElse tests.
        gfrmMainForm.nbi_TresoGroupeDeCompte.Visible = (AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage OrElse AccesModules.AccesModule.NumeroSerie.Placement_OPCVM) AndAlso (Not gblnGestionDesProfilsActivee OrElse TurboDLL.General.CodeCrypteToBoolean(Autorisation.ACCES_PLACEMENT) OrElse TurboDLL.General.CodeCrypteToBoolean(Autorisation.ACCES_VIR_EQUI))

        ' The two equalisation links share a single rule, as do the two investment links that
        ' follow. A change to one of a pair usually has to be made to its twin.
        gfrmMainForm.nbi_TresoVirementsEquilibrage.Visible = AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage AndAlso (Not gblnGestionDesProfilsActivee OrElse TurboDLL.General.CodeCrypteToBoolean(Autorisation.ACCES_VIR_EQUI))

        gfrmMainForm.nbi_TresoHistoVirEqui.Visible = AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage AndAlso (Not gblnGestionDesProfilsActivee OrElse TurboDLL.General.CodeCrypteToBoolean(Autorisation.ACCES_VIR_EQUI))

        gfrmMainForm.nbi_TresoPlacementExcedent.Visible = AccesModules.AccesModule.NumeroSerie.Placement_OPCVM AndAlso (Not gblnGestionDesProfilsActivee OrElse TurboDLL.General.CodeCrypteToBoolean(Autorisation.ACCES_PLACEMENT))

        gfrmMainForm.nbi_TresoHistoPlacementExcedent.Visible = AccesModules.AccesModule.NumeroSerie.Placement_OPCVM AndAlso (Not gblnGestionDesProfilsActivee OrElse TurboDLL.General.CodeCrypteToBoolean(Autorisation.ACCES_PLACEMENT))

        ' Per-profile hiding of history and journal links applies only when profile management is
        ' on and a profile name is set. Otherwise the Else branch shows all of them. Each flag is
        ' read from the profile XML, decrypted and compared with "oui"; any other decrypted value
        ' leaves the links visible.
        If gblnGestionDesProfilsActivee AndAlso _
            TurboDLL.General.IsEmpty(gstrNomUtilisateurProfilEnCours) = False Then

            ' A decrypted INTERDIRE_HISTORIQUE of "oui" hides the history link of each payment
            ' group in this list. The statements and transmission history links are not part of
            ' it.
            If TurboDLL.General.DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_HISTORIQUE) = "oui" Then
                gfrmMainForm.nbi_Mt101Historique.Visible = False
                gfrmMainForm.nbi_PortHistorique.Visible = False
                gfrmMainForm.nbi_PrelHistorique.Visible = False
                gfrmMainForm.nbi_SctHistorique.Visible = False
                gfrmMainForm.nbi_SddHistorique.Visible = False
                gfrmMainForm.nbi_VirEurHistorique.Visible = False
                gfrmMainForm.nbi_VirEurHistorique.Visible = False
                gfrmMainForm.nbi_VirHistorique.Visible = False
                gfrmMainForm.nbi_VirIntHistorique.Visible = False
            Else
                gfrmMainForm.nbi_Mt101Historique.Visible = True
                gfrmMainForm.nbi_PortHistorique.Visible = True
                gfrmMainForm.nbi_PrelHistorique.Visible = True
                gfrmMainForm.nbi_SctHistorique.Visible = True
                gfrmMainForm.nbi_SddHistorique.Visible = True
                gfrmMainForm.nbi_VirEurHistorique.Visible = True
                gfrmMainForm.nbi_VirEurHistorique.Visible = True
                gfrmMainForm.nbi_VirHistorique.Visible = True
                gfrmMainForm.nbi_VirIntHistorique.Visible = True
            End If

            'gestion de l'historique des parapheurs
            If DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_JOURNAL_ACTION) = "oui" Then
                gfrmMainForm.nbi_TransJournalAction.Visible = False
                gfrmMainForm.nbi_ParaphHistorique.Visible = False
            Else
                gfrmMainForm.nbi_TransJournalAction.Visible = True
                gfrmMainForm.nbi_ParaphHistorique.Visible = True
            End If
            ' gestion du journal de teletransmission
            If DeCrypter(GestionFichierXML.ConfigXMLSe.PROFILSCollection(GestionFichierXML.ConfigXMLSe.RecupIndexProfils(gstrNomUtilisateurProfilEnCours)).INTERDIRE_JOURNAL_TELETRANSMISSION) = "oui" Then
                gfrmMainForm.nbi_TransJournalTransmission.Visible = False
            Else
                gfrmMainForm.nbi_TransJournalTransmission.Visible = True
            End If

        Else
            ' Nothing restricts history or journals on this path. This branch also sets the
            ' action-journal link visible again, whatever the media test at the top decided.
            gfrmMainForm.nbi_Mt101Historique.Visible = True
            gfrmMainForm.nbi_PortHistorique.Visible = True
            gfrmMainForm.nbi_PrelHistorique.Visible = True
            gfrmMainForm.nbi_SctHistorique.Visible = True
            gfrmMainForm.nbi_SddHistorique.Visible = True
            gfrmMainForm.nbi_VirEurHistorique.Visible = True
            gfrmMainForm.nbi_VirEurHistorique.Visible = True
            gfrmMainForm.nbi_VirHistorique.Visible = True
            gfrmMainForm.nbi_VirIntHistorique.Visible = True

            gfrmMainForm.nbi_TransJournalAction.Visible = True
            gfrmMainForm.nbi_ParaphHistorique.Visible = True
            gfrmMainForm.nbi_TransJournalTransmission.Visible = True

        End If
    End Sub


    ''' <summary>
    ''' Stores each group's module code and each link's node code in its Tag.
    ''' NavBarControl_SelectionnerGroup matches these tags, ActiveGroupChanged reads ActiveGroup.Tag
    ''' into gstrModuleSelectionne, and SelectedLinkChanged reads the link item's Tag into
    ''' gstrNoeudSelectionne. This procedure must therefore run before those handlers rely on the
    ''' tags. Until it does, the tags are empty and no module or node case can match.
    ''' </summary>
    Public Sub NavBarControl_nbcModulesFrame1_RenseignerTAG()

        gfrmMainForm.nbgPORT.Tag = AccesModules.ListeModule.ModulePortefeuille.ValeurModule
        gfrmMainForm.nbi_PortEnAttente.Tag = AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
        gfrmMainForm.nbi_PortClients.Tag = AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS
        gfrmMainForm.nbi_PortGestionRisqueClient.Tag = AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
        gfrmMainForm.nbi_PortEncours.Tag = AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC
        gfrmMainForm.nbi_PortHistorique.Tag = AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE

        gfrmMainForm.nbgVIR.Tag = AccesModules.ListeModule.ModuleVirement.ValeurModule
        gfrmMainForm.nbi_VirEnAttente.Tag = AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
        gfrmMainForm.nbi_VirBenef.Tag = AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES
        gfrmMainForm.nbi_VirGroupesBenef.Tag = AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF
        gfrmMainForm.nbi_VirGroupes.Tag = AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
        gfrmMainForm.nbi_VirEnCours.Tag = AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS
        gfrmMainForm.nbi_VirHistorique.Tag = AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE

        gfrmMainForm.nbgPREL.Tag = AccesModules.ListeModule.ModulePrelevement.ValeurModule
        gfrmMainForm.nbi_PrelEnAttente.Tag = AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
        gfrmMainForm.nbi_PrelDest.Tag = AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES
        gfrmMainForm.nbi_PrelGroupeDest.Tag = AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST
        gfrmMainForm.nbi_PrelGeneAuto.Tag = AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
        gfrmMainForm.nbi_PrelGroupes.Tag = AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
        gfrmMainForm.nbi_PrelEnCours.Tag = AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS
        gfrmMainForm.nbi_PrelHistorique.Tag = AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE

        gfrmMainForm.nbgSCT.Tag = AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
        gfrmMainForm.nbi_SctEnAttente.Tag = AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
        gfrmMainForm.nbi_SctBenef.Tag = AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
        gfrmMainForm.nbi_SctBanques.Tag = AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
        gfrmMainForm.nbi_SctGroupesBenef.Tag = AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
        gfrmMainForm.nbi_SctGroupes.Tag = AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
        gfrmMainForm.nbi_SctEnCours.Tag = AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
        gfrmMainForm.nbi_SctHistorique.Tag = AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE

        gfrmMainForm.nbgSDD.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
        gfrmMainForm.nbi_SddEnAttente.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
        gfrmMainForm.nbi_SddDestinataires.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
        gfrmMainForm.nbi_SddBanques.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_BANQUE
        gfrmMainForm.nbi_SddGroupesDest.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
        gfrmMainForm.nbi_SddGeneAuto.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
        gfrmMainForm.nbi_SddGroupes.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
        gfrmMainForm.nbi_SddEnCours.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
        gfrmMainForm.nbi_SddHistorique.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
        gfrmMainForm.nbi_SddGestionMandats.Tag = AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS

        gfrmMainForm.nbgSDD_B2B.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
        gfrmMainForm.nbi_SddB2bEnAttente.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
        gfrmMainForm.nbi_SddB2bDestinataires.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
        gfrmMainForm.nbi_SddB2bBanques.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
        gfrmMainForm.nbi_SddB2bGroupesDest.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
        gfrmMainForm.nbi_SddB2bGeneAuto.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
        gfrmMainForm.nbi_SddB2bGroupes.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
        gfrmMainForm.nbi_SddB2bEnCours.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
        gfrmMainForm.nbi_SddB2bHistorique.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
        gfrmMainForm.nbi_SddB2bGestionMandats.Tag = AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS

        gfrmMainForm.nbgMT101.Tag = AccesModules.ListeModule.ModuleMT101.ValeurModule
        gfrmMainForm.nbi_Mt101EnAttente.Tag = AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
        gfrmMainForm.nbi_Mt101Benef.Tag = AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES
        gfrmMainForm.nbi_Mt101Banques.Tag = AccesModules.ListeModule.ModuleMT101.MT101_BANQUE
        gfrmMainForm.nbi_PaysDevises.Tag = AccesModules.ListeModule.ModuleMT101.MT101_PAYS_DEVISES
        gfrmMainForm.nbi_Mt101GroupesBenef.Tag = AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF
        gfrmMainForm.nbi_Mt101Groupes.Tag = AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
        gfrmMainForm.nbi_Mt101EnCours.Tag = AccesModules.ListeModule.ModuleMT101.MT101_EN_COURS
        gfrmMainForm.nbi_Mt101Historique.Tag = AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE

        gfrmMainForm.nbgVIREUR.Tag = AccesModules.ListeModule.ModuleVIREUR.ValeurModule
        gfrmMainForm.nbi_VirEurEnAttente.Tag = AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
        gfrmMainForm.nbi_VirEurBenef.Tag = AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
        gfrmMainForm.nbi_VirEurBanques.Tag = AccesModules.ListeModule.ModuleVIREUR.VIREUR_BANQUE
        gfrmMainForm.nbi_VirEurGroupesBenef.Tag = AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
        gfrmMainForm.nbi_VirEurGroupes.Tag = AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
        gfrmMainForm.nbi_VirEurEnCours.Tag = AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS
        gfrmMainForm.nbi_VirEurHistorique.Tag = AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE

        gfrmMainForm.nbgVIRINT.Tag = AccesModules.ListeModule.ModuleVIRINT.ValeurModule
        gfrmMainForm.nbi_VirIntEnAttente.Tag = AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
        gfrmMainForm.nbi_VirIntBenef.Tag = AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
        gfrmMainForm.nbi_VirIntBanques.Tag = AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE
        gfrmMainForm.nbi_VirIntPayesDevises.Tag = AccesModules.ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES
        gfrmMainForm.nbi_VirIntGroupesBenef.Tag = AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
        gfrmMainForm.nbi_VirIntGroupes.Tag = AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
        gfrmMainForm.nbi_VirIntEnCours.Tag = AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS
        gfrmMainForm.nbi_VirIntHistorique.Tag = AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE

        gfrmMainForm.nbgREL.Tag = AccesModules.ListeModule.ModuleReleve.ValeurModule
        gfrmMainForm.nbi_RelFichiersAIntegrer.Tag = AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
        gfrmMainForm.nbi_RelExtraits.Tag = AccesModules.ListeModule.ModuleReleve.REL_RELEVE
        gfrmMainForm.nbi_RelEcritures.Tag = AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
        gfrmMainForm.nbi_RelTabTreso.Tag = AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
        gfrmMainForm.nbi_RelTabTresoDetaille.Tag = AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
        gfrmMainForm.nbi_RelInfoCompl.Tag = AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
        gfrmMainForm.nbi_RelRepLcrAPayer.Tag = AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR

        ' The treasury links receive node codes but no group of their own. SelectedLinkChanged
        ' handles them only inside its statements-module branch, so they are processed only while
        ' that module is the active one.
        gfrmMainForm.nbi_TresoRapprochement.Tag = AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
        gfrmMainForm.nbi_TresoGroupeDeCompte.Tag = AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
        gfrmMainForm.nbi_TresoVirementsEquilibrage.Tag = AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
        gfrmMainForm.nbi_TresoHistoVirEqui.Tag = AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE
        gfrmMainForm.nbi_TresoPlacementExcedent.Tag = AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
        gfrmMainForm.nbi_TresoHistoPlacementExcedent.Tag = AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT

        gfrmMainForm.nbgTRANS.Tag = AccesModules.ListeModule.ModuleTransmission.ValeurModule
        gfrmMainForm.nbi_TransBoiteEnvoi.Tag = AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
        gfrmMainForm.nbi_TransServeurs.Tag = AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR
        gfrmMainForm.nbi_TransOperations.Tag = AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION
        gfrmMainForm.nbi_TransScenario.Tag = AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO
        gfrmMainForm.nbi_TransJournalAction.Tag = AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
        gfrmMainForm.nbi_TransJournalTransmission.Tag = AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION

        gfrmMainForm.nbgSOC.Tag = AccesModules.ListeModule.ModuleSociete.ValeurModule
        gfrmMainForm.nbi_SOCSociete.Tag = AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION
        gfrmMainForm.nbi_SOCComptesBancaires.Tag = AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE
        gfrmMainForm.nbi_SOCComptesDevises.Tag = AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
        gfrmMainForm.nbi_SOCComptesLibres.Tag = AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_LIBRE

        gfrmMainForm.nbgPARAPH.Tag = AccesModules.ListeModule.ModuleParapheur.ValeurModule
        gfrmMainForm.nbi_ParaphFichiersEnAttente.Tag = AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
        gfrmMainForm.nbi_ParaphHistorique.Tag = AccesModules.ListeModule.ModuleParapheur.PARAPH_HISTORIQUE

        gfrmMainForm.nbgSMR.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
        gfrmMainForm.nbi_SmrEnAttente.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
        gfrmMainForm.nbi_SmrDestinataires.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
        gfrmMainForm.nbi_SmrGroupesDeDest.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
        gfrmMainForm.nbi_SmrGenerationAutomatique.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
        gfrmMainForm.nbi_SmrGroupes.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
        gfrmMainForm.nbi_SmrEnCours.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS
        gfrmMainForm.nbi_SmrHistorique.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
        gfrmMainForm.nbi_SmrSuiviFlux.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
        gfrmMainForm.nbi_SmrInfosComplementaires.Tag = AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
    End Sub


    ''' <summary>
    ''' Activates the group whose Tag equals the given code, or selects a link whose item Tag equals
    ''' it. A group match activates the group and returns immediately. A link match only sets that
    ''' group's SelectedLink and leaves the inner loop; the outer scan carries on, so a later group
    ''' with the same tag can still be activated. DirectCast requires every Tag to be a String or
    ''' Nothing, otherwise it throws InvalidCastException.
    ''' </summary>
    Public Sub NavBarControl_SelectionnerGroup(strIndexModuleOuFonctionnalitesPP As String)
        Dim nbi As NavBarGroup
        Dim nbil As NavBarItemLink

        For Each nbi In gfrmMainForm.nbcModulesFrame1.Groups
            If DirectCast(nbi.Tag, String) = strIndexModuleOuFonctionnalitesPP Then
                gfrmMainForm.nbcModulesFrame1.ActiveGroup = nbi
                Exit Sub
            Else
                For Each nbil In nbi.ItemLinks
                    If DirectCast(nbil.Item.Tag, String) = strIndexModuleOuFonctionnalitesPP Then
                        nbi.SelectedLink = nbil
                        Exit For
                    End If
                Next


            End If
        Next
    End Sub


    ''' <summary>
    ''' cette procedure est appelée par l'event "ActiveGroupChanged" lies au groupe de la navbarcontrol
    ''' cette procedure est appelee depuis la procédure "OnStart" ou par la procédure 
    ''' "nbcModulesFrame1_SelectedLinkChanged" lorsque le noeud selectionne correspond à 
    ''' un nouveau groupe
    ''' </summary>

    Public Sub NavBarControl_nbcModulesFrame1_ActiveGroupChanged(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarGroupEventArgs)
        ' Processing order: refresh visibility, leave the old module, check the new one may open
        ' (reverting the group if not), set up the company combo, call the link handler, run the
        ' module's startup processing, then refresh the caption panel. Everything below
        ' dereferences gfrmMainForm.
        If IsNothing(gfrmMainForm) Then Exit Sub

        ' Visibility is recomputed before anything reads the new group, so changes in rights or
        ' licence take effect on this switch.
        NavBarControlMajGroupEtLink()

        ' Skipped while gstrModuleSelectionne is Nothing, that is, before any module has been
        ' chosen. Otherwise the module being left is remembered in gstrAncienModuleSelectionne
        ' before the new one replaces it.
        If IsNothing(gstrModuleSelectionne) = False Then
            gstrAncienModuleSelectionne = gstrModuleSelectionne

            ' Lorsqu'on quitte un module ou un noeud PP, sauvegarder/backuper  les montants saisis manuellement
            If gstrNoeudSelectionne = ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES OrElse _
               gstrNoeudSelectionne = ListeModule.ModuleSEPADebitDirect.SDD_GROUPES OrElse _
               gstrNoeudSelectionne = ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES OrElse _
               gstrNoeudSelectionne = ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES Then

                ' Called while the globals still describe the node being left. The four
                ' grouped-operation nodes in the test above are the only ones whose manually
                ' entered amounts are backed up on a group change.
                DataGrid1.DatagridBackuperMontantsGroupes()

            End If

            ' The new module code comes from the active group's Tag as written by RenseignerTAG.
            ' From here on, gstrModuleSelectionne describes the destination.
            gstrModuleSelectionne = CStr(gfrmMainForm.nbcModulesFrame1.ActiveGroup.Tag)


            ' Saves the outgoing node's splitter position under its code, the same key
            ' SelectedLinkChanged restores from. An empty code or "-1" means no node, so nothing
            ' is stored. The node is then cleared, so SelectedLinkChanged treats whichever link
            ' comes next as a change of node.
            If IsEmpty(gstrNoeudSelectionne) = False AndAlso gstrNoeudSelectionne <> "-1" Then
                My.Settings.Preference.SetSplitterPositions(gstrNoeudSelectionne, gfrmMainForm.SplitContainerControl2.SplitterPosition)
            End If
            gstrNoeudSelectionne = ""
        End If


        ' blnRenvoyerSocietes decides whether the switch is allowed. Statements, transmission,
        ' signature and the start page work across companies, so they skip the company test; when
        ' no module is set the switch is also allowed.
        Dim blnRenvoyerSocietes As Boolean = False
        Dim blnRFTEnCours As Boolean = False
        If IsNothing(gstrModuleSelectionne) = False AndAlso _
            gstrModuleSelectionne <> ListeModule.ModuleReleve.ValeurModule AndAlso _
            gstrModuleSelectionne <> ListeModule.ModuleTransmission.ValeurModule AndAlso _
            gstrModuleSelectionne <> ListeModule.ModuleParapheur.ValeurModule AndAlso _
            gstrModuleSelectionne <> ListeModule.ModulePageDemarrage.ValeurModule Then

            Dim blnRenvoyerCouleursBDO As Boolean = True
            Dim blnRenvoyerChoixAnalytique As Boolean = False
            ' blnRFTEnCours is True only for MT101. It is passed to the company test here and
            ' reused below to set gblnModuleRFTEnCours.
            If gstrModuleSelectionne = ListeModule.ModuleMT101.ValeurModule Then
                blnRFTEnCours = True
            End If
            Dim blnMessageDejaAffiche As Boolean = False
            ' LanceurModuleTestSociete reports whether companies can be offered for this module.
            ' blnMessageDejaAffiche is inspected afterwards so the user is not warned twice.
            blnRenvoyerSocietes = LanceurModuleTestSociete(blnRenvoyerCouleursBDO, False, _
                                    blnRenvoyerChoixAnalytique, blnRFTEnCours, blnMessageDejaAffiche)
            If blnRenvoyerSocietes = False Then
                gfrmMainForm.blnAutoriserClickGroup = False


                ' With profile management on and no company right, the refusal is silent; the If
                ' branch is empty on purpose. Otherwise alert 8501 is shown, unless a message has
                ' already been displayed.
                If gblnGestionDesProfilsActivee = True AndAlso _
                    AccesModules.AccesModule.Profil.Societe = False Then
                ElseIf blnMessageDejaAffiche = False Then
                    Alerte1.AlerteAfficherMessage(8501)
                End If


            Else
                gfrmMainForm.blnAutoriserClickGroup = True
            End If
        Else
            gfrmMainForm.blnAutoriserClickGroup = True
        End If


        ' The switch goes through when it is allowed, when there is no earlier group to return to,
        ' or when guard is set. guard marks the nested call made by the revert branch below.
        If gfrmMainForm.blnAutoriserClickGroup OrElse _
           gfrmMainForm.oldGroup Is Nothing OrElse _
           gfrmMainForm.guard Then

            ' oldGroup records the last accepted group and is where the revert branch sends the
            ' user back.
            gfrmMainForm.oldGroup = e.Group
            gfrmMainForm.pcHeaderFrame2Et3.Appearance.Image = gfrmMainForm.nbcModulesFrame1.ActiveGroup.SmallImage
            gfrmMainForm.lcHeaderFrame2Et3Caption.Text = gfrmMainForm.nbcModulesFrame1.ActiveGroup.Caption

            If IsNothing(gfrmMainForm.nbcModulesFrame1.SelectedLink) = False Then
                gfrmMainForm.lcHeaderFrame2Et3Description.Text = " "
            Else
                gfrmMainForm.lcHeaderFrame2Et3Description.Text = " "
            End If
        Else

            ' Refusal path: the module code is taken back from oldGroup and that group is
            ' reactivated. Setting ActiveGroup can raise this handler again. guard is True during
            ' that nested call so it takes the accept branch instead of reverting again, and it is
            ' cleared straight afterwards. Nothing further runs for the refused group.
            gstrModuleSelectionne = CStr(gfrmMainForm.oldGroup.Tag)
            gfrmMainForm.guard = True
            gfrmMainForm.nbcModulesFrame1.ActiveGroup = gfrmMainForm.oldGroup
            gfrmMainForm.guard = False
            Exit Sub
        End If

        ' Cross-company modules put the company combo in its all-companies mode, and only switch
        ' it when it is not already there. Every other module leaves that mode and refills the
        ' combo with companies.
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePageDemarrage.ValeurModule, _
                 AccesModules.ListeModule.ModuleReleve.ValeurModule, _
                 AccesModules.ListeModule.ModuleTransmission.ValeurModule, _
                 AccesModules.ListeModule.ModuleParapheur.ValeurModule

                If ComboSociete.ComboSocieteComboToutesSocietes = False Then
                    ComboSociete.ComboSocieteToutesSocietes(True)
                End If

            Case Else

                ComboSociete.ComboSocieteToutesSocietes(False)
                ComboSocieteRemplirComboSociete()
        End Select

        ' For the other modules, the link handler is called now, with the group as sender and no
        ' event args. Transmission, signature and statements reach it further down instead,
        ' through their first-link selection.
        If gstrModuleSelectionne <> AccesModules.ListeModule.ModuleTransmission.ValeurModule AndAlso _
        gstrModuleSelectionne <> ListeModule.ModuleParapheur.ValeurModule AndAlso _
        gstrModuleSelectionne <> AccesModules.ListeModule.ModuleReleve.ValeurModule Then

            NavBarControl_nbcModulesFrame1_SelectedLinkChanged(e.Group, Nothing)

        End If

        ' Propager la valeur de blnRFTEnCours afin de differencier les modules de RFT et virement international
        If gstrModuleSelectionne = AccesModules.ListeModule.ModuleMT101.ValeurModule And blnRFTEnCours = True Then
            ' gblnModuleRFTEnCours is written only for MT101 and international transfers (whose
            ' blnRFTEnCours is False). In every other module it keeps its previous value.
            gblnModuleRFTEnCours = True
        ElseIf gstrModuleSelectionne = AccesModules.ListeModule.ModuleVIRINT.ValeurModule And blnRFTEnCours = False Then
            gblnModuleRFTEnCours = False
        End If

        ' Search criteria are reset on every accepted group switch, before module startup
        ' processing runs.
        GeneralReinitialiserRecherche()

        ' Module startup processing. Most payment modules first handle items that have reached
        ' their execution or due date, then purge old history.
        Select Case gstrModuleSelectionne
            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                PortefeuilleEffetArriveEcheance()
                PortefeuillePurgerHistorique()

            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                Virements.VirementsVirArriveExecution()
                Virements.VirementsPurgerHistorique()

            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                VirementsInternationaux.VirementsInternationauxArriveExecution()
                ' The European transfer module runs the international transfers' execution routine
                ' but its own history purge.
                Virements_Europeen.VirementsEuropeensPurgerHistorique()

            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule, _
                 AccesModules.ListeModule.ModuleMT101.ValeurModule
                VirementsInternationaux.VirementsInternationauxArriveExecution()

                VirementsInternationaux.VirementsInternationauxPurgerHistorique()

            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule

                ' On teste s'il faut declencher la generation automatique
                If Prelevements.PrelevementTestGenerationAutomatiqueAuDemarage() And gblnGenerationAutoPrelevement Then
                    gblnFaireGenerationAutoAuDemarrage = True
                Else
                    gblnFaireGenerationAutoAuDemarrage = False
                End If

                ' Declencher le traitement automatique PrelevementsPrelArriveExecution() uniquement si la generation auto n'est pas activee
                ' sinon le process va declencher executerCC 2 fois (une avec un parametre XML a vide, et la deuxieme avec les donnees de la XML generee)
                If gblnFaireGenerationAutoAuDemarrage = False Then
                    Prelevements.PrelevementsPrelArriveExecution()
                    Prelevements.PrelevementsPrelAutoArriveEcheance()
                Else
                    ' Forcage du clic au travers de NavBarControl_nbcModulesFrame1_LinkPressed (NEED #58693)
                    Dim ee As New NavBarLinkEventArgs(gfrmMainForm.nbi_PrelGeneAuto.Links(0))
                    ' LinkPressed is called first, so it stores the link that is selected before
                    ' this change. Only then is the generation link selected, which leads into
                    ' SelectedLinkChanged with the previous link already recorded in My.Settings.
                    NavBarControl_nbcModulesFrame1_LinkPressed(gfrmMainForm.nbcModulesFrame1, ee)
                    gfrmMainForm.nbcModulesFrame1.SelectedLink = gfrmMainForm.nbi_PrelGeneAuto.Links(0)


                End If

                ' The history purge runs in both branches, whether or not automatic generation was
                ' started.
                Prelevements.PrelevementsPurgerHistorique()

            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                CreditTransfert.SCTArriveExecution()

                CreditTransfert.SCTPurgerHistorique()

            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule

                ' The same direct-debit routines run here with False and in the B2B case below
                ' with True. The flag selects which of the two direct-debit modules they act on.
                SDDMigrerParametresConversionExterne(False)

                SDDArriveExecution(False)
                DebitDirect.SDDAutoArriveEcheance(False)

                DebitDirect.SDDPurgerHistorique(False)

                ' The obsolete-mandate check runs only when gblnControleMandatObsolete is set; the
                ' B2B case applies the same condition.
                If gblnControleMandatObsolete = True Then
                    DebitDirect.SDDMandatObsolete(False)
                End If

            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                ' Mise a jour de la liste de modification de coface rating
                Dim grdClientsModifiesCoface As DataTable = Portefeuille.PortefeuilleLancementListeModifClientCR

                ' The modified-clients list goes through MAJListeClientsNonLu. The dialog opens
                ' only if the list is not Nothing and the show-list flag is True. The flag is
                ' cleared after the dialog closes, so it appears once until something sets the
                ' flag again.
                grdClientsModifiesCoface = CofaceRating1.MAJListeClientsNonLu(grdClientsModifiesCoface)

                If Not grdClientsModifiesCoface Is Nothing AndAlso _
                    gblnAfficherListeClientModifCofaceRating = True Then
                    Dim frmModifCoface As New FormModifCoface(grdClientsModifiesCoface)
                    frmModifCoface.ShowDialog()
                    gblnAfficherListeClientModifCofaceRating = False
                End If
                ' Migration des parametres de conversion externe
                DebitDirect.SDDMigrerParametresConversionExterne(True)

                SDDArriveExecution(True)
                DebitDirect.SDDAutoArriveEcheance(True)

                DebitDirect.SDDPurgerHistorique(True)

                If gblnControleMandatObsolete = True Then
                    DebitDirect.SDDMandatObsolete(True)
                End If

            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule

                SEPAmailModule.SMRArriveExecution()
                SEPAmailModule.SMRAutoArriveEcheance()

                SEPAmailModule.SMRPurgerHistorique()

            Case AccesModules.ListeModule.ModuleSociete.ValeurModule


            Case AccesModules.ListeModule.ModulePageDemarrage.ValeurModule

                ' Liberer la société en BDD après le chargement de la page démarrage
                If BaseDeDonnees.TesterBaseOuverte(BaseDeDonnees.ListeBDD.CONNEXION) = True Then
                    ' The start page frees the company this user holds in the connection database,
                    ' but only when that database is open.
                    BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                End If

                Select Case gstrModuleSelectionne
                    Case AccesModules.ListeModule.ModulePageDemarrage.ValeurModule

                        ' The start page's toolbar, panels and search frames are set up, and the
                        ' home page is built, before the profile XML, certificate and IBAN
                        ' maintenance below.
                        Toolbar1.ToolbarModifierToolbar(False)
                        AfficherPanelSelection(False, True)
                        AffichagePanelRecherche(True)
                        SelectionFrame2Et3EtRecherche("sel_" & ListeModule.ModulePageDemarrage.ValeurModule)


                        Accueil.AccueilCreerAccueil()

                        Dim blnSynchroModuleRalreRex As Boolean

                        ' Reads SynchroProfilXML from section GENERAL of RalreRex.ini. A missing
                        ' key gives "False". The same flag is passed to both the check and the
                        ' synchronisation.
                        blnSynchroModuleRalreRex = TurboDLL.General.TransformeCBool(New GestionDesFichiersIni.GestionFichierIni(My.Application.Info.DirectoryPath & "\RalreRex.ini").LireINI("GENERAL", "SynchroProfilXML", CStr(False)))

                        ' Synchronisation runs only when IsProfilXmlSynced returns False.
                        If IsProfilXmlSynced(blnSynchroModuleRalreRex) = False Then
                            SyncProfilXml(blnSynchroModuleRalreRex)
                        End If

                        ' Gestion de la migration du certificat de la banque
                        ' Appel de la fonction avant la gestion des mises a jour pour traiter le cas d'un renouvellement annuel
                        ' du certificat
                        renouvellerCertificatsSiNecessaire()

                        ' The same ini file name as above, located here through
                        ' Application.StartupPath instead of My.Application.Info.DirectoryPath.
                        Dim bpeIniFile As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "RalreRex.ini")

                        Dim dateStartMigration = New DateTime(2017, 11, 20)

                        ' Migration de l'IBAN a faire si l'un des filtres est verifie :
                        ' Filtre1 : une fois passee la date de migration
                        ' Filtre2 : la cle de migration est positionnee dans le fichier ini de l'application
                        If Now > dateStartMigration OrElse GestionDesFichiersIni.LireFichierINI(bpeIniFile, "GENERAL", "MIGRATION_LORBETIA", "NO") = "YES" Then
                            ' Once the fixed start date has passed, the ini key no longer matters
                            ' and this check runs on every start-page activation. Before that date
                            ' it runs only when the key reads exactly "YES"; its default is "NO".
                            ControlerIbanSiNecessaire()
                        End If

                End Select

            Case AccesModules.ListeModule.ModuleTransmission.ValeurModule

                'si le navbarlink est dèjà selectionné, l'evenement "NavBarControl_nbcModulesFrame1_SelectedLinkChanged" (DE nbcModulesFrame1) n'est pas déclenché
                If gfrmMainForm.nbgTRANS.SelectedLink Is gfrmMainForm.nbgTRANS.ItemLinks(0) Then
                    NavBarControl_nbcModulesFrame1_SelectedLinkChanged(e.Group, Nothing)
                Else
                    gfrmMainForm.nbgTRANS.SelectedLink = gfrmMainForm.nbgTRANS.ItemLinks(0)
                End If

                'S'assurer que la Societe n'est pas utilisee pour si on revient sur le module 
                'pour une nouvelle teletransmission
                If BaseDeDonnees.TesterBaseOuverte(BaseDeDonnees.ListeBDD.CONNEXION) = True Then
                    BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                End If

            Case AccesModules.ListeModule.ModuleParapheur.ValeurModule
                ' Signature and statements use the same first-link pattern as transmission. If the
                ' first link is already selected, the link handler is called directly; otherwise
                ' that link is selected and the selection event does the work.
                If gfrmMainForm.nbgPARAPH.SelectedLink Is gfrmMainForm.nbgPARAPH.ItemLinks(0) Then
                    NavBarControl_nbcModulesFrame1_SelectedLinkChanged(e.Group, Nothing)
                Else
                    gfrmMainForm.nbgPARAPH.SelectedLink = gfrmMainForm.nbgPARAPH.ItemLinks(0)
                End If

                'S'assurer que la Societe n'est pas utilisee pour si on revient sur le module 
                'pour une nouvelle teletransmission
                If BaseDeDonnees.TesterBaseOuverte(BaseDeDonnees.ListeBDD.CONNEXION) = True Then
                    BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                End If

            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                If gfrmMainForm.nbgREL.SelectedLink Is gfrmMainForm.nbgREL.ItemLinks(0) Then
                    NavBarControl_nbcModulesFrame1_SelectedLinkChanged(e.Group, Nothing)
                Else
                    gfrmMainForm.nbgREL.SelectedLink = gfrmMainForm.nbgREL.ItemLinks(0)
                End If

                'S'assurer que la Societe n'est pas utilisee   pour si on revient sur le module 
                'pour une nouvelle teletransmission
                If BaseDeDonnees.TesterBaseOuverte(BaseDeDonnees.ListeBDD.CONNEXION) = True Then
                    BaseDeDonnees.ConnexionLiberrerSociete(gintIdUtilisateur)
                End If

                ' Verrouiller tout le module pour eviter les e/s en meme temps
                If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1) = True Then

                    ';---------------------------------------------------------------------------------------------
                    ' Bug #20079
                    ' Même traitement que si l'on avait cliqué sur l'elemnent "Fichiers à intégrer"
                    gstrNoeudSelectionne = ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                    ' gstrNoeudSelectionne names the files-to-integrate node while the modal wait
                    ' form (created with -2) runs. DoEvents lets pending UI messages be processed
                    ' before that form opens.
                    System.Windows.Forms.Application.DoEvents()

                    Dim frmTemp = New FormAttenteUtilisateur(-2, False)
                    frmTemp.ShowDialog()
                    '---------------------------------------------------------------------------------------------


                    gstrNoeudSelectionne = CStr(gfrmMainForm.nbgREL.SelectedLink.Item.Tag)

                    'S'assurer que les elements n'est pas utilisee   pour si on revient sur le module 
                    'pour une nouvelle integration/création de releve
                    BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                End If

                ' The automatic integration of accounting entries runs through its own wait form,
                ' and only when gblnDeclencherAutomatisationIntegrationEcrituresComptables is set.
                If gblnDeclencherAutomatisationIntegrationEcrituresComptables Then
                    Dim frmTemp As FormAttenteUtilisateur
                    frmTemp = New FormAttenteUtilisateur(723, True, True)
                    frmTemp.ShowDialog()
                End If

                ' CheckDatClos runs and the overdraft table is dropped each time the statements
                ' module is entered, whichever branch above was taken.
                Trésorerie.CheckDatClos()
                DataGrid1.DataTableDecouvert = Nothing

        End Select


        ' Caption and description are refreshed last, after module processing may have moved the
        ' selection.
        gfrmMainForm.MAJPanelCaptionEtDescription()

    End Sub

    ''' <summary>
    ''' Records the item of the currently selected link in My.Settings, or Nothing when no link is
    ''' selected. SelectedLinkChanged reads it back to undo a refused click and to set
    ''' gstrAncienNoeudSelectionne. Callers that need the previous link must call this before
    ''' changing SelectedLink, as ActiveGroupChanged does.
    ''' </summary>
    Public Sub NavBarControl_nbcModulesFrame1_LinkPressed(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.NavBarLinkEventArgs)
        My.Settings.LinkSelectionnePrecedemment = If(gfrmMainForm.nbcModulesFrame1.SelectedLink Is Nothing, Nothing, gfrmMainForm.nbcModulesFrame1.SelectedLink.Item)
    End Sub


    ''' <summary>
    ''' cette procedure est déclenchée par l'event "SelectedLinkChanged" de la navbarcontrol1
    ''' déclenchée par l'utilisateur lorsqu'il change de noeud,
    ''' mais aussi par la procedure NavBarControl_nbcModulesFrame1_ActiveGroupChanged 
    ''' lorsque le noeud change de groupe 
    ''' </summary>

    Public Sub NavBarControl_nbcModulesFrame1_SelectedLinkChanged(ByVal sender As Object, ByVal e As DevExpress.XtraNavBar.ViewInfo.NavBarSelectedLinkChangedEventArgs)
        ' Processing order: undo a blocked click, reset element ids on a node change, save the old
        ' node's splitter, take the new node code, leave the reconciliation node cleanly, choose
        ' the combo mode, refresh toolbar and menu, select the company, restore the new node's
        ' splitter, then dispatch on module and node.
        If IsNothing(gfrmMainForm) Then Exit Sub

        ' When blnAutoriserClickLink is False, the selection is put back on the first link of the
        ' item stored by LinkPressed. Processing then continues for that restored link.
        If gfrmMainForm.blnAutoriserClickLink = False Then
            gfrmMainForm.nbcModulesFrame1.SelectedLink = My.Settings.LinkSelectionnePrecedemment.Links(0)
        End If

        ' The wait cursor covers the whole handler and is reset at its end.
        gfrmMainForm.Cursor = Cursors.WaitCursor

        ' A missing link, or a link whose tag differs from the stored node, counts as a node
        ' change. Both frame tags and gintIdElementSelectionne go back to -1, so no element of the
        ' previous node stays selected. Because ActiveGroupChanged empties the node first, any
        ' tagged link counts as a change after a group switch.
        If IsNothing(gfrmMainForm.nbcModulesFrame1.ActiveGroup.SelectedLink) = True OrElse _
            DirectCast(gfrmMainForm.nbcModulesFrame1.ActiveGroup.SelectedLink.Item.Tag, String) <> gstrNoeudSelectionne Then

            'réinitialise  GINTIDC dans toutes les formes SI le noeud change de module 
            gfrmMainForm.knFrame2.Tag = "-1"
            gfrmMainForm.knFrame3.Tag = "-1"
            gintIdElementSelectionne = -1
        End If


        ' Saves the outgoing node's splitter under its code before gstrNoeudSelectionne is
        ' overwritten below. After a group switch the node is already empty, and the save was done
        ' in ActiveGroupChanged.
        If IsEmpty(gstrNoeudSelectionne) = False AndAlso gstrNoeudSelectionne <> "-1" Then
            My.Settings.Preference.SetSplitterPositions(gstrNoeudSelectionne, gfrmMainForm.SplitContainerControl2.SplitterPosition)
        End If

        ';--------------------------------------------------------------------------------------
        If IsNothing(gfrmMainForm.nbcModulesFrame1.ActiveGroup.SelectedLink) = False AndAlso _
            IsNothing(gfrmMainForm.nbcModulesFrame1.ActiveGroup.SelectedLink.Item.Tag) = False Then

            ' A link tagged "131" does not overwrite gstrNoeudSelectionne;
            ' RechercheVerifierChoixUtilisateurPORT_EN_COURS is called instead. A link without a
            ' tag leaves the node unchanged.
            If gfrmMainForm.nbcModulesFrame1.ActiveGroup.SelectedLink.Item.Tag.ToString = "131" Then
                RechercheVerifierChoixUtilisateurPORT_EN_COURS()
            Else
                gstrNoeudSelectionne = CStr(gfrmMainForm.nbcModulesFrame1.ActiveGroup.SelectedLink.Item.Tag)
            End If
        End If

        ' gstrAncienNoeudSelectionne comes from the item stored by LinkPressed. When nothing is
        ' stored it keeps its earlier value, which the reconciliation test below then reads.
        If IsNothing(My.Settings.LinkSelectionnePrecedemment) = False Then
            gstrAncienNoeudSelectionne = CStr(My.Settings.LinkSelectionnePrecedemment.Tag)
        End If

        Dim lstrCodeTravail As List(Of String)
        Dim strDosCode As String ' Janus 14985  mettre a jour les ecritures previsionnelles de rapprochement  
        ' This block runs when the node left is the reconciliation node. If entries were moved,
        ' the forecast entries are updated or deleted in one transaction on the statement
        ' database, unless building the statements failed. Balances are then recomputed for each code in
        ' ListeDosCodeMiseAJourRapprochement, and every code must convert with CInt.
        If gstrAncienNoeudSelectionne = ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT Then

            If IsEcritureDeplaceeAJ Then
                lstrCodeTravail = New List(Of String)
                If MiseAJourEtSuppressionDesEcrituresPrevisionellesApresRapprochement(lstrCodeTravail) Then
                    BaseDeDonnees.ExecuterTransaction(lstrCodeTravail, ListeModule.ModuleReleve.BDD)
                    For Each strDosCode In ListeDosCodeMiseAJourRapprochement
                        Releve.ReleveActiverCalculSoldes(CInt(strDosCode))
                    Next
                End If
            End If
            ' The moved-entries flag is cleared and the reconciliation resources are freed on
            ' every exit from that node, whether or not the update above ran.
            IsEcritureDeplaceeAJ = False
            LiberationRessourceRapprochement()

        End If

        ' On the direct-debit generation node with the switch on, a pending start-up generation
        ' forces all companies; otherwise the combo leaves all-companies mode if it was in it. On
        ' other nodes, only company-bound modules leave that mode. Cross-company modules keep the
        ' mode ActiveGroupChanged set.
        If gstrNoeudSelectionne = ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE _
            AndAlso gblnGenerationAutoPrelevement = True Then
            If gblnFaireGenerationAutoAuDemarrage Then
                ComboSociete.ComboSocieteToutesSocietes(True)
            Else
                If ComboSociete.ComboSocieteComboToutesSocietes() Then
                    ComboSociete.ComboSocieteToutesSocietes(False)
                End If
            End If
        Else
            If gstrModuleSelectionne <> AccesModules.ListeModule.ModuleReleve.ValeurModule AndAlso _
              gstrModuleSelectionne <> AccesModules.ListeModule.ModuleTransmission.ValeurModule AndAlso _
              gstrModuleSelectionne <> AccesModules.ListeModule.ModuleParapheur.ValeurModule AndAlso _
              gstrModuleSelectionne <> AccesModules.ListeModule.ModulePageDemarrage.ValeurModule Then

                If ComboSociete.ComboSocieteComboToutesSocietes() Then
                    ComboSociete.ComboSocieteToutesSocietes(False)
                End If

            End If

        End If

        'cas particulier, la recherche sur la porte affiche toujours toutes les sociétés
        If gstrNoeudSelectionne = ListeModule.ModuleVIREUR.VIREUR_BANQUE OrElse _
            gstrNoeudSelectionne = ListeModule.ModuleVIRINT.VIRINT_BANQUE OrElse _
            gstrNoeudSelectionne = ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE OrElse _
            gstrNoeudSelectionne = ListeModule.ModuleMT101.MT101_BANQUE Then
            ComboSociete.ComboSocieteToutesSocietes(True)
        End If

        ' Toolbar and menu are refreshed for the new node before the company is selected and the
        ' views are built.
        Toolbar1.ToolbarModifierToolbar(False)
        Menu.MenuModifierMenu()

        ' A default company (anything other than -1) takes priority. It is used once and then
        ' cleared, unless gblnRestreindreSociete is on or the start page is active. Example:
        ' default 5, no restriction, transfer node → company 5 is selected and
        ' gintSocieteParDefaut becomes -1, so the next switch selects gintSocieteSelectionne.
        If gintSocieteParDefaut <> -1 Then
            ComboSociete.ComboSocieteSelectionnerUneSociete(gintSocieteParDefaut)
            If gblnRestreindreSociete = False AndAlso _
                gstrModuleSelectionne <> AccesModules.ListeModule.ModulePageDemarrage.ValeurModule Then
                gintSocieteParDefaut = -1
            End If
        Else
            ComboSociete.ComboSocieteSelectionnerUneSociete(gintSocieteSelectionne)
        End If

        ' Grouped-operation edits count as unmodified on entering any node.
        DataGrid1.blnOperationsGroupeesModifiees = False

        If IsEmpty(gstrNoeudSelectionne) = False AndAlso gstrNoeudSelectionne <> "-1" Then
            ' Restores the incoming node's splitter position, stored under its code when that node
            ' was last left.
            gfrmMainForm.SplitContainerControl2.SplitterPosition = My.Settings.Preference.SplitterPositions(gstrNoeudSelectionne)
        End If

        ';--------------------------------------------------------------------------------------


        Select Case gstrModuleSelectionne
            ' Dispatch. Most nodes run one sequence: build frames 2 and 3 and the search for
            ' "sel_" plus the node code, lay out the main form, show or hide the selection panel,
            ' hide the search panel, refresh the search. Cases differ mainly in the
            ' selection-panel flag and in the extra steps noted where they occur. A node code not
            ' listed under its module does nothing here.
            Case AccesModules.ListeModule.ModulePortefeuille.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                        ' The portfolio list also loads the modified-clients list. The dialog rule
                        ' is the same as in the B2B startup: shown at most once while the
                        ' show-list flag is True. The update toolbar button is enabled exactly
                        ' when the list is not Nothing.
                        Dim grdClientsModifiesCoface As DataTable = PortefeuilleLancementListeModifClientCR()

                        grdClientsModifiesCoface = CofaceRating1.MAJListeClientsNonLu(grdClientsModifiesCoface)

                        If Not grdClientsModifiesCoface Is Nothing AndAlso _
                            gblnAfficherListeClientModifCofaceRating = True Then
                            Dim frmModifCoface As New FormModifCoface(grdClientsModifiesCoface)
                            frmModifCoface.ShowDialog()
                            gblnAfficherListeClientModifCofaceRating = False
                        End If
                        If Not grdClientsModifiesCoface Is Nothing Then
                            Toolbar1.ToolbarActiverBouton("MAJ_COFACE", True)
                        Else
                            Toolbar1.ToolbarActiverBouton("MAJ_COFACE", False)
                        End If

                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        ' The selection panel appears only when the rating switch equals 1. The
                        ' B2B recipients node uses the same rule.
                        If gintActiverCofaceRating = 1 Then
                            AfficherPanelSelection(True)
                        Else
                            AfficherPanelSelection(False)
                        End If
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                        Dim grdClientsModifiesCoface As DataTable = PortefeuilleLancementListeModifClientCR()
                        If Not grdClientsModifiesCoface Is Nothing Then
                            Toolbar1.ToolbarActiverBouton("MAJ_COFACE", True)
                        Else
                            Toolbar1.ToolbarActiverBouton("MAJ_COFACE", False)
                        End If

                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, _
                         AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                        ' Both in-progress nodes first run the user-choice check. The CB node then
                        ' also builds the CC node's selection, passing two extra False arguments.
                        RechercheVerifierChoixUtilisateurPORT_EN_COURS()
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        If gstrNoeudSelectionne = AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB Then
                            SelectionFrame2Et3EtRecherche("sel_" & AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, False, False)
                        End If
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()


                    Case AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                End Select

            ' Transfer nodes: pending, beneficiaries and history hide the selection panel, while
            ' beneficiary groups, grouped transfers and in-progress show it. The international,
            ' MT101, direct-debit request and SCT modules below follow the same split.
            Case AccesModules.ListeModule.ModuleVirement.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select

            ' The European module follows the transfer split. Its bank node also hides the
            ' selection panel, and the combo step above forces it to all companies.
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_BANQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select


            ' The bank and country/currency nodes hide the selection panel, like pending,
            ' beneficiaries and history.
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select
            ' The MT101 cases mirror the international module's node for node.
            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleMT101.MT101_BANQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleMT101.MT101_PAYS_DEVISES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleMT101.MT101_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select

            ' The generation node shows the selection panel like the group nodes. Pending,
            ' recipients and history hide it.
            Case AccesModules.ListeModule.ModulePrelevement.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select

            ' The SCT bank node is one of the nodes forced to all companies by the combo step
            ' above.
            Case AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                End Select

            ' In this module only pending, recipients and history hide the selection panel. The
            ' flow-tracking node additionally controls the detail panel.
            Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                        ' The detail half of SplitContainerControl2 is hidden when
                        ' AfficherDetailSuiviDemandes reads False in GBPEuroIni; a missing key
                        ' defaults to "True". No other case in this handler sets PanelVisibility.
                        If TurboDLL.General.TransformeCBool(GBPEuroIni.LireINI("SEPAmail", "AfficherDetailSuiviDemandes", "True")) = False Then

                            gfrmMainForm.SplitContainerControl2.PanelVisibility = SplitPanelVisibility.Panel1
                        Else
                            gfrmMainForm.SplitContainerControl2.PanelVisibility = SplitPanelVisibility.Both
                        End If
                    Case AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select

            ' Unlike the other payment modules, the direct-debit pending node shows the selection
            ' panel.
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE

                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_BANQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        ' gblnNeedRefresh is raised just before the search refresh. The B2B
                        ' mandates node does the same.
                        gblnNeedRefresh = True
                        RechercheMAJPanelRecherche()

                End Select

            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()


                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        ' As for portfolio clients, the selection panel depends on the rating
                        ' switch being 1.
                        If gintActiverCofaceRating = 1 Then
                            AfficherPanelSelection(True)
                        Else
                            AfficherPanelSelection(False)
                        End If
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)

                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        gblnNeedRefresh = True
                        RechercheMAJPanelRecherche()


                End Select

            ' Statements nodes mostly show the selection panel. The files-to-integrate node can
            ' start integration, the summary nodes may generate statements first, and the treasury
            ' nodes live here too.
            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                        ' With automatic integration on, integration starts at once under a
                        ' module-wide lock. The steps are: wait form, search refresh, release of
                        ' the elements, and statement generation when the suite is active and
                        ' needed. Reconciliation follows when integration succeeded and automatic
                        ' reconciliation is set, then the linker runs. If the lock is refused,
                        ' alert 8107 is shown and none of this runs.
                        If gblnIntegrationAuto Then
                            ' verouiller tout le module pour eviter les e/s en meme temps
                            If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1) = True Then
                                System.Windows.Forms.Application.DoEvents()
                                Dim frmTemp As FormAttenteUtilisateur = New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER, True, False)
                                frmTemp.ShowDialog(gfrmMainForm)
                                RechercheMAJPanelRecherche()
                                BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                                If TurboDLL.TSS.IsSuiteActive AndAlso Releve.ReleveGenerationNecessaire() Then
                                    Dim frmAttente As FormAttenteUtilisateur
                                    frmAttente = New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE, False)
                                    frmAttente.ShowDialog()
                                End If

                                If gblnIntegrationOK AndAlso gblnRapprochementAuto Then
                                    ' The second argument is the negation of
                                    ' gblnLancementRapprochementApresIntegration.
                                    CinematiqueTresorerie(EtapeTresorerie.Rapprochement, Not gblnLancementRapprochementApresIntegration)
                                End If
                                TSS.LancementTSS_Linker()
                            Else
                                Alerte1.AlerteAfficherMessage(8107)
                            End If
                        End If
                    Case AccesModules.ListeModule.ModuleReleve.REL_RELEVE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE

                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        ' On est oblige ici de generer le releve 
                        ' puisque les comptes de l'utilidateur on pas encore ete généré
                        ' On genere si necessaire les balances AX/EX/CX et le releve
                        If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1) = True Then
                            ' Generation runs only when ReleveGenerationNecessaire reports it and
                            ' the lock was obtained. Its wait form is created with the
                            ' detailed-summary code here as well, and the lock is released
                            ' afterwards.
                            If Releve.ReleveGenerationNecessaire() Then
                                Dim frmTemp As FormAttenteUtilisateur
                                frmTemp = New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False)
                                frmTemp.ShowDialog()
                            End If
                            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                        End If

                        RechercheMAJPanelRecherche()


                        ' The investment-accounts option is laid out only with the investment
                        ' licence; LayoutVisibility.Never takes it out of the layout.
                        lciselectionReleveTabTresoInclureComptePlacement.Visibility = If(AccesModules.AccesModule.NumeroSerie.Placement_OPCVM, LayoutVisibility.Always, LayoutVisibility.Never)
                    Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE

                        ' On est oblige ici de generer le releve 
                        ' puisque les comptes de l'utilidateur on pas encore ete généré
                        ' On genere si necessaire les balances AX/EX/CX et le releve
                        If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1) = True Then
                            ' Here generation happens before the frames are built, the reverse of
                            ' the summary node above.
                            If Releve.ReleveGenerationNecessaire() Then
                                Dim frmTemp As FormAttenteUtilisateur
                                frmTemp = New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False)
                                frmTemp.ShowDialog()
                            End If
                            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                        End If

                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                        lciselectionReleveTabTresoDetailleComptesPlacement.Visibility = If(AccesModules.AccesModule.NumeroSerie.Placement_OPCVM, LayoutVisibility.Always, LayoutVisibility.Never)

                    Case AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    ' Treasury nodes are dispatched inside the statements module, which matches
                    ' the caption change in NavBarControlMajGroupEtLink.
                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                        ' Company domiciliations and equalisation data are synchronised before the
                        ' account-group view is built.
                        Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                        ' Equalisation and investment nodes follow the same steps. They generate
                        ' pending statements under the module lock, synchronise like the
                        ' account-group node, then build the view. A refused lock skips generation
                        ' without a message.
                        If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1) = True Then
                            If Releve.ReleveGenerationNecessaire() Then
                                Dim frmTemp As FormAttenteUtilisateur
                                frmTemp = New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False)
                                frmTemp.ShowDialog()
                            End If
                            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                        End If
                        Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                        If BaseDeDonnees.ConnexionVerouiller(gintIdUtilisateur, 0, 0, 0, -1, 0, TurboDLL.General.ListeTypeElement.TYPE_RELEVE_GROUPE1) = True Then
                            If Releve.ReleveGenerationNecessaire() Then
                                Dim frmTemp As FormAttenteUtilisateur
                                frmTemp = New FormAttenteUtilisateur(ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE, False)
                                frmTemp.ShowDialog()
                            End If
                            BaseDeDonnees.ConnexionLiberrerElements(gintIdUtilisateur, True)
                        End If
                        Trésorerie.CheckSyncDOMICILIATION_SOCIETE_et_VIR_EQUI()
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                End Select

            Case AccesModules.ListeModule.ModuleTransmission.ValeurModule
                ' Every transmission node drops the cached account view, including node codes that
                ' have no case below.
                GDataView_Info_Compte = Nothing
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                        ' The outbox resets the conversion and split flags after the search
                        ' refresh, then refills the grid.
                        gblnConversionEffectuee = False
                        gblnDecoupeEffectuee = False
                        DatagridRemplirRafraichirDatagrid()

                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select

            Case AccesModules.ListeModule.ModuleParapheur.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        ' Pending signature files reset the split flag and drop the cached account
                        ' view before the search refresh. The history node keeps both.
                        gblnDecoupeEffectuee = False
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        GDataView_Info_Compte = Nothing
                        RechercheMAJPanelRecherche()
                    Case AccesModules.ListeModule.ModuleParapheur.PARAPH_HISTORIQUE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(True)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select

            Case AccesModules.ListeModule.ModuleSociete.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        ' Domiciliation refreshes the detail view instead of the search panel.
                        DetailMAJDetail()

                    Case AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()

                    Case AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()


                    Case AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_LIBRE
                        SelectionFrame2Et3EtRecherche("sel_" & gstrNoeudSelectionne)
                        MiseEnFormeFormPrincipale()
                        AfficherPanelSelection(False)
                        AffichagePanelRecherche(False)
                        RechercheMAJPanelRecherche()
                End Select
        End Select

        ' Bug #28618
        If sender IsNot Nothing Then
            ' Runs only when a sender is given. ActiveGroupChanged refreshes caption and
            ' description itself at its end.
            gfrmMainForm.MAJPanelCaptionEtDescription()
        End If
        ' Ends the wait cursor started at the top of the handler.
        gfrmMainForm.Cursor = Cursors.Default

    End Sub



End Module
