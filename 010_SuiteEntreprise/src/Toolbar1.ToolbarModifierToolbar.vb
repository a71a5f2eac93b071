' Rebuilds the main form's toolbar for the module and tree node the user currently has selected.
' The single routine brackets its work with BeginUpdate and EndUpdate on
' gfrmMainForm.barBarreDOutil. Inside that bracket it calls CacherToutObjetToolBar once, then runs
' a two-level Select Case, first on the shared gstrModuleSelectionne and then on
' gstrNoeudSelectionne, and passes each toolbar item meant for that screen to MontrerBouton. It
' also resets and then refills the module-level blnEnfoncerBouton and strEtatSpecial so that they
' match the branch taken. The optional blnSpecial flag swaps a node's normal item set for an
' alternate one. Licence flags, profile flags, Coface activation, and the integration and media
' settings add or drop single items within a set.
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports System.Runtime.InteropServices
Imports TurboDLL.General
Imports TurboDLL.Base_de_donnees
Imports TurboDLL.XMLfile
Imports TurboDLL.Forms
Imports TurboDLL.ListeExportImport
Imports TurboDLL.SQL
Imports System.Environment
Imports DevExpress.Utils
Imports DevExpress.XtraEditors
Imports System.Net.Mail
Imports TurboDLL.AccesModules
Imports TurboDLL.Devis
Imports TurboDLL
Imports System.Xml.XPath
Imports TurboDLL.AccesModules.ListeModule
Imports ClassImpression.Impression
Imports ClassImpression.modApercuAvantImpression
Imports ClassImpression.ModConstantes
Imports TurboDLL.Forms.Formatage
Imports TurboDLL.remises.parametragefond
Imports ClassImpression
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGauges
Imports DevExpress.XtraGauges.Base
Imports DevExpress.XtraGauges.Core.Base
Imports IXRORIO
Imports DevExpress.XtraRichEdit.API.Native
Imports ComponentFactory.Krypton.Navigator

Partial Module Toolbar1

    ' Permet le paramétrage du menu avec ses dépendances
    Public Sub ToolbarModifierToolbar(Optional ByVal blnSpecial As Boolean = False)

        ' BeginUpdate on the DevExpress bar manager holds back layout and repaint until the
        ' matching EndUpdate at the end of the routine, so the many MontrerBouton calls below are
        ' applied as one batch. Any early Return or Exit Sub added inside the Select must still
        ' reach EndUpdate, or the bar stays in update mode.
        gfrmMainForm.barBarreDOutil.BeginUpdate()

        ' Runs before any MontrerBouton call so that each rebuild starts from
        ' CacherToutObjetToolBar's state rather than from the previous node's items. Swapping
        ' these two steps would leave the old node's items mixed with the new ones. When no Case
        ' below matches, this call alone decides what the toolbar ends up with.
        CacherToutObjetToolBar()

        ''Toujours mettre Valeur par Défaut dans le choix des Modules
        ''On laisse la suite car cela laisse la possibiité de faire des exceptions

        Dim bblnRechercher As Boolean
        ' bblnRechercher starts False on every call. It is set True in the list, pending, group
        ' and en-cours branches of most modules, and in REL_RELEVE, TRANS_OPERATION and
        ' SMR_SUIVI_FLUX. It stays False in the special prepare-remittance branches and in
        ' REL_ECRITURES.
        bblnRechercher = False
        Dim blnIndicate As Boolean
        ' blnIndicate starts True and is switched to False by exactly two branches in this
        ' routine, REL_RELEVE and TRANS_OPERATION. Every other path leaves it True.
        blnIndicate = True

        Dim intVisibleItemNumber As Integer() = {}

        Dim arrDefaultLinks As String() = Nothing

        '' S'il n'y a pas de sélection automatique, alors on met la barre d'outils avec son état par défaut, il faut que les choix soient actifs
        blnEnfoncerBouton = False
        ' Both shared flags are cleared here, before the Select, so a value left by the previous
        ' node cannot survive into the new one. Only the branches that assign them give them
        ' another value. For example, switching from a pending list in prepare mode to its
        ' beneficiaries node leaves strEtatSpecial at Nothing, because the beneficiaries branch
        ' never sets it.
        strEtatSpecial = Nothing

        ' Dispatch is by module first, then by node within that module. VB's Select Case takes the
        ' first matching Case and does not fall through. There is no Case Else at either level, so
        ' an unknown module value or node value passes nothing to MontrerBouton. A new module or
        ' node therefore needs its own Case here.
        Select Case gstrModuleSelectionne

            ' The start page ignores gstrNoeudSelectionne and blnSpecial. Its item set depends
            ' only on three profile flags.
            Case AccesModules.ListeModule.ModulePageDemarrage.ValeurModule
                ' Net effect of the nested tests: ParametrageGeneral is left out only when profile
                ' management is on, gblnAccesParametrageAdmin is True and the current profile is
                ' not an administrator. Example: True, True, False gives four items. Any other
                ' combination, such as True, True, True, or profile management off, gives five
                ' items.
                If gblnGestionDesProfilsActivee = True Then  '' Si il y a une gestion de profil dans la base
                    ' This is the restricted path: a user whose profile is not the administrator's
                    ' while admin-only settings access is enabled. Every start-page item except
                    ' the general-settings one is kept.
                    If gblnAccesParametrageAdmin = True AndAlso gblnProfilEnCoursAdministrateur = False Then
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageSauvegardeRestauration)
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageImportationExportation)
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageTurboUpdate)
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageAide)
                    Else
                        ' Admin profile, or admin restriction off: the same four items as above
                        ' plus ParametrageGeneral, inserted before Aide.
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageSauvegardeRestauration)
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageImportationExportation)
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageTurboUpdate)
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageParametrageGeneral)
                        MontrerBouton(bbiBarreDOutilPageDeDemarrageAide)
                    End If
                Else :
                    ' With profile management off, the profile flags are not consulted at all, and
                    ' the full five-item set is used, identical to the admin path.
                    MontrerBouton(bbiBarreDOutilPageDeDemarrageSauvegardeRestauration)
                    MontrerBouton(bbiBarreDOutilPageDeDemarrageImportationExportation)
                    MontrerBouton(bbiBarreDOutilPageDeDemarrageTurboUpdate)
                    MontrerBouton(bbiBarreDOutilPageDeDemarrageParametrageGeneral)
                    MontrerBouton(bbiBarreDOutilPageDeDemarrageAide)
                End If

            ' Portfolio module. Its toolbar sets change with blnSpecial on the main portfolio node
            ' and with the Coface activation setting on the portfolio, client, balance and history
            ' nodes.
            Case (AccesModules.ListeModule.ModulePortefeuille.ValeurModule)
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE)
                        ' blnSpecial is read only inside the nodes that have an alternate set.
                        ' Here False gives the normal list toolbar and True gives the
                        ' prepare-remittance toolbar. On nodes without such a branch the flag has
                        ' no effect.
                        If blnSpecial = False Then ''sélection Normale

                            ' The result of AfficherRecherche.StatusRecherche for this node
                            ' constant is kept in blnEnfoncerBouton. It is called only in the
                            ' normal branch, so in the special branch blnEnfoncerBouton keeps the
                            ' False set at the top.
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE)
                            bblnRechercher = True
                            ' With Coface rating activated, the list gains the Coface item,
                            ' inserted after PreparerRemise, for nine items instead of eight. The
                            ' rest of the list and its order are the same in both branches, so a
                            ' new portfolio item has to be added to both lists.
                            If gintActiverCofaceRating = EnumCofaceRating.ActivationDesCoface Then
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockNouveau)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockModifier)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockSupprimer)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemise)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockCoface)
                                MontrerBouton(bciBarreDOutilPortefeuilleEffetsEnStockRechercher)
                                MontrerBouton(bsiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpression)
                                MontrerBouton(bsiBarreDOutilPortefeuilleEffetsEnStockImprimer)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockAide)
                            Else
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockNouveau)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockModifier)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockSupprimer)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemise)
                                MontrerBouton(bciBarreDOutilPortefeuilleEffetsEnStockRechercher)
                                MontrerBouton(bsiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpression)
                                MontrerBouton(bsiBarreDOutilPortefeuilleEffetsEnStockImprimer)
                                MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockAide)
                            End If

                        Else : ''Sélection mode Spécial

                            ' Prepare-remittance mode: strEtatSpecial is set to the literal
                            ' "PrepRemise" and the normal items are replaced by seven dedicated
                            ' ones, namely select all, deselect all, cancel, create remittance,
                            ' preview, print and help. The same literal is set in the pending node
                            ' of nine other modules below, so code that compares against it must
                            ' use this exact spelling.
                            strEtatSpecial = "PrepRemise"
                            MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseAide)

                        End If
                    ' The client list ignores blnSpecial. Both Coface branches compute
                    ' blnEnfoncerBouton and set bblnRechercher.
                    Case (AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS)

                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS)
                        bblnRechercher = True
                        ' Coface activation adds two items to the client list, Graphique after
                        ' Modifier and Coface after CopierVers, giving eleven items instead of
                        ' nine.
                        If gintActiverCofaceRating = EnumCofaceRating.ActivationDesCoface Then
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsNouveau)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsModifier)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsGraphique)
                            MontrerBouton(bsiBarreDOutilPortefeuilleClientsSupprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsEffet)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsCopierVers)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsCoface)
                            MontrerBouton(bciBarreDOutilPortefeuilleClientsRechercher)
                            MontrerBouton(bsiBarreDOutilPortefeuilleClientsApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilPortefeuilleClientsImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsAide)
                        Else
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsNouveau)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsModifier)
                            MontrerBouton(bsiBarreDOutilPortefeuilleClientsSupprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsEffet)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsCopierVers)
                            MontrerBouton(bciBarreDOutilPortefeuilleClientsRechercher)
                            MontrerBouton(bsiBarreDOutilPortefeuilleClientsApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilPortefeuilleClientsImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleClientsAide)
                        End If

                    Case (AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC)
                        ''rééecriture du code pour le positionnement des boutons 
                        bblnRechercher = True
                        ' On the balance-by-client-code node, Graphique is the only item that
                        ' depends on Coface activation: four items with it, three without.
                        ' bblnRechercher is set True, but blnEnfoncerBouton is not computed, so it
                        ' stays False.
                        If gintActiverCofaceRating = EnumCofaceRating.ActivationDesCoface Then
                            MontrerBouton(bbiBarreDOutilPortefeuilleEnCoursCodeClientGraphique)
                            MontrerBouton(bsiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilPortefeuilleEnCoursCodeClientImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEnCoursCodeClientAide)
                        Else
                            MontrerBouton(bsiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilPortefeuilleEnCoursCodeClientImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEnCoursCodeClientAide)
                        End If

                    Case (AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB)
                        ''rééecriture du code pour le positionnement des boutons 
                        bblnRechercher = True
                        ' Same rule as the client-code balance: Coface activation adds Graphique
                        ' in front of preview, print and help.
                        If gintActiverCofaceRating = EnumCofaceRating.ActivationDesCoface Then
                            MontrerBouton(bbiBarreDOutilPortefeuilleEnCoursCompteBancaireGraphique)
                            MontrerBouton(bsiBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilPortefeuilleEnCoursCompteBancaireImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEnCoursCompteBancaireAide)
                        Else
                            MontrerBouton(bsiBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilPortefeuilleEnCoursCompteBancaireImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleEnCoursCompteBancaireAide)
                        End If

                    ' Client risk management shows Graphique whatever the Coface setting, unlike
                    ' the balance and history nodes. It sets neither search flag.
                    Case (AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT)
                        MontrerBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientGraphique)
                        MontrerBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientApercuAvantImpresssion)
                        MontrerBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientImprimer)
                        MontrerBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientAide)

                    Case (AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE)
                        ''Correspond au traitement de corriger, réutilisation du code de la modification
                        If gintActiverCofaceRating = EnumCofaceRating.ActivationDesCoface Then
                            ' With Coface activated, history has seven items, with Graphique added
                            ' after Supprimer; otherwise it has six. Export sits between preview
                            ' and print in both lists.
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueCorriger)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueSupprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueGraphique)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueExport)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueAide)

                        Else
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueCorriger)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueSupprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueExport)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueImprimer)
                            MontrerBouton(bbiBarreDOutilPortefeuilleHistoriqueAide)
                        End If
                End Select
            ' Direct debit module. It has a pending node with a prepare-remittance mode, plus
            ' recipients, recipient groups, automatic generation, grouped debits, en-cours and
            ' history nodes.
            Case (AccesModules.ListeModule.ModulePrelevement.ValeurModule)
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE)
                        ' As with the portfolio node, False selects the normal pending-list
                        ' toolbar with its search item, and True selects the prepare-remittance
                        ' toolbar.
                        If blnSpecial = False Then  ''sélection Normale
                            ' Search state for the pending debits list is read only in normal
                            ' mode, so blnEnfoncerBouton stays False in prepare mode.
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE)
                            bblnRechercher = True

                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemise)
                            MontrerBouton(bciBarreDOutilPrelevementPrelevementEnAttenteRechercher)
                            MontrerBouton(bsiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilPrelevementPrelevementEnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttenteAide)
                        Else

                            ' Prepare-remittance set for direct debits: the same seven roles as in
                            ' the portfolio, with strEtatSpecial set to "PrepRemise".
                            strEtatSpecial = "PrepRemise"
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseAide)
                        End If
                    ' Recipients list: nine items, including the Prelevement item that starts a
                    ' debit for a recipient and the CopierVers item. The search state is read for
                    ' this node constant.
                    Case (AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES)

                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilPrelevementDestinatairesNouveau)
                        MontrerBouton(bbiBarreDOutilPrelevementDestinatairesModifier)
                        MontrerBouton(bsiBarreDOutilPrelevementDestinatairesSupprimer)
                        MontrerBouton(bbiBarreDOutilPrelevementDestinatairesPrelevement)
                        MontrerBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers)
                        MontrerBouton(bciBarreDOutilPrelevementDestinatairesRechercher)
                        MontrerBouton(bsiBarreDOutilPrelevementDestinatairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilPrelevementDestinatairesImprimer)
                        MontrerBouton(bbiBarreDOutilPrelevementDestinatairesAide)

                    ' Recipient groups set bblnRechercher but do not compute blnEnfoncerBouton, so
                    ' it stays False here. Ten items, including MiseAJourMontants.
                    Case (AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesMiseAJourMontants)
                        MontrerBouton(bsiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilPrelevementGroupesDeDestinatairesImprimer)
                        MontrerBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesAide)

                    ' Automatic generation has five items and touches neither search flag.
                    Case (AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE)

                        MontrerBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueSupprimerPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueCreerRemise)
                        MontrerBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueImprimer)
                        MontrerBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueAide)

                    ' Grouped debits: six edit actions, then preview, print and help, nine items
                    ' in all. No search flag is set.
                    Case (AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES)

                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesModifier)
                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesSupprimerLeVirementPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesAjouterLeDestinataireAuGroupe)
                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesModifierLeDestinataireDuGoupe)
                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesSupprimerLeDestinataireDuGroupe)

                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesImprimer)
                        MontrerBouton(bbiBarreDOutilPrelevementPrelevementsGroupesAide)

                    ' En-cours view: only preview, print and help, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS)

                        ''rééecriture du code pour le positionnement des boutons 
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilPrelevementEnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilPrelevementEnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilPrelevementEnCoursAide)

                    ' Direct-debit history: seven items, including LettreDAccompagnement and
                    ' Export. It sets no search flag.
                    Case (AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilPrelevementHistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilPrelevementHistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilPrelevementHistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilPrelevementHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilPrelevementHistoriqueExport)
                        MontrerBouton(bbiBarreDOutilPrelevementHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilPrelevementHistoriqueAide)
                End Select

            ' Domestic credit transfer module. Its node layout mirrors the direct debit module,
            ' with beneficiaries in place of recipients and no automatic generation node.
            Case (AccesModules.ListeModule.ModuleVirement.ValeurModule)
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE)
                        ' False gives the normal pending-transfer toolbar and True gives the
                        ' prepare-remittance toolbar. This is the same pattern as the other
                        ' pending nodes.
                        If blnSpecial = False Then ''sélection Normale
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE)
                            bblnRechercher = True
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemise)
                            MontrerBouton(bciBarreDOutilVirementVirementsEnAttenteRechercher)
                            MontrerBouton(bsiBarreDOutilVirementVirementsEnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilVirementVirementsEnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttenteAide)
                        Else
                            ' Prepare-remittance set for pending transfers. strEtatSpecial becomes
                            ' "PrepRemise" as in the other pending nodes.
                            strEtatSpecial = "PrepRemise"
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseAide)
                        End If
                    ' Beneficiaries list: nine items, with the Virement item in the slot where the
                    ' debit module has Prelevement.
                    Case (AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES)
                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilVirementBeneficiairesNouveau)
                        MontrerBouton(bbiBarreDOutilVirementBeneficiairesModifier)
                        MontrerBouton(bsiBarreDOutilVirementBeneficiairesSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementBeneficiairesVirement)
                        MontrerBouton(bbiBarreDOutilVirementBeneficiairesCopierVers)
                        MontrerBouton(bciBarreDOutilVirementBeneficiairesRechercher)
                        MontrerBouton(bsiBarreDOutilVirementBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementBeneficiairesAide)
                    ' Beneficiary groups: ten items including MiseAJourMontants. Only
                    ' bblnRechercher is set.
                    Case (AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF)
                        ''Menu qui gère les Groupes de Bénéficiaires de la Gestion des Virements
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesMiseAJourMontants)
                        MontrerBouton(bsiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementGroupesDeBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesAide)
                    ' Grouped transfers: nine items. CreerRemise comes after the beneficiary-group
                    ' edits here, whereas the debit module places it before them.
                    Case (AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesModifier)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesSupprimerLeVirementPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesAjouterLeBeneficiaireAuGroupe)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementVirementsGroupesAide)
                    ' En-cours transfers: preview, print and help, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS)
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilVirementEnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementEnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilVirementEnCoursAide)
                    ' Transfer history: seven items, with Export listed before the preview item.
                    Case (AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilVirementHistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilVirementHistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementHistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilVirementHistoriqueExport)
                        MontrerBouton(bbiBarreDOutilVirementHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilVirementHistoriqueAide)
                End Select

            ' VIREUR module. It uses the VirementEuropeen item family and adds a banks node.
            Case AccesModules.ListeModule.ModuleVIREUR.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' blnSpecial chooses between the normal pending list (eight items with search)
                    ' and the seven-item prepare-remittance set.
                    Case (AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE)
                        If blnSpecial = False Then ''sélection Normale

                            ' Search state for this module's pending list. It is computed in
                            ' normal mode only.
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE)
                            bblnRechercher = True
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemise)
                            MontrerBouton(bciBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteRechercher)
                            MontrerBouton(bsiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteAide)
                        Else
                            ' Prepare-remittance set for this module. strEtatSpecial becomes
                            ' "PrepRemise".
                            strEtatSpecial = "PrepRemise"
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseAide)
                        End If
                    ' Beneficiaries list for this module: nine items, with search state computed.
                    Case (AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES)
                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBeneficiairesNouveau)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBeneficiairesModifier)
                        MontrerBouton(bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBeneficiairesVirement)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers)
                        MontrerBouton(bciBarreDOutilVirementEuropeenBeneficiairesRechercher)
                        MontrerBouton(bsiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementEuropeenBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBeneficiairesAide)
                    ' Beneficiary groups: ten items including MiseAJourMontants. Only
                    ' bblnRechercher is set.
                    Case (AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF)
                        ''Menu qui gère les Groupes de Bénéficiaires de la Gestion des Virements
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesMiseAJourMontants)
                        MontrerBouton(bsiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAide)

                    ' Banks reference list: six plain items with no search flags.
                    Case (AccesModules.ListeModule.ModuleVIREUR.VIREUR_BANQUE)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBanquesNouveau)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBanquesModifier)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBanquesSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBanquesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBanquesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenBanquesAide)

                    ' Grouped transfers for this module: six items, with no beneficiary-group
                    ' edits in the list.
                    Case (AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesModifier)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesSupprimerLeVirementPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesAide)

                    ' En-cours view: three items, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS)
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilVirementEuropeenEnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementEuropeenEnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenEnCoursAide)

                    ' History for this module has six items and includes no Export item.
                    Case (AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenHistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenHistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenHistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilVirementEuropeenHistoriqueAide)
                End Select

            ' VIRINT module. It uses the VirementInternational item family and adds banks and
            ' countries-and-currencies nodes.
            Case AccesModules.ListeModule.ModuleVIRINT.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE)
                        ' blnSpecial selects the prepare-remittance set instead of the normal
                        ' pending list, as in the other pending nodes.
                        If blnSpecial = False Then ''sélection Normale

                            ' Search state is computed for this node in normal mode only.
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE)
                            bblnRechercher = True
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemise)
                            MontrerBouton(bciBarreDOutilVirementInternationalVirementsInternationauxEnAttenteRechercher)
                            MontrerBouton(bsiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteAide)

                        Else
                            ' Prepare-remittance set for international transfers. strEtatSpecial
                            ' becomes "PrepRemise".
                            strEtatSpecial = "PrepRemise"
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseAide)
                        End If

                    ' Beneficiaries list: nine items, with search state computed for this node
                    ' constant.
                    Case (AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES)
                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilVirementInternationalBeneficiairesNouveau)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBeneficiairesModifier)
                        MontrerBouton(bsiBarreDOutilVirementInternationalBeneficiairesSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBeneficiairesVirement)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers)
                        MontrerBouton(bciBarreDOutilVirementInternationalBeneficiairesRechercher)
                        MontrerBouton(bsiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementInternationalBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBeneficiairesAide)

                    ' Beneficiary groups for this module have nine items and no MiseAJourMontants
                    ' item, unlike the domestic and VIREUR group nodes.
                    Case (AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF)
                        ''Menu qui gère les Groupes de Bénéficiaires de la Gestion des Virements
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bsiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementInternationalGroupesDeBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesAide)
                    ' Banks reference list: six items with no search flags.
                    Case (AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBanquesNouveau)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBanquesModifier)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBanquesSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBanquesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBanquesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalBanquesAide)
                    ' Countries and currencies reference list: six items. It has the same shape as
                    ' the banks node.
                    Case (AccesModules.ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES)
                        MontrerBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesNouveau)
                        MontrerBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesModifier)
                        MontrerBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesAide)

                    ' Grouped international transfers: six items with no beneficiary edits.
                    Case (AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES)
                        MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesModifier)
                        MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesSupprimerLeVirementPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesImprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesAide)
                    ' En-cours view: three items, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS)
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilVirementInternationalEnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilVirementInternationalEnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalEnCoursAide)

                    ' International history: seven items, including both LettreDAccompagnement and
                    ' Export.
                    Case (AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilVirementInternationalHistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilVirementInternationalHistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalHistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilVirementInternationalHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilVirementInternationalHistoriqueExport)
                        MontrerBouton(bbiBarreDOutilVirementInternationalHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilVirementInternationalHistoriqueAide)
                End Select

            ' MT101 module. It follows the same node layout as the international module, with its
            ' own item family.
            Case AccesModules.ListeModule.ModuleMT101.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE)
                        ' blnSpecial swaps the eight-item pending list for the seven-item
                        ' prepare-remittance set.
                        If blnSpecial = False Then ''sélection Normale
                            ' Search state is computed for the MT101 pending list in normal mode
                            ' only.
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE)
                            bblnRechercher = True
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemise)
                            MontrerBouton(bciBarreDOutilMT101MT101EnAttenteRechercher)
                            MontrerBouton(bsiBarreDOutilMT101MT101EnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilMT101MT101EnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttenteAide)
                        Else
                            ' Prepare-remittance set for MT101. strEtatSpecial becomes
                            ' "PrepRemise".
                            strEtatSpecial = "PrepRemise"
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseAide)
                        End If
                    ' MT101 beneficiaries: nine items, with search state computed.
                    Case (AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES)
                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilMT101BeneficiairesNouveau)
                        MontrerBouton(bbiBarreDOutilMT101BeneficiairesModifier)
                        MontrerBouton(bsiBarreDOutilMT101BeneficiairesSupprimer)
                        MontrerBouton(bbiBarreDOutilMT101BeneficiairesVirement)
                        MontrerBouton(bbiBarreDOutilMT101BeneficiairesCopierVers)
                        MontrerBouton(bciBarreDOutilMT101BeneficiairesRechercher)
                        MontrerBouton(bsiBarreDOutilMT101BeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilMT101BeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilMT101BeneficiairesAide)
                    ' MT101 beneficiary groups: nine items and no MiseAJourMontants, the same as
                    ' the international module.
                    Case (AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF)
                        ''Menu qui gère les Groupes de Bénéficiaires de la Gestion des Virements
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bsiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilMT101GroupesDeBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesAide)

                    ' MT101 banks: six items with no search flags.
                    Case (AccesModules.ListeModule.ModuleMT101.MT101_BANQUE)
                        MontrerBouton(bbiBarreDOutilMT101BanquesNouveau)
                        MontrerBouton(bbiBarreDOutilMT101BanquesModifier)
                        MontrerBouton(bbiBarreDOutilMT101BanquesSupprimer)
                        MontrerBouton(bbiBarreDOutilMT101BanquesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilMT101BanquesImprimer)
                        MontrerBouton(bbiBarreDOutilMT101BanquesAide)

                    ' MT101 countries and currencies: six items with no search flags.
                    Case (AccesModules.ListeModule.ModuleMT101.MT101_PAYS_DEVISES)
                        MontrerBouton(bbiBarreDOutilMT101PaysEtDevisesNouveau)
                        MontrerBouton(bbiBarreDOutilMT101PaysEtDevisesModifier)
                        MontrerBouton(bbiBarreDOutilMT101PaysEtDevisesSupprimer)
                        MontrerBouton(bbiBarreDOutilMT101PaysEtDevisesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilMT101PaysEtDevisesImprimer)
                        MontrerBouton(bbiBarreDOutilMT101PaysEtDevisesAide)

                    ' Grouped MT101 transfers: six items.
                    Case (AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES)
                        MontrerBouton(bbiBarreDOutilMT101MT101GroupesModifier)
                        MontrerBouton(bbiBarreDOutilMT101MT101GroupesSupprimerLeVirementPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilMT101MT101GroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilMT101MT101GroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilMT101MT101GroupesImprimer)
                        MontrerBouton(bbiBarreDOutilMT101MT101GroupesAide)
                    ' MT101 en-cours view: three items, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModuleMT101.MT101_EN_COURS)
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilMT101EnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilMT101EnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilMT101EnCoursAide)

                    ' MT101 history: six items and no Export item, like the VIREUR history.
                    Case (AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilMT101HistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilMT101HistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilMT101HistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilMT101HistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilMT101HistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilMT101HistoriqueAide)
                End Select
            ' Statements module. Besides its own REL_ nodes, this block also matches the treasury
            ' node constants of ModuleTresorerie, so the treasury toolbars are reached only while
            ' gstrModuleSelectionne equals the statements module value.
            Case AccesModules.ListeModule.ModuleReleve.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Files-to-integrate node. Three licence flags on NumeroSerie each gate one
                    ' item, and a fourth item, Tresorerie, is shown when any of the three is on.
                    Case (AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER)
                        ' The bank-connection and integrate items do not depend on any licence
                        ' flag.
                        MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerConnexionBanque)
                        MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerIntegrer)

                        ' Vérifie si c'est activé
                        If AccesModules.AccesModule.NumeroSerie.Rapprochement = True Then
                            MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerRapprochement)
                        End If

                        ' Vérifie si c'est activé
                        If AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage = True Then
                            MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerVirEqui)
                        End If

                        ' Vérifie si c'est activé
                        If AccesModules.AccesModule.NumeroSerie.Placement_OPCVM = True Then
                            MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerPlacementExce)
                        End If

                        ' Example: only Virements_Equilibrage True shows VirEqui and Tresorerie
                        ' but not Rapprochement or PlacementExce, for eight items. All three False
                        ' gives six items, with no Tresorerie item.
                        If AccesModules.AccesModule.NumeroSerie.Rapprochement = True OrElse _
                           AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage = True OrElse _
                           AccesModules.AccesModule.NumeroSerie.Placement_OPCVM = True Then
                            MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerTresorerie)
                        End If

                        ' These four items close the list whatever the licence flags are.
                        MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerSupprimer)
                        MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerImprimer)
                        MontrerBouton(bbiBarreDOutilReleveFichiersAIntegrerAide)

                    ' Statements list: six items with two distinct preview items, one for the
                    ' selected statement and one for all statements.
                    Case (AccesModules.ListeModule.ModuleReleve.REL_RELEVE)

                        bblnRechercher = True
                        ' This is one of only two branches that clear blnIndicate. The other is
                        ' TRANS_OPERATION.
                        blnIndicate = False
                        MontrerBouton(bbiBarreDOutilReleveRelevesSupprimer)
                        MontrerBouton(bbiBarreDOutilReleveRelevesApercuDuReleveSelectionne)
                        MontrerBouton(bbiBarreDOutilReleveRelevesApercuDeTousLesReleves)
                        MontrerBouton(bsiBarreDOutilReleveRelevesImprimer)
                        MontrerBouton(bbiBarreDOutilReleveRelevesExport)
                        MontrerBouton(bbiBarreDOutilReleveRelevesAide)

                    Case (AccesModules.ListeModule.ModuleReleve.REL_ECRITURES)

                        ' This node reads the search state from AfficherRecherche.REL_ECRITURES
                        ' instead of calling StatusRecherche with a node constant. It does not set
                        ' bblnRechercher.
                        blnEnfoncerBouton = AfficherRecherche.REL_ECRITURES
                        MontrerBouton(bbiBarreDOutilReleveEcrituresNouveau)
                        MontrerBouton(bbiBarreDOutilReleveEcrituresModifier)
                        MontrerBouton(bbiBarreDOutilReleveEcrituresDeplacerVers)
                        MontrerBouton(bbiBarreDOutilReleveEcrituresSupprimer)

                        ' Vérifie si c'est activé
                        If AccesModules.AccesModule.NumeroSerie.Rapprochement = True Then
                            MontrerBouton(bbiBarreDOutilReleveEcrituresRapprochement)
                        End If

                        ' Vérifie si c'est activé
                        If AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage = True Then
                            MontrerBouton(bbiBarreDOutilReleveEcrituresVirEqui)
                        End If

                        ' Vérifie si c'est activé
                        If AccesModules.AccesModule.NumeroSerie.Placement_OPCVM = True Then
                            MontrerBouton(bbiBarreDOutilReleveEcrituresPlacementExce)
                        End If

                        ' The same licence rule as the files-to-integrate node: each flag gates
                        ' its own item, and Tresorerie appears if at least one of Rapprochement,
                        ' Virements_Equilibrage or Placement_OPCVM is True.
                        If AccesModules.AccesModule.NumeroSerie.Rapprochement = True OrElse _
                           AccesModules.AccesModule.NumeroSerie.Virements_Equilibrage = True OrElse _
                           AccesModules.AccesModule.NumeroSerie.Placement_OPCVM = True Then
                            MontrerBouton(bbiBarreDOutilReleveEcrituresTresorerie)
                        End If

                        ' Search, preview, print and help follow the licence-dependent items
                        ' whatever the flags are.
                        MontrerBouton(bciBarreDOutilReleveEcrituresRechercher)
                        MontrerBouton(bbiBarreDOutilReleveEcrituresApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilReleveEcrituresImprimer)
                        MontrerBouton(bbiBarreDOutilReleveEcrituresAide)

                    Case (AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE)

                        ' False gives the eleven-item treasury table toolbar. True gives the
                        ' consolidation toolbar. Unlike the pending nodes, this special mode
                        ' leaves strEtatSpecial at Nothing.
                        If blnSpecial = False Then

                            ' Normal treasury table: actions, then the three preview variants and
                            ' help.
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsolider)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieDetail)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieEvolution)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieQuotas)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieGraphique)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieImprimer)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieSituation)

                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParSociete)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParBanque)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieAide)

                        Else

                            ' Consolidation mode: eight items built around cancel, select all and
                            ' deselect all, followed by evolution, chart, preview, print and help.
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderAnnuler)

                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutSelectionner)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutDeselectionner)

                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderEvolution)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderGraphique)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderImprimer)
                            MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderAide)

                        End If

                    ' Detailed treasury table: five items, including a separate preview for the
                    ' entries.
                    Case (AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE)

                        MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleAjouterEcrPrev)
                        MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpressionEcritures)

                        MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleImprimer)
                        MontrerBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleAide)


                    ' Additional information node: six items, with the integration and
                    ' notification-letter items listed after help.
                    Case (AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES)


                        MontrerBouton(bbiBarreDOutilReleveInformationsComplementairesSupprimer)
                        MontrerBouton(bbiBarreDOutilReleveInformationsComplementairesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilReleveInformationsComplementairesImprimer)
                        MontrerBouton(bbiBarreDOutilReleveInformationsComplementairesAide)
                        MontrerBouton(bbiBarreDOutilReleveInformationsComplementairesIntegration)
                        MontrerBouton(bbiBarreDOutilReleveInformationsComplementairesEditerLettreNotif)


                    Case (AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR)
                        ' Here blnSpecial switches the LCR answers node from the to-pay view to
                        ' the historised view. strEtatSpecial is not set in either case.
                        If blnSpecial = False Then
                            ' To-pay LCR answers: six items, including CreerRemise.
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerModifier)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerSupprimer)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerCreerRemise)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerImprimer)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerAide)
                        Else
                            ' Historised LCR answers: five items, with Corriger in place of
                            ' Modifier and no CreerRemise item.
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesCorriger)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesSupprimer)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesImprimer)
                            MontrerBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesAide)
                        End If

                    ' The treasury nodes are compared against gstrNoeudSelectionne inside the
                    ' statements module block. If a TRESO_ constant ever had the same value as a
                    ' REL_ constant listed above, the earlier REL_ case would win and this one
                    ' would never run.
                    Case (AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT)
                        MontrerBouton(bbiBarreDOutilTresorerieRapprochementCreationRegle)
                        MontrerBouton(bbiBarreDOutilTresorerieRapprochementParametrage)
                        MontrerBouton(bbiBarreDOutilTresorerieRapprochementValidationRapprochement)
                        MontrerBouton(bbiBarreDOutilTresorerieRapprochementAide)

                    ' Account groups: four items.
                    Case (AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE)
                        MontrerBouton(bbiBarreDOutilTresorerieGroupeDeCompteNouveau)
                        MontrerBouton(bbiBarreDOutilTresorerieGroupeDeCompteSelectionComptes)
                        MontrerBouton(bbiBarreDOutilTresorerieGroupeDeCompteSupprimerGroupe)
                        MontrerBouton(bbiBarreDOutilTresorerieGroupeDeCompteAide)

                    ' Balancing transfers: six items, with Validation listed first.
                    Case (AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE)
                        MontrerBouton(bbiBarreDOutilTresorerieVirementsEquilibrageValidation)
                        MontrerBouton(bbiBarreDOutilTresorerieVirementsEquilibrageNouveau)
                        MontrerBouton(bbiBarreDOutilTresorerieVirementsEquilibrageModifier)
                        MontrerBouton(bbiBarreDOutilTresorerieVirementsEquilibrageSupprimer)
                        MontrerBouton(bbiBarreDOutilTresorerieVirementsEquilibragePropositionParDefaut)
                        MontrerBouton(bbiBarreDOutilTresorerieVirementsEquilibrageAide)

                    ' Balancing-transfer history: three items.
                    Case (AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE)
                        MontrerBouton(bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageAnnuler)
                        MontrerBouton(bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageApercu)
                        MontrerBouton(bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageAide)
                    ' Surplus placement: nine items, including separate creation items for SICAV
                    ' and DAT.
                    Case (AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentValidation)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentNouveau)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentNouveauSICAV)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentNouveauDAT)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentModifier)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentSupprimer)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentPropositionParDefaut)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentParametrage)
                        MontrerBouton(bbiBarreDOutilTresoreriePlacementExcedentAide)
                    ' Placement history: six items, with help listed first.
                    Case (AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT)

                        MontrerBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentAide)
                        MontrerBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentReporting)
                        MontrerBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentLettre)

                        MontrerBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentModifier)
                        MontrerBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentSupprimer)
                        MontrerBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentCloturer)

                End Select
            ' Transmission module. The outbox toolbar depends on licence flags, suite activation,
            ' the remittance integration mode and the media in use.
            Case AccesModules.ListeModule.ModuleTransmission.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI)
                        ' gblnGestionDisposition is a local despite its prefix. It is recomputed
                        ' on each visit to the outbox and decides whether the signer-alert items
                        ' are added further down.
                        Dim gblnGestionDisposition As Boolean = False
                        ''prend en compte l'activation ou non du parapheur
                        If AccesModules.AccesModule.NumeroSerie.TSS AndAlso _
                           TurboDLL.TSS.IsSuiteActive() Then

                            ' The TSS validation items are added only when both the TSS licence
                            ' flag and TSS.IsSuiteActive() are True. AndAlso skips the
                            ' IsSuiteActive call when the licence flag is False.
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiVALNOTRA)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiValiderRefuser)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiToutRemettreADisposition)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiAjouterUnePieceJointe)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSynchroniser)

                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiValider)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiRefuser)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiToutValider)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiToutRefuser)


                            ' VALNOTRA is passed to MontrerBouton at both the start and the end of
                            ' this block.
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiVALNOTRA)

                        End If


                        ' The parapheur test comes first. The TSS test in the ElseIf is evaluated
                        ' only when the parapheur test fails. Example: parapheur licence on but
                        ' parapheur inactive, with TSS licensed and its suite active, still sets
                        ' the flag through the ElseIf.
                        If AccesModules.AccesModule.NumeroSerie.Parapheur AndAlso _
                           TurboDLL.ParapheurValideur.Parapheur_fct_Parapheur_Active() Then

                            gblnGestionDisposition = True
                        ElseIf AccesModules.AccesModule.NumeroSerie.TSS AndAlso _
                               TurboDLL.TSS.IsSuiteActive() Then

                            gblnGestionDisposition = True
                        End If

                        ' The manual mode (Manuelle: the user chooses each time) adds IntegrerEnPrevisionnel. It also makes the
                        ' signature ticket visible even when no signing option is active. In the
                        ' other mode the ticket only shows together with the signer alert.
                        If gintIntegrationRemise = IntegRemiseEnum.Manuelle Then
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier)
                            If gblnGestionDisposition Then
                                MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire)
                                MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature)
                            Else
                                MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature)
                            End If
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiIntegrerEnPrevisionnel)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerFichier)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerRemise)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimer)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiImprimer)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiAide)
                        Else
                            ' Non-manual integration mode: the same list as the manual branch
                            ' minus IntegrerEnPrevisionnel, and without the unconditional
                            ' signature ticket.
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier)
                            If gblnGestionDisposition Then
                                MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire)
                                MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature)
                            End If
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerFichier)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerRemise)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimer)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiImprimer)
                            MontrerBouton(bbiBarreDOutilTransmissionBoiteDEnvoiAide)
                        End If

                        ' These captions are reassigned on every outbox visit. The floppy media
                        ' value gives copy wording, and any other media gives send wording. Both
                        ' strings go through Traduire. No other node resets these captions, so
                        ' they keep the last value set here.
                        If gintMediaUtilise = MediaEnum.Disquette Then
                            bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers.Caption = Traduire("Copier tous les fichiers")
                            bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier.Caption = Traduire("Copier le fichier")
                        Else
                            bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers.Caption = Traduire("Tout envoyer")
                            bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier.Caption = Traduire("Envoyer")
                        End If


                    ' Action log: three items.
                    Case (AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION)
                        MontrerBouton(bbiBarreDOutilTransmissionJournalActionApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilTransmissionJournalActionImprimer)
                        MontrerBouton(bbiBarreDOutilTransmissionJournalActionAide)

                    ' Teletransmission log: four items, including a detailed preview item.
                    Case (AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION)
                        MontrerBouton(bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpressionDetail)
                        MontrerBouton(bbiBarreDOutilTransmissionJournalTeletransmissionImprimer)
                        MontrerBouton(bbiBarreDOutilTransmissionJournalTeletransmissionAide)

                    ' Servers list: six items.
                    Case (AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR)
                        MontrerBouton(bbiBarreDOutilTransmissionServeursNouveau)
                        MontrerBouton(bbiBarreDOutilTransmissionServeursModifier)
                        MontrerBouton(bbiBarreDOutilTransmissionServeursSupprimer)
                        MontrerBouton(bbiBarreDOutilTransmissionServeursApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilTransmissionServeursImprimer)
                        MontrerBouton(bbiBarreDOutilTransmissionServeursAide)

                    Case (AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION)
                        ' Operations set bblnRechercher True and are the second of the two
                        ' branches that clear blnIndicate.
                        bblnRechercher = True
                        blnIndicate = False
                        ' As on the outbox, only the manual mode adds
                        ' IntegrerEnPrevisionnel. The other eleven items are the same in both
                        ' branches, so a new operations button has to go into both lists.
                        If gintIntegrationRemise = IntegRemiseEnum.Manuelle Then
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsLancer)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsNouveau)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsModifier)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsSupprimerLOperation)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsSupprimerLeFichier)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionOperation)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsImprimerFichier)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsImprimerOperations)
                            MontrerBouton(bsiBarreDOutilTransmissionOperationsImprimer)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsAide)
                        Else
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsLancer)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsNouveau)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsModifier)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsSupprimerLOperation)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsSupprimerLeFichier)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionOperation)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsImprimerFichier)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsImprimerOperations)
                            MontrerBouton(bsiBarreDOutilTransmissionOperationsImprimer)
                            MontrerBouton(bbiBarreDOutilTransmissionOperationsAide)
                        End If

                    ' Scenarios: seven items, with Lancer listed first.
                    Case (AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO)
                        MontrerBouton(bbiBarreDOutilTransmissionScenariosLancer)
                        MontrerBouton(bbiBarreDOutilTransmissionScenariosNouveau)
                        MontrerBouton(bbiBarreDOutilTransmissionScenariosModifier)
                        MontrerBouton(bbiBarreDOutilTransmissionScenariosSupprimer)
                        MontrerBouton(bbiBarreDOutilTransmissionScenariosApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilTransmissionScenariosImprimer)
                        MontrerBouton(bbiBarreDOutilTransmissionScenariosAide)

                End Select
            ' Signature module (parapheur). It has a pending-files node and a history node, with
            ' no search flags and no special mode.
            Case AccesModules.ListeModule.ModuleParapheur.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Pending files: six items, including sign all, sign and refuse.
                    Case (AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE)


                        MontrerBouton(bbiBarreDOutilParapheurFichiersEnAttenteToutSigner)
                        MontrerBouton(bbiBarreDOutilParapheurFichiersEnAttenteSigner)
                        MontrerBouton(bbiBarreDOutilParapheurFichiersEnAttenteRefuser)
                        MontrerBouton(bbiBarreDOutilParapheurFichiersEnAttenteApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilParapheurFichiersEnAttenteImprimer)
                        MontrerBouton(bbiBarreDOutilParapheurFichiersEnAttenteAide)

                    ' Signature history: five items. The preview for the selected element is
                    ' listed after help.
                    Case (AccesModules.ListeModule.ModuleParapheur.PARAPH_HISTORIQUE)

                        MontrerBouton(bbiBarreDOutilParapheurHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilParapheurHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilParapheurHistoriqueTicketSignature)
                        MontrerBouton(bbiBarreDOutilParapheurHistoriqueAide)
                        MontrerBouton(bbiBarreDOutilParapheurHistoriqueApercuAvantImpressionElementSelectionne)

                End Select
            ' Company module. Its four nodes pass fixed lists and read no flags.
            Case AccesModules.ListeModule.ModuleSociete.ValeurModule
                Select Case gstrNoeudSelectionne
                    ' Company records: six items.
                    Case (AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION)
                        MontrerBouton(bbiBarreDOutilSocieteSocieteNouveau)
                        MontrerBouton(bbiBarreDOutilSocieteSocieteModifier)
                        MontrerBouton(bbiBarreDOutilSocieteSocieteSupprimer)

                        MontrerBouton(bbiBarreDOutilSocieteSocieteApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilSocieteSocieteImprimer)
                        MontrerBouton(bbiBarreDOutilSocieteSocieteAide)

                    ' Bank accounts: eight items, including CopierVers and the issuer bank-details
                    ' preview.
                    Case (AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE)

                        MontrerBouton(bbiBarreDOutilSocieteComptesBancairesNouveau)
                        MontrerBouton(bbiBarreDOutilSocieteComptesBancairesModifier)
                        MontrerBouton(bbiBarreDOutilSocieteComptesBancairesSupprimer)

                        MontrerBouton(bbiBarreDOutilSocieteComptesBancairesCopierVers)
                        MontrerBouton(bbiBarreDOutilSocieteComptesBancairesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilSocieteComptesBancairesImprimer)
                        MontrerBouton(bbiBarreDOutilSocieteComptesBancairesApercuRIBEmetteur)
                        MontrerBouton(bbiBarreDOutilSocieteComptesBancairesAide)

                    ' Foreign-currency accounts: the same eight roles as bank accounts, using
                    ' their own item family.
                    Case (AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE)

                        MontrerBouton(bbiBarreDOutilSocieteComptesEnDevisesNouveau)
                        MontrerBouton(bbiBarreDOutilSocieteComptesEnDevisesModifier)
                        MontrerBouton(bbiBarreDOutilSocieteComptesEnDevisesSupprimer)

                        MontrerBouton(bbiBarreDOutilSocieteComptesEnDevisesCopierVers)
                        MontrerBouton(bbiBarreDOutilSocieteComptesEnDevisesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilSocieteComptesEnDevisesImprimer)
                        MontrerBouton(bbiBarreDOutilSocieteComptesEnDevisesApercuRIBEmetteur)
                        MontrerBouton(bbiBarreDOutilSocieteComptesEnDevisesAide)

                    ' Free accounts: four items, with no print or preview items.
                    Case (AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_LIBRE)
                        MontrerBouton(bbiBarreDOutilSocieteComptesLibresNouveau)
                        MontrerBouton(bbiBarreDOutilSocieteComptesLibresModifier)
                        MontrerBouton(bbiBarreDOutilSocieteComptesLibresSupprimer)
                        MontrerBouton(bbiBarreDOutilSocieteComptesLibresAide)

                End Select

            ' SEPA direct debit module, using the Europrelevement item family. The B2B module
            ' below passes these same item objects, so a property change on one of them shows
            ' under both modules.
            Case AccesModules.ListeModule.ModuleSEPADebitDirect.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE)

                        ' blnSpecial swaps the seven-item pending list for the seven-item
                        ' prepare-remittance set. This pending list contains no Rechercher item,
                        ' although blnEnfoncerBouton is still computed for it.
                        If blnSpecial = False Then ''sélection Normale
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE)
                            bblnRechercher = True
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise)
                            MontrerBouton(bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteAide)
                        Else
                            ' Prepare-remittance set for SEPA debits. strEtatSpecial becomes
                            ' "PrepRemise".
                            strEtatSpecial = "PrepRemise"

                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseAide)

                        End If

                    ' Recipients: nine items, with search state computed for this node constant.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES)
                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesNouveau)
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesModifier)
                        MontrerBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement)
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers)
                        MontrerBouton(bciBarreDOutilEuroprelevementDestinatairesRechercher)
                        MontrerBouton(bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEuroprelevementDestinatairesImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesAide)
                    ' Recipient groups: twelve items, including GestionGroupe and Echeancier. Only
                    ' bblnRechercher is set.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST)

                        bblnRechercher = True

                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesGestionGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesEcheancier)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeDestinataireDuGoupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeDestinataireDuGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesMiseAJourMontants)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGroupesDeDestinatairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGroupesDeDestinatairesImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAide)

                    ' Banks: six items.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_BANQUE)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesNouveau)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesModifier)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesSupprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesAide)

                    ' Automatic generation: five items.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE)

                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueSupprimerPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueCreerRemise)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueAide)

                    ' Grouped SEPA debits: ten items, with MiseAJourMontants listed between
                    ' preview and print.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES)

                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifier)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeVirementPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesAjouterLeDestinataireAuGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifierLeDestinataireDuGoupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeDestinataireDuGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesMiseAJourMontants)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesAide)

                    ' En-cours view: three items, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS)
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilEuroprelevementEnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEuroprelevementEnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEnCoursAide)

                    ' SEPA debit history: seven items, including letter and export.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueExport)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueAide)

                    ' Mandate management has eleven items, including three letter-customisation
                    ' items and previews for the migration letter and the mandate-update letter.
                    ' The B2B version below keeps seven of them.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsNouveau)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsModifier)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsSupprimer)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettre)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettreMigration)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettreNotification)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigration)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsImprimer)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsAide)
                End Select

            ' SEPA B2B direct debit module. It reuses the Europrelevement items of the core module
            ' with its own node constants.
            Case AccesModules.ListeModule.ModuleSEPADebitDirectB2B.ValeurModule
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE)

                        ' Same two sets as the core SEPA pending node: the normal seven-item list,
                        ' or prepare-remittance with strEtatSpecial set to "PrepRemise".
                        If blnSpecial = False Then ''sélection Normale
                            ' Search state is read with the B2B node constant, so the core and B2B
                            ' pending lists each keep their own state in
                            ' AfficherRecherche.StatusRecherche.
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE)
                            bblnRechercher = True
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise)
                            MontrerBouton(bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteAide)
                        Else
                            ' B2B prepare-remittance set. It passes the same item objects as the
                            ' core module's set.
                            strEtatSpecial = "PrepRemise"

                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseAide)

                        End If

                    ' B2B recipients: the same nine items as the core recipients node, with search
                    ' state keyed on the B2B constant.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES)
                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesNouveau)
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesModifier)
                        MontrerBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement)
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers)
                        MontrerBouton(bciBarreDOutilEuroprelevementDestinatairesRechercher)
                        MontrerBouton(bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEuroprelevementDestinatairesImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementDestinatairesAide)
                    ' B2B recipient groups: the same twelve items as the core module.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST)

                        bblnRechercher = True

                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesGestionGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesEcheancier)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeDestinataireDuGoupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeDestinataireDuGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesMiseAJourMontants)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGroupesDeDestinatairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGroupesDeDestinatairesImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAide)

                    ' B2B banks: six items.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesNouveau)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesModifier)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesSupprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementBanquesAide)

                    ' B2B automatic generation: five items.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE)

                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueSupprimerPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueCreerRemise)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueAide)

                    ' Grouped B2B debits: ten items, with MiseAJourMontants placed before preview,
                    ' unlike the core module's order.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES)

                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifier)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeVirementPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesAjouterLeDestinataireAuGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifierLeDestinataireDuGoupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeDestinataireDuGroupe)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesMiseAJourMontants)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesAide)

                    ' B2B en-cours: three items, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS)
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilEuroprelevementEnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEuroprelevementEnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementEnCoursAide)

                    ' B2B history: seven items, identical to the core history.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueExport)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilEuroprelevementHistoriqueAide)

                    ' B2B mandates: seven items, without the three letter-customisation items and
                    ' without the migration-letter preview that the core mandate node adds.
                    Case (AccesModules.ListeModule.ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsNouveau)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsModifier)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsSupprimer)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsImprimer)
                        MontrerBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat)

                        MontrerBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsAide)
                End Select

            ' SEPA credit transfer module, using the Eurovirement item family. Same node layout as
            ' SEPA debits, except that it has no automatic generation or mandate nodes.
            Case (AccesModules.ListeModule.ModuleSEPACreditTransfert.ValeurModule)
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE)

                        ' blnSpecial selects between the eight-item pending list, which includes
                        ' Rechercher, and the seven-item prepare-remittance set.
                        If blnSpecial = False Then ''sélection Normale
                            ' Search state for the pending SEPA transfers is computed in normal
                            ' mode only.
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE)
                            bblnRechercher = True
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise)
                            MontrerBouton(bciBarreDOutilEurovirementEurovirementsEnAttenteRechercher)
                            MontrerBouton(bsiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilEurovirementEurovirementsEnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttenteAide)
                        Else
                            ' Prepare-remittance set for SEPA transfers. strEtatSpecial becomes
                            ' "PrepRemise".
                            strEtatSpecial = "PrepRemise"

                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseAide)

                        End If

                    ' Beneficiaries: nine items, with the Eurovirement creation item in the
                    ' per-beneficiary action slot.
                    Case (AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES)
                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilEurovirementBeneficiairesNouveau)
                        MontrerBouton(bbiBarreDOutilEurovirementBeneficiairesModifier)
                        MontrerBouton(bsiBarreDOutilEurovirementBeneficiairesSupprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementBeneficiairesEurovirement)
                        MontrerBouton(bbiBarreDOutilEurovirementBeneficiairesCopierVers)
                        MontrerBouton(bciBarreDOutilEurovirementBeneficiairesRechercher)
                        MontrerBouton(bsiBarreDOutilEurovirementBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEurovirementBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementBeneficiairesAide)

                    ' Beneficiary groups: ten items. Only bblnRechercher is set.
                    Case (AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF)

                        bblnRechercher = True

                        MontrerBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesMiseAJourMontants)
                        MontrerBouton(bsiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEurovirementGroupesDeBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesAide)

                    ' Banks: six items.
                    Case (AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE)
                        MontrerBouton(bbiBarreDOutilEurovirementBanquesNouveau)
                        MontrerBouton(bbiBarreDOutilEurovirementBanquesModifier)
                        MontrerBouton(bbiBarreDOutilEurovirementBanquesSupprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementBanquesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEurovirementBanquesImprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementBanquesAide)

                    ' Grouped SEPA transfers: ten items, with MiseAJourMontants between preview
                    ' and print.
                    Case (AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES)

                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesModifier)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeVirementPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesAjouterLeBeneficiaireAuGroupe)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesMiseAJourMontants)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesImprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementEurovirementsGroupesAide)

                    ' En-cours view: three items, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS)
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilEurovirementEnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilEurovirementEnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementEnCoursAide)

                    ' SEPA transfer history: seven items.
                    Case (AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilEurovirementHistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilEurovirementHistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementHistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilEurovirementHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilEurovirementHistoriqueExport)
                        MontrerBouton(bbiBarreDOutilEurovirementHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilEurovirementHistoriqueAide)

                End Select

            ' SMR module. Besides the usual pending, recipient, group, generation, grouped,
            ' en-cours and history nodes, it has a flow-tracking node and an
            ' additional-information node.
            Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.ValeurModule)
                Select Case gstrNoeudSelectionne
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE)

                        ' Normal mode gives the eight-item pending list with search. Special mode
                        ' gives the seven-item prepare-remittance set.
                        If blnSpecial = False Then ''sélection Normale
                            ' Search state for the SMR pending list is computed in normal mode
                            ' only.
                            blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_ATTENTE)
                            bblnRechercher = True
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttenteNouveau)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttenteModifier)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttenteSupprimer)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemise)
                            MontrerBouton(bciBarreDOutilSMRSMRsEnAttenteRechercher)
                            MontrerBouton(bsiBarreDOutilSMRSMRsEnAttenteApercuAvantImpression)
                            MontrerBouton(bsiBarreDOutilSMRSMRsEnAttenteImprimer)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttenteAide)
                        Else
                            ' Prepare-remittance set for SMR. strEtatSpecial becomes "PrepRemise".
                            strEtatSpecial = "PrepRemise"

                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseToutSelectionner)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseToutDeselectionner)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseAnnuler)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseCreerRemise)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseApercuAvantImpression)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseImprimer)
                            MontrerBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseAide)

                        End If

                    ' Recipients: nine items. The per-recipient action here is
                    ' NouvelleDemandeReglement.
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES)
                        blnEnfoncerBouton = AfficherRecherche.StatusRecherche(AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_DESTINATAIRES)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilSMRBeneficiairesNouveau)
                        MontrerBouton(bbiBarreDOutilSMRBeneficiairesModifier)
                        MontrerBouton(bsiBarreDOutilSMRBeneficiairesSupprimer)
                        MontrerBouton(bbiBarreDOutilSMRNouvelleDemandeReglement)
                        MontrerBouton(bbiBarreDOutilSMRBeneficiairesCopierVers)
                        MontrerBouton(bciBarreDOutilSMRBeneficiairesRechercher)
                        MontrerBouton(bsiBarreDOutilSMRBeneficiairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilSMRBeneficiairesImprimer)
                        MontrerBouton(bbiBarreDOutilSMRBeneficiairesAide)
                    ' Recipient groups: eleven items, including Echeancier after
                    ' MiseAJourMontants. Only bblnRechercher is set.
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPE_DEST)

                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesNouveauGroupe)
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesModifierLeGroupe)
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesSupprimerLeGroupe)
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesAjouterAuGroupe)
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesMiseAJourMontants)
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesEcheancier)
                        MontrerBouton(bsiBarreDOutilSMRGroupesDeDestinatairesApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilSMRGroupesDeDestinatairesImprimer)
                        MontrerBouton(bbiBarreDOutilSMRGroupesDeDestinatairesAide)

                    ' Automatic generation: five items.
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO)

                        MontrerBouton(bbiBarreDOutilSMRGenerationAutomatiqueSupprimerPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilSMRGenerationAutomatiqueCreerRemise)
                        MontrerBouton(bbiBarreDOutilSMRGenerationAutomatiqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilSMRGenerationAutomatiqueImprimer)
                        MontrerBouton(bbiBarreDOutilSMRGenerationAutomatiqueAide)

                    ' Grouped SMR: ten items, with a delete item specific to this module in the
                    ' second position.
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_GROUPES)

                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesModifier)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesSupprimerLaDREPourCetteRemise)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesCreerRemise)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesAjouterLeBeneficiaireAuGroupe)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesModifierLeBeneficiaireDuGoupe)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesSupprimerLeBeneficiaireDuGroupe)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesMiseAJourMontants)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesImprimer)
                        MontrerBouton(bbiBarreDOutilSMRSMRsGroupesAide)

                    ' En-cours view: three items, with bblnRechercher set True.
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_EN_COURS)
                        bblnRechercher = True
                        MontrerBouton(bsiBarreDOutilSMREnCoursApercuAvantImpression)
                        MontrerBouton(bsiBarreDOutilSMREnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilSMREnCoursAide)

                    ' SMR history: seven items, including letter and export.
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_HISTORIQUE)
                        MontrerBouton(bbiBarreDOutilSMRHistoriqueCorriger)
                        MontrerBouton(bbiBarreDOutilSMRHistoriqueSupprimer)
                        MontrerBouton(bbiBarreDOutilSMRHistoriqueLettreDAccompagnement)
                        MontrerBouton(bbiBarreDOutilSMRHistoriqueApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilSMRHistoriqueExport)
                        MontrerBouton(bbiBarreDOutilSMRHistoriqueImprimer)
                        MontrerBouton(bbiBarreDOutilSMRHistoriqueAide)

                    ' Flow tracking sets bblnRechercher and passes three items of its own.
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX)
                        bblnRechercher = True
                        MontrerBouton(bbiBarreDOutilSMRSuiviDeFluxRecevoirRetoursSEPAmail)
                        MontrerBouton(bbiBarreDOutilSMRSuiviDeFluxRepresenterDRE)
                        MontrerBouton(bbiBarreDOutilSMRSuiviDeFluxApercuAvantImpression)

                        ' Print and help on this node are the en-cours node's items, so a change
                        ' to those two items affects both nodes.
                        MontrerBouton(bsiBarreDOutilSMREnCoursImprimer)
                        MontrerBouton(bbiBarreDOutilSMREnCoursAide)


                    ' Additional information: six items, with Integration listed after help.
                    Case (AccesModules.ListeModule.ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES)
                        MontrerBouton(bbiBarreDOutilSMRInformationsComplementairesRecevoirRetoursSEPAmail)
                        MontrerBouton(bbiBarreDOutilSMRInformationsComplementairesSupprimer)
                        MontrerBouton(bbiBarreDOutilSMRInformationsComplementairesApercuAvantImpression)
                        MontrerBouton(bbiBarreDOutilSMRInformationsComplementairesImprimer)
                        MontrerBouton(bbiBarreDOutilSMRInformationsComplementairesAide)
                        MontrerBouton(bbiBarreDOutilSMRInformationsComplementairesIntegration)

                End Select

        End Select

        ' Closes the batch opened by BeginUpdate. It runs for every module and node, including
        ' values that matched no Case, so the bar leaves update mode on each normal exit.
        gfrmMainForm.barBarreDOutil.EndUpdate()

    End Sub

End Module
