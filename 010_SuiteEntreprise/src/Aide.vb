' Chooses a help topic for the current window or node and opens it in the application's help file
' through the main form's HelpProvider. Three private fields carry the request between the two
' public methods. AideMajParametres stores a node id, an anchor fragment and a special-case key.
' AideAfficherAide then turns them into a topic path such as "Portefeuille/Clients.htm#Creer",
' shows that topic and puts the fields back to their initial values. The special-case key is
' tested before the node, so a key matched in that first pass decides the topic whatever the node
' is.
Imports TurboDLL

''' <summary>
''' Holds the pending help request. The fields are private, so they change only through
''' AideMajParametres, the node fallback and the reset at the end of AideAfficherAide.
''' </summary>
Module Aide
    'Stocker le futur path
    Private strExtensionNomFic As String = ""
    ''' <summary>
    ''' Special-case key; empty means no special case. Keys such as "LETTRE" or "PROFILS" are
    ''' matched in the first Select of AideAfficherAide and win over the node. Keys such as "REMISE
    ''' EFFETS" or "REMISE VIREMENTS" are not in that first list, so they fall through and take
    ''' effect only inside the node branch that tests them.
    ''' </summary>
    Private strSpecial As String = ""
    ''' <summary>
    ''' "-1" means no node was given. AideAfficherAide swaps it for gstrNoeudSelectionne, and both
    ''' methods restore "-1" as the resting value. A node id equal to the string "-1" therefore can
    ''' never be requested explicitly.
    ''' </summary>
    Private strNoeud As String = "-1"

    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Afficher l'aide de la fenetre en cours de creation
    ''' </summary>
    ''' -----------------------------------------------------------------------------
    Public Sub AideAfficherAide()
        'Charger le url de la fenetre
        Dim strResultatAide As String = "Accueil/Accueil.htm" 'Par defaut
        ' Both results start at the home topic. Any path through the Selects that assigns nothing
        ' leaves "Accueil/Accueil.htm" as the topic that opens. That covers an unknown node, an
        ' unmatched key on the start page and the RFT case further down.
        Dim strLibelleAide As String = "Accueil"

        ' Without an explicit node, the global gstrNoeudSelectionne is used. The field is only
        ' overwritten here for the current call; the reset at the end restores "-1", so the next
        ' call consults the global again.
        If Aide.strNoeud = "-1" Then Aide.strNoeud = gstrNoeudSelectionne

        'voir le cas special
        Select Case Aide.strSpecial
            ' LETTRE, CERTIFICATS, PROFILS and COURSDEVISES ignore strExtensionNomFic and always
            ' open the same page. COURSDEVISES carries its own fixed anchor "#Cours".
            Case "LETTRE"
                strResultatAide = "Utilitaires/Lettres_d_accompagnement.htm"
                strLibelleAide = "Lettre d'accompagnement"
            Case "CERTIFICATS"
                strResultatAide = "Transmission/Ebics.htm"
                strLibelleAide = "Ebics"
            Case "PROFILS"
                strResultatAide = "Accueil/Gestion_des_profils.htm"
                strLibelleAide = "Gestion des profils"
            Case "COURSDEVISES"
                strResultatAide = "Relevé/Tableau_de_trésorerie_-_Consolidation.htm#Cours"
                strLibelleAide = "Modifier les cours des devises"
            Case "TURBO@RATING"
                strResultatAide = "Utilitaires/Turbo_@rating.htm" & Aide.strExtensionNomFic
                Select Case Aide.strExtensionNomFic
                    Case "#GestionDuRisque" : strLibelleAide = "Gestion du risque (Portefeuille)"
                    Case "#Sirénisation" : strLibelleAide = "Sirénisation"
                    Case "#Changements" : strLibelleAide = "Changements d'appréciation"
                    Case Else : strLibelleAide = "Turbo @rating"
                End Select
            ' Only the path is set here and the fragment is ignored, so the label keeps its
            ' "Accueil" default.
            Case "CONVBENEFICIAIRES"
                strResultatAide = "Utilitaires/Conv_beneficiaires.htm"
            ' From here down to DIAG_PARAPHEUR each key appends the fragment unchanged and sets
            ' only the path. With an empty fragment the bare page opens, for example
            ' "Parapheur/Parapheur.htm".
            Case "GESTION_PARAPHEUR"
                strResultatAide = "Parapheur/Parapheur.htm" & Aide.strExtensionNomFic
            Case "MODES_SIGNATURE_PARAPHEUR"
                strResultatAide = "Parapheur/Modes_de_Signature.htm" & Aide.strExtensionNomFic
            Case "PROFILS_PARAPHEUR"
                strResultatAide = "Parapheur/Configurer_les_Profils.htm" & Aide.strExtensionNomFic
            Case "REL_INTEGRATION_ECRITURES_COMPTABLES"
                strResultatAide = "Trésorerie/Intégration_des_écritures_comptables.htm" & Aide.strExtensionNomFic
            Case "REL_PARAM_INTEGRATION_ECRITURES_COMPTABLES"
                strResultatAide = "Trésorerie/Parametrage_Integration_des_écritures_comptables.htm" & Aide.strExtensionNomFic
            Case "SERVICES_PARAPHEUR"
                strResultatAide = "Parapheur/Paramétrer_les_services.htm" & Aide.strExtensionNomFic
            ' This key opens the same page as the TRESO_RAPPROCHEMENT node branch further down. A
            ' special-key request and a node request therefore land on the same topic.
            Case "RAPPROCHEMENT"
                strResultatAide = "Trésorerie/Rappro.htm" & Aide.strExtensionNomFic
            Case "CONTROLE_BIC_IBAN"
                strResultatAide = "Utilitaires/ControleCoherenceBicIban.htm" & Aide.strExtensionNomFic
            Case "CONTROLE_COMPTE"
                strResultatAide = "Utilitaires/ControleCoherenceCompte.htm" & Aide.strExtensionNomFic
            Case "DIAG_PARAPHEUR"
                strResultatAide = "Utilitaires/DiagnosticParapheur.htm" & Aide.strExtensionNomFic
            ' No first-pass key matched. This also covers the empty key and the node-level keys
            ' such as "REMISE VIREMENTS". The choice now depends on which module is selected.
            Case Else
                ' On the start-page module the node is never consulted. Only "PARAMETRAGE" changes
                ' the topic, and any other key leaves the home defaults in place.
                If TurboDLL.General.gstrModuleSelectionne = AccesModules.ListeModule.ModulePageDemarrage.ValeurModule Then
                    Select Case Aide.strSpecial
                        Case "PARAMETRAGE"
                            strResultatAide = "Accueil/Parametrage.htm" & Aide.strExtensionNomFic
                            strLibelleAide = "Paramétrage"
                    End Select
                Else
                    ' Second pass on the node id, compared with constants from the
                    ' AccesModules.ListeModule groups. Select Case runs only the first matching
                    ' Case, so if two constants shared a value only the earlier branch would be
                    ' used.
                    Select Case Aide.strNoeud
                        ' Typical node pattern: the fragment is appended to the page and also
                        ' picks the label. For example, node SOC_DOMICILIATION with "#Creer" gives
                        ' "Société/Domiciliation.htm#Creer" labelled "Créer une société". An
                        ' unknown fragment is still appended but gets the generic label.
                        Case AccesModules.ListeModule.ModuleSociete.SOC_DOMICILIATION
                            strResultatAide = "Société/Domiciliation.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer une société"
                                Case "#Modifier" : strLibelleAide = "Modifier une société"
                                Case Else : strLibelleAide = "Domiciliation"
                            End Select
                        ' Same pattern with an extra "#Parametrer" fragment for the
                        ' default-operation section of the accounts page.
                        Case AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE
                            strResultatAide = "Société/Comptes_bancaires.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un compte (Société)"
                                Case "#Modifier" : strLibelleAide = "Modifier un compte (Société)"
                                Case "#Parametrer" : strLibelleAide = "Paramétrer une opération par défaut"
                                Case Else : strLibelleAide = "Comptes bancaires"
                            End Select
                        ' The currency-account page follows the same three fragments as the plain
                        ' account node, with its own page name.
                        Case AccesModules.ListeModule.ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
                            strResultatAide = "Société/Comptes_bancaires_en_devises.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un compte en devises (Société)"
                                Case "#Modifier" : strLibelleAide = "Modifier un compte en devises (Société)"
                                Case "#Parametrer" : strLibelleAide = "Paramétrer une opération par défaut"
                                Case Else : strLibelleAide = "Comptes bancaires"
                            End Select
                        ' The portfolio node tests the special key again. "REMISE EFFETS" reaches
                        ' here because the first pass did not match it, and it switches to the
                        ' remise page with a fixed label. Otherwise the stock page opens, with the
                        ' fragment choosing create, modify or the generic label.
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_PORTEFEUILLE
                            Select Case Aide.strSpecial
                                Case "REMISE EFFETS"
                                    strResultatAide = "Portefeuille/Creer_une_remise_d_effets.htm" & Aide.strExtensionNomFic
                                    strLibelleAide = "Créer une remise d'effets"
                                Case Else
                                    strResultatAide = "Portefeuille/Effets_en_stock.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un effet"
                                        Case "#Modifier" : strLibelleAide = "Modifier un effet"
                                        Case Else : strLibelleAide = "Effets en stock"
                                    End Select
                            End Select
                        ' Four fragments are recognised here, including "#Copier" and
                        ' "#Supprimer_compte". Each one is also appended, for example
                        ' "Portefeuille/Clients.htm#Supprimer_compte".
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_CLIENTS
                            strResultatAide = "Portefeuille/Clients.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un client"
                                Case "#Modifier" : strLibelleAide = "Modifier un client"
                                Case "#Copier" : strLibelleAide = "Copier un client d'une société à une autre"
                                Case "#Supprimer_compte" : strLibelleAide = "Supprimer un compte (Client)"
                                Case Else : strLibelleAide = "Clients"
                            End Select
                        ' This node sends the user into the Turbo @rating page at the fixed anchor
                        ' "#IndicePondere". Any fragment passed in is dropped.
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_RISQUE_CLIENT
                            strResultatAide = "Utilitaires/Turbo_@rating.htm#IndicePondere"
                            strLibelleAide = "Indice pondéré"
                        ' Two node constants share one topic. The fragment is ignored for both.
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CC, AccesModules.ListeModule.ModulePortefeuille.PORT_EN_COURS_CB
                            strResultatAide = "Portefeuille/Encours_(Portefeuille).htm"
                            strLibelleAide = "Encours (Portefeuille)"
                        ' History pages open at the top of the page; no fragment is appended.
                        Case AccesModules.ListeModule.ModulePortefeuille.PORT_HISTORIQUE
                            strResultatAide = "Portefeuille/Historique_(Portefeuille).htm"
                            strLibelleAide = "Historique (Portefeuille)"
                        ' Same remise switch as the portfolio node, keyed on "REMISE
                        ' PRELEVEMENTS". Without that key, the pending page opens with the
                        ' create/modify fragments.
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                            Select Case Aide.strSpecial
                                Case "REMISE PRELEVEMENTS"
                                    strResultatAide = "Prélèvement/Creer_une_remise_de_prelevements.htm" & Aide.strExtensionNomFic
                                    strLibelleAide = "Créer une remise de prélèvements"
                                Case Else
                                    strResultatAide = "Prélèvement/Prelevement.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un prélèvement"
                                        Case "#Modifier" : strLibelleAide = "Modifier un prélèvement"
                                        Case Else : strLibelleAide = "Prélèvements en attente"
                                    End Select
                            End Select
                        ' The fragment is appended to the page, but the label stays fixed whatever
                        ' the fragment is.
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                            strResultatAide = "Prélèvement/Generation_auto_(Prelevement).htm" & Aide.strExtensionNomFic
                            strLibelleAide = "Génération automatique"
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                            strResultatAide = "Prélèvement/Prelevements_groupes.htm" & Aide.strExtensionNomFic
                            strLibelleAide = "Prélèvements groupés"
                        ' Same four-fragment pattern as the clients node: "#Creer", "#Modifier",
                        ' "#Copier" and "#Supprimer_compte".
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_DESTINATAIRES
                            strResultatAide = "Prélèvement/Destinataires.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un destinataire"
                                Case "#Modifier" : strLibelleAide = "Modifier un destinataire"
                                Case "#Copier" : strLibelleAide = "Copier un destinataire d'une société à une autre"
                                Case "#Supprimer_compte" : strLibelleAide = "Supprimer un compte (Destinataire)"
                                Case Else : strLibelleAide = "Destinataires"
                            End Select
                        ' Group pages recognise their own fragments: "#AjouterDest",
                        ' "#ModifierDest" and "#MAJMontants". An unknown one gets the generic
                        ' group label.
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_GROUPE_DEST
                            strResultatAide = "Prélèvement/Groupes_de_destinataires.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un groupe de destinataires"
                                Case "#AjouterDest" : strLibelleAide = "Ajouter un destinataire à un groupe"
                                Case "#ModifierDest" : strLibelleAide = "Modifier un destinataire (Groupes de destinataires)"
                                Case "#MAJMontants" : strLibelleAide = "Mettre à jour les montants (Groupes de destinataires)"
                                Case Else : strLibelleAide = "Groupes de destinataires"
                            End Select
                        ' Encours and history topics for this module are fixed pages and ignore
                        ' the fragment.
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_EN_COURS
                            strResultatAide = "Prélèvement/Encours_(Prelevement).htm"
                            strLibelleAide = "Encours (Prélèvement)"
                        Case AccesModules.ListeModule.ModulePrelevement.PREL_HISTORIQUE
                            strResultatAide = "Prélèvement/Historique_(Prelevement).htm"
                            strLibelleAide = "Historique (Prélèvement)"
                        ' "REMISE VIREMENTS" is shared by the pending nodes of this module, the
                        ' VIREUR module, the VIRINT module and the MT101 module. The node decides
                        ' which remise page it opens; here it is
                        ' "Virement/Creer_une_remise_de_virements.htm" plus the fragment.
                        Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                            Select Case Aide.strSpecial
                                Case "REMISE VIREMENTS"
                                    strResultatAide = "Virement/Creer_une_remise_de_virements.htm" & Aide.strExtensionNomFic
                                    strLibelleAide = "Créer une remise de virements"
                                Case Else
                                    strResultatAide = "Virement/Virements.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un virement"
                                        Case "#Modifier" : strLibelleAide = "Modifier un virement"
                                        Case Else : strLibelleAide = "Virements en attente"
                                    End Select
                            End Select
                        ' The fragment is appended here while the label stays fixed.
                        Case AccesModules.ListeModule.ModuleVirement.VIR_VIREMENTS_GROUPES
                            strResultatAide = "Virement/Virements_groupés.htm" & Aide.strExtensionNomFic
                            strLibelleAide = "Virements groupés"
                        ' Beneficiary pages follow the same four-fragment pattern as the other
                        ' third-party lists.
                        Case AccesModules.ListeModule.ModuleVirement.VIR_BENEFICIAIRES
                            strResultatAide = "Virement/Bénéficiaires.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un bénéficiaire"
                                Case "#Modifier" : strLibelleAide = "Modifier un bénéficiaire"
                                Case "#Copier" : strLibelleAide = "Copier un bénéficiaire d'une société à une autre"
                                Case "#Supprimer_compte" : strLibelleAide = "Supprimer un compte (Bénéficiaire)"
                                Case Else : strLibelleAide = "Bénéficiaires"
                            End Select
                        ' The group fragments here are "#AjouterBenef" and "#ModifierBenef" rather
                        ' than the "Dest" forms used by the direct-debit groups. Callers must pass
                        ' the spelling that belongs to this node.
                        Case AccesModules.ListeModule.ModuleVirement.VIR_GROUPE_BENEF
                            strResultatAide = "Virement/Groupes_de_beneficiaires.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un groupe de bénéficiaires"
                                Case "#AjouterBenef" : strLibelleAide = "Ajouter un bénéficiaire à un groupe"
                                Case "#ModifierBenef" : strLibelleAide = "Modifier un bénéficiaire (Groupes de bénéficiaires)"
                                Case "#MAJMontants" : strLibelleAide = "Mettre à jour les montants (Groupes de bénéficiaires)"
                                Case Else : strLibelleAide = "Groupes de bénéficiaires"
                            End Select
                        ' Fixed pages; the fragment is ignored.
                        Case AccesModules.ListeModule.ModuleVirement.VIR_EN_COURS
                            strResultatAide = "Virement/Encours_(Virement).htm"
                            strLibelleAide = "Encours (Virement)"
                        Case AccesModules.ListeModule.ModuleVirement.VIR_HISTORIQUE
                            strResultatAide = "Virement/Historique_(Virement).htm"
                            strLibelleAide = "Historique (Virement)"
                        ' For this node the same "REMISE VIREMENTS" key opens
                        ' "Virement_européen/Creer_une_remise_de_virements_europeens.htm" with the
                        ' fragment appended.
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                            Select Case Aide.strSpecial
                                Case "REMISE VIREMENTS"
                                    strResultatAide = "Virement_européen/Creer_une_remise_de_virements_europeens.htm" & Aide.strExtensionNomFic
                                    strLibelleAide = "Créer une remise de virements européens"
                                Case Else
                                    strResultatAide = "Virement_européen/Virements_européens_en_attente.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un virement européen"
                                        Case "#Modifier" : strLibelleAide = "Modifier un virement européen"
                                        Case Else : strLibelleAide = "Virements européens en attente"
                                    End Select
                            End Select
                        ' The fragment is appended and the label is fixed.
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                            strResultatAide = "Virement_européen/Virements_européens_groupés.htm" & Aide.strExtensionNomFic
                            strLibelleAide = "Virements européens groupés"
                        ' Bank pages recognise only create and modify.
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_BANQUE
                            strResultatAide = "Virement_européen/Banques.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer une banque"
                                Case "#Modifier" : strLibelleAide = "Modifier une banque"
                                Case Else : strLibelleAide = "Banques"
                            End Select
                        ' The European beneficiaries use the four-fragment pattern under the
                        ' "Virement_européen/" folder.
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_BENEFICIAIRES
                            strResultatAide = "Virement_européen/Bénéficiaires_européens.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un bénéficiaire européen"
                                Case "#Modifier" : strLibelleAide = "Modifier un bénéficiaire européen"
                                Case "#Copier" : strLibelleAide = "Copier un bénéficiaire européen d'une société à une autre"
                                Case "#Supprimer_compte" : strLibelleAide = "Supprimer un compte (Bénéficiaire européen)"
                                Case Else : strLibelleAide = "Bénéficiaires européens"
                            End Select
                        ' The group fragments match the other beneficiary groups: "#AjouterBenef",
                        ' "#ModifierBenef" and "#MAJMontants".
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_GROUPE_BENEF
                            strResultatAide = "Virement_européen/Groupes_de_bénéficiaires_européens.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un groupe de bénéficiaires européens"
                                Case "#AjouterBenef" : strLibelleAide = "Ajouter un bénéficiaire européen à un groupe"
                                Case "#ModifierBenef" : strLibelleAide = "Modifier un bénéficiaire européen (Groupes de bénéficiaires européens)"
                                Case "#MAJMontants" : strLibelleAide = "Mettre à jour les montants (Groupes de bénéficiaires européens)"
                                Case Else : strLibelleAide = "Groupes de bénéficiaires européens"
                            End Select
                        ' Fixed pages; the fragment is ignored.
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_EN_COURS
                            strResultatAide = "Virement_européen/Encours_(Virement_européen).htm"
                            strLibelleAide = "Encours (Virement européen)"
                        Case AccesModules.ListeModule.ModuleVIREUR.VIREUR_HISTORIQUE
                            strResultatAide = "Virement_européen/Historique_(Virement_européen).htm"
                            strLibelleAide = "Historique (Virement_européen)"
                        ' For this node the shared remise key opens the international remise page.
                        ' Without it, the pending page opens with the create/modify fragments.
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                            Select Case Aide.strSpecial
                                Case "REMISE VIREMENTS"
                                    strResultatAide = "Virement_international/Creer_une_remise_de_virements_internationaux.htm" & Aide.strExtensionNomFic
                                    strLibelleAide = "Créer une remise de virements internationaux"
                                Case Else
                                    strResultatAide = "Virement_international/Virements_internationaux_en_attente.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un virement international"
                                        Case "#Modifier" : strLibelleAide = "Modifier un virement international"
                                        Case Else : strLibelleAide = "Virements internationaux en attente"
                                    End Select
                            End Select
                        ' When General.gblnModuleRFTEnCours is True nothing is assigned here. The
                        ' home defaults then remain and "Accueil/Accueil.htm" opens.
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                            If General.gblnModuleRFTEnCours Then
                                'PASDEMENU
                            Else
                                strResultatAide = "Virement_international/Virements_internationaux_groupés.htm" & Aide.strExtensionNomFic
                                strLibelleAide = "Virements internationaux groupés"
                            End If
                        ' Create and modify fragments; any other fragment is appended with the
                        ' generic label.
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_BANQUE
                            strResultatAide = "Virement_international/Banques_internationales.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer une banque"
                                Case "#Modifier" : strLibelleAide = "Modifier une banque"
                                Case Else : strLibelleAide = "Banques internationales"
                            End Select
                        ' The country fragments are "#Creer" and "#Modifier". An unknown fragment
                        ' gets the currency label.
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_PAYS_DEVISES
                            strResultatAide = "Virement_international/Pays_et_devises.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un pays"
                                Case "#Modifier" : strLibelleAide = "Modifier un pays"
                                Case Else : strLibelleAide = "Devises (Virement international)"
                            End Select
                        ' Same four-fragment beneficiary pattern under the
                        ' "Virement_international/" folder.
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_BENEFICIAIRES
                            strResultatAide = "Virement_international/Beneficiaires_internationaux.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un bénéficiaire international"
                                Case "#Modifier" : strLibelleAide = "Modifier un bénéficiaire international"
                                Case "#Copier" : strLibelleAide = "Copier un bénéficiaire international d'une société à une autre"
                                Case "#Supprimer_compte" : strLibelleAide = "Supprimer un compte (Bénéficiaire international)"
                                Case Else : strLibelleAide = "Bénéficiaires internationaux"
                            End Select
                        ' Same group fragments as the other beneficiary groups.
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_GROUPE_BENEF
                            strResultatAide = "Virement_international/Groupes_de_bénéficiaires_internationaux.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un groupe de bénéficiaires internationaux"
                                Case "#AjouterBenef" : strLibelleAide = "Ajouter un bénéficiaire international à un groupe"
                                Case "#ModifierBenef" : strLibelleAide = "Modifier un bénéficiaire international (Groupes de bénéficiaires internationaux)"
                                Case "#MAJMontants" : strLibelleAide = "Mettre à jour les montants (Groupes de bénéficiaires internationaux)"
                                Case Else : strLibelleAide = "Groupes de bénéficiaires internationaux"
                            End Select
                        ' Fixed pages; the fragment is ignored.
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_EN_COURS
                            strResultatAide = "Virement_international/Encours_(Virement_international).htm"
                            strLibelleAide = "Encours (Virement international)"
                        Case AccesModules.ListeModule.ModuleVIRINT.VIRINT_HISTORIQUE
                            strResultatAide = "Virement_international/Historique_(Virement_international).htm"
                            strLibelleAide = "Historique (Virement_international)"

                        ' The MT101 branches mirror the international ones case for case. Every
                        ' page sits under "MT101/" with an "mt101_" prefix, and "REMISE VIREMENTS"
                        ' opens "MT101/mt101_creer_une_remise_de_mt101.htm" plus the fragment.
                        Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                            Select Case Aide.strSpecial
                                Case "REMISE VIREMENTS"
                                    strResultatAide = "MT101/mt101_creer_une_remise_de_mt101.htm" & Aide.strExtensionNomFic
                                    strLibelleAide = "Créer une remise de MT101"
                                Case Else
                                    strResultatAide = "MT101/mt101_mt101_en_attente.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un MT101"
                                        Case "#Modifier" : strLibelleAide = "Modifier un MT101"
                                        Case Else : strLibelleAide = "MT101 en attente"
                                    End Select
                            End Select
                        ' The fragment is appended and the label is fixed.
                        Case AccesModules.ListeModule.ModuleMT101.MT101_VIREMENTS_GROUPES
                            strResultatAide = "MT101/mt101_mt101_groupés.htm" & Aide.strExtensionNomFic
                            strLibelleAide = "MT101 groupés"
                        ' Create and modify fragments, as in the international bank branch.
                        Case AccesModules.ListeModule.ModuleMT101.MT101_BANQUE
                            strResultatAide = "MT101/mt101_Banques_internationales.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer une banque"
                                Case "#Modifier" : strLibelleAide = "Modifier une banque"
                                Case Else : strLibelleAide = "Banques internationales"
                            End Select
                        ' Same country fragments, with the MT101 currency label as the fallback.
                        Case AccesModules.ListeModule.ModuleMT101.MT101_PAYS_DEVISES
                            strResultatAide = "MT101/mt101_Pays_et_devises.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un pays"
                                Case "#Modifier" : strLibelleAide = "Modifier un pays"
                                Case Else : strLibelleAide = "Devises (MT101)"
                            End Select
                        ' Same four-fragment beneficiary pattern.
                        Case AccesModules.ListeModule.ModuleMT101.MT101_BENEFICIAIRES
                            strResultatAide = "MT101/mt101_Beneficiaires_internationaux.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un bénéficiaire international"
                                Case "#Modifier" : strLibelleAide = "Modifier un bénéficiaire international"
                                Case "#Copier" : strLibelleAide = "Copier un bénéficiaire international d'une société à une autre"
                                Case "#Supprimer_compte" : strLibelleAide = "Supprimer un compte (Bénéficiaire international)"
                                Case Else : strLibelleAide = "Bénéficiaires internationaux"
                            End Select
                        ' Same group fragments as the international groups.
                        Case AccesModules.ListeModule.ModuleMT101.MT101_GROUPE_BENEF
                            strResultatAide = "MT101/mt101_Groupes_de_bénéficiaires_internationaux.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un groupe de bénéficiaires internationaux"
                                Case "#AjouterBenef" : strLibelleAide = "Ajouter un bénéficiaire international à un groupe"
                                Case "#ModifierBenef" : strLibelleAide = "Modifier un bénéficiaire international (Groupes de bénéficiaires internationaux)"
                                Case "#MAJMontants" : strLibelleAide = "Mettre à jour les montants (Groupes de bénéficiaires internationaux)"
                                Case Else : strLibelleAide = "Groupes de bénéficiaires internationaux"
                            End Select
                        ' Fixed pages; the fragment is ignored.
                        Case AccesModules.ListeModule.ModuleMT101.MT101_EN_COURS
                            strResultatAide = "MT101/mt101_Encours_(MT101).htm"
                            strLibelleAide = "Encours (MT101)"
                        Case AccesModules.ListeModule.ModuleMT101.MT101_HISTORIQUE
                            strResultatAide = "MT101/mt101_Historique_(MT101).htm"
                            strLibelleAide = "Historique (MT101)"

                        ' The only fragment recognised here is "#Intégrer", and it is appended
                        ' like any other.
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_BOITE_DENVOI
                            strResultatAide = "Transmission/Boite_d_envoi.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Intégrer" : strLibelleAide = "Intégrer en prévisionnel"
                                Case Else : strLibelleAide = "Boite d'envoi"
                            End Select
                        ' Servers, operations and scenarios share the create/modify fragment
                        ' pattern.
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_SERVEUR
                            strResultatAide = "Transmission/Serveurs.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un serveur"
                                Case "#Modifier" : strLibelleAide = "Modifier un serveur"
                                Case Else : strLibelleAide = "Serveurs"
                            End Select
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_OPERATION
                            strResultatAide = "Transmission/Opérations.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer une opération"
                                Case "#Modifier" : strLibelleAide = "Modifier une opération"
                                Case Else : strLibelleAide = "Opérations"
                            End Select
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_SCENARIO
                            strResultatAide = "Transmission/Scénarios.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un scénario"
                                Case "#Modifier" : strLibelleAide = "Modifier un scénario"
                                Case Else : strLibelleAide = "Scénarios"
                            End Select
                        ' Fixed journal page; the fragment is ignored.
                        Case AccesModules.ListeModule.ModuleTransmission.TRANS_JOURNAL_ACTION
                            strResultatAide = "Transmission/Journal.htm"
                            strLibelleAide = "Journal des connexions"
                        ' This node recognises "#Maintenance" and "#Initialisation" rather than
                        ' create/modify.
                        Case AccesModules.ListeModule.ModuleReleve.REL_FICHIERS_A_INTEGRER
                            strResultatAide = "Relevé/Fichiers_à_intégrer.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Maintenance" : strLibelleAide = "Maintenance automatique (Relevé)"
                                Case "#Initialisation" : strLibelleAide = "Initialisation d'un compte bancaire"
                                Case Else : strLibelleAide = "Fichiers à intégrer"
                            End Select
                        ' The fragment is appended and the label is fixed.
                        Case AccesModules.ListeModule.ModuleReleve.REL_RELEVE
                            strResultatAide = "Relevé/Relevés.htm" & Aide.strExtensionNomFic
                            strLibelleAide = "Relevés"
                        ' Create and modify fragments on the entries page.
                        Case AccesModules.ListeModule.ModuleReleve.REL_ECRITURES
                            strResultatAide = "Relevé/Ecritures.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer une écriture"
                                Case "#Modifier" : strLibelleAide = "Modifier une écriture"
                                Case Else : strLibelleAide = "Écritures"
                            End Select
                        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                            ' The topic here depends on element 12 of the array returned by
                            ' Recherche.RechercheRecupererElementRecherche. The array must hold at
                            ' least 13 elements, and the element must convert with CBool; Nothing
                            ' converts to False. If either step throws, the reset lines at the end
                            ' are never reached and the fields keep this request.
                            Dim tab() As Object
                            tab = Recherche.RechercheRecupererElementRecherche
                            If Not CBool(tab(12)) Then
                                ' When element 12 is False, "#Graphique" opens the graph page with
                                ' no anchor. "#Évolution" is appended to
                                ' "Relevé/Tableau_de_tresorerie.htm". Any other fragment is
                                ' dropped and the plain page opens.
                                Select Case Aide.strExtensionNomFic
                                    Case "#Graphique" : strResultatAide = "Relevé/Tableau_de_trésorerie_-_Graphique.htm" : strLibelleAide = "Graphique"
                                    Case "#Évolution" : strResultatAide = "Relevé/Tableau_de_tresorerie.htm" & Aide.strExtensionNomFic : strLibelleAide = "Évolution des soldes"
                                    Case Else : strResultatAide = "Relevé/Tableau_de_tresorerie.htm" : strLibelleAide = "Tableau de trésorerie"
                                End Select
                            Else
                                ' When element 12 is True, the graph page is the same as above.
                                ' The other two cases move to the consolidation page; for example
                                ' "#Évolution" gives
                                ' "Relevé/Tableau_de_trésorerie_-_Consolidation.htm#Évolution".
                                Select Case Aide.strExtensionNomFic
                                    Case "#Graphique" : strResultatAide = "Relevé/Tableau_de_trésorerie_-_Graphique.htm" : strLibelleAide = "Graphique"
                                    Case "#Évolution" : strResultatAide = "Relevé/Tableau_de_trésorerie_-_Consolidation.htm" & Aide.strExtensionNomFic : strLibelleAide = "Évolution des soldes (Consolidation)"
                                    Case Else : strResultatAide = "Relevé/Tableau_de_trésorerie_-_Consolidation.htm" : strLibelleAide = "Consolidation"
                                End Select
                            End If
                        ' Both of these pages take the fragment with a fixed label.
                        Case AccesModules.ListeModule.ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                            strResultatAide = "Relevé/Tableau_de_trésorerie_détaillé.htm" & Aide.strExtensionNomFic
                            strLibelleAide = "Tableau de trésorerie détaillé"
                        Case AccesModules.ListeModule.ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                            strResultatAide = "Relevé/Informations_complementaires.htm" & Aide.strExtensionNomFic
                            strLibelleAide = "Informations complémentaires"
                        ' Only "#Modifier" is recognised here. Any other fragment is still
                        ' appended with the generic label.
                        Case AccesModules.ListeModule.ModuleReleve.REL_REPONSE_AUX_LCR
                            strResultatAide = "Relevé/Réponse_aux_LCR_à_payer.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Modifier" : strLibelleAide = "Modifier un relevé de LCR"
                                Case Else : strLibelleAide = "Relevé de LCR"
                            End Select
                        ' "REMISE EUROVIREMENTS" opens the remise page without the fragment.
                        ' Otherwise the pending page takes the fragment, and an unknown fragment
                        ' leaves the label empty rather than generic.
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                            Select Case Aide.strSpecial
                                Case "REMISE EUROVIREMENTS"
                                    strResultatAide = "€urovirement_SEPA/Créer_une_remise_d_Eurovirements_SEPA.htm"
                                    strLibelleAide = "Créer une remise d'Eurovirements"
                                Case Else
                                    strResultatAide = "€urovirement_SEPA/Eurovirements_SEPA_en_attente.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un €urovirement"
                                        Case "#Modifier" : strLibelleAide = "Modifier un €urovirement"
                                        Case Else : strLibelleAide = ""
                                    End Select
                            End Select
                        ' This node honours the same remise key and opens the same page as the
                        ' pending node above.
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                            Select Case Aide.strSpecial
                                Case "REMISE EUROVIREMENTS"
                                    strResultatAide = "€urovirement_SEPA/Créer_une_remise_d_Eurovirements_SEPA.htm"
                                    strLibelleAide = "Créer une remise d'Eurovirements"
                                Case Else
                                    strResultatAide = "€urovirement_SEPA/Bénéficiaires.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un bénéficiaire €urovirement"
                                        Case "#Modifier" : strLibelleAide = "Modifier un bénéficiaire €urovirement"
                                        Case Else : strLibelleAide = ""
                                    End Select
                            End Select
                        ' The fragment is appended. Create and modify set labels, and anything
                        ' else leaves the label empty.
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_BANQUE
                            strResultatAide = "€urovirement_SEPA/Banques.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un bénéficiaire €urovirement"
                                Case "#Modifier" : strLibelleAide = "Modifier un bénéficiaire €urovirement"
                                Case Else : strLibelleAide = ""
                            End Select
                        ' Only "#Creer" gets a label here; anything else sets an empty label.
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                            strResultatAide = "€urovirement_SEPA/Groupes_de_bénéficiaires.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un Eurovirement groupé"
                                Case Else : strLibelleAide = ""
                            End Select
                        ' Only the path is set here, with the fragment appended. The label keeps
                        ' its "Accueil" default.
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_GROUPES
                            strResultatAide = "€urovirement_SEPA/Eurovirements_SEPA_groupés.htm" & Aide.strExtensionNomFic
                        ' Fixed pages; the fragment is ignored.
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_EN_COURS
                            strResultatAide = "€urovirement_SEPA/Encours_(Eurovirement_SEPA).htm"
                            strLibelleAide = "Encours (Virement européen)"
                        Case AccesModules.ListeModule.ModuleSEPACreditTransfert.SCT_HISTORIQUE
                            strResultatAide = "€urovirement_SEPA/Historique_(Eurovirement_SEPA).htm"
                            strLibelleAide = "Historique (Virement_européen)"

                        ' "REMISE EUROPRELEVEMENTS" opens this node's remise page without the
                        ' fragment. Otherwise the pending page takes it, and an unknown fragment
                        ' leaves the label empty.
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_ATTENTE
                            Select Case Aide.strSpecial
                                Case "REMISE EUROPRELEVEMENTS"
                                    strResultatAide = "€uroprélèvement_SEPA/Créer_une_remise_de_prélèvements.htm"
                                    strLibelleAide = "Créer une remise d'Europrélèvements"
                                Case Else
                                    strResultatAide = "€uroprélèvement_SEPA/Prélèvements_en_attente.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un €uroprélèvement"
                                        Case "#Modifier" : strLibelleAide = "Modifier un €uroprélèvement"
                                        Case Else : strLibelleAide = ""
                                    End Select
                            End Select
                        ' The same remise key is honoured here and mapped to its own remise page,
                        ' again without the fragment.
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_DESTINATAIRES
                            Select Case Aide.strSpecial
                                Case "REMISE EUROPRELEVEMENTS"
                                    strResultatAide = "€uroprélèvement_SEPA/Créer_une_remise_d_Europrélèvements_SEPA.htm"
                                    strLibelleAide = "Créer une remise d'Europrélèvements"
                                Case Else
                                    strResultatAide = "€uroprélèvement_SEPA/Destinataires.htm" & Aide.strExtensionNomFic
                                    Select Case Aide.strExtensionNomFic
                                        Case "#Creer" : strLibelleAide = "Créer un destinataire de prélèvement"
                                        Case "#Modifier" : strLibelleAide = "Modifier un destinataire de prélèvement"
                                        Case Else : strLibelleAide = ""
                                    End Select
                            End Select
                        ' Create and modify set labels; anything else leaves the label empty.
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_BANQUE
                            strResultatAide = "€uroprélèvement_SEPA/Banques.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un destinataire de prélèvement"
                                Case "#Modifier" : strLibelleAide = "Modifier un destinataire de prélèvement"
                                Case Else : strLibelleAide = ""
                            End Select
                        ' Only the path is set here, and the fragment is appended.
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                            strResultatAide = "€uroprélèvement_SEPA/Génération_automatique.htm" & Aide.strExtensionNomFic
                        ' Only "#Creer" is labelled here.
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPE_DEST
                            strResultatAide = "€uroprélèvement_SEPA/Groupes_de_destinataires.htm" & Aide.strExtensionNomFic
                            Select Case Aide.strExtensionNomFic
                                Case "#Creer" : strLibelleAide = "Créer un Europrélèvement groupé"
                                Case Else : strLibelleAide = ""
                            End Select
                        ' Only the path is set, with the fragment appended.
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GROUPES
                            strResultatAide = "€uroprélèvement_SEPA/Prélèvements_groupés.htm" & Aide.strExtensionNomFic
                        ' Fixed pages; the fragment is ignored.
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_EN_COURS
                            strResultatAide = "€uroprélèvement_SEPA/Encours_(Prélèvement).htm"
                            strLibelleAide = "Encours (prélèvement européen)"
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_HISTORIQUE
                            strResultatAide = "€uroprélèvement_SEPA/Historique_(Prélèvement).htm"
                            strLibelleAide = "Historique (prélèvement_européen)"
                        ' Fixed page; the fragment is ignored.
                        Case AccesModules.ListeModule.ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                            strResultatAide = "€uroprélèvement_SEPA/Gestion_des_mandats.htm"
                            strLibelleAide = "Gestion des mandats"
                        ' The pending node appends the fragment to
                        ' "Parapheur/Module_Parapheur.htm". The history node opens the same page
                        ' at the fixed anchor "#Historique du Parapheur", which contains a space.
                        Case AccesModules.ListeModule.ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                            strResultatAide = "Parapheur/Module_Parapheur.htm" & Aide.strExtensionNomFic
                        Case AccesModules.ListeModule.ModuleParapheur.PARAPH_HISTORIQUE
                            strResultatAide = "Parapheur/Module_Parapheur.htm#Historique du Parapheur"
                        ' The treasury nodes set only the path. Rapprochement reuses the page of
                        ' the RAPPROCHEMENT special key, and the two equilibrium nodes share
                        ' "Trésorerie/VirEqui.htm".
                        Case AccesModules.ListeModule.ModuleTresorerie.TRESO_RAPPROCHEMENT
                            strResultatAide = "Trésorerie/Rappro.htm" & Aide.strExtensionNomFic
                        Case AccesModules.ListeModule.ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                            strResultatAide = "Trésorerie/GroupeCompte.htm"
                        Case AccesModules.ListeModule.ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                            strResultatAide = "Trésorerie/VirEqui.htm"
                        Case AccesModules.ListeModule.ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                            ' The excess-placement node appends the caller's fragment. The
                            ' placement-history node always opens the same page at
                            ' "#PlacerExcedent1".
                            strResultatAide = "Trésorerie/Placement_d_excédent.htm" & Aide.strExtensionNomFic
                        Case AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT
                            strResultatAide = "Trésorerie/Placement_d_excédent.htm" & "#PlacerExcedent1"
                        Case AccesModules.ListeModule.ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE
                            strResultatAide = "Trésorerie/VirEqui.htm"
                    End Select
                End If
        End Select

        'Ouvrir en fonction du sommaire
        Dim strTmp As String
        ' The chosen path is used both as the registered help keyword and as the topic to open.
        strTmp = strResultatAide

        ' Registering the keyword with the Topic navigator on the main form makes later F1 presses
        ' on that form open this same topic. Topic tells the HelpProvider that the keyword is a
        ' page path inside the file named by HelpNamespace.
        gfrmMainForm.HelpProvider1.SetHelpKeyword(gfrmMainForm, strTmp)
        gfrmMainForm.HelpProvider1.SetHelpNavigator(gfrmMainForm, HelpNavigator.Topic)
        ' Opens the help file named by HelpProvider1.HelpNamespace directly at the chosen topic,
        ' with the main form as parent.
        Help.ShowHelp(gfrmMainForm, gfrmMainForm.HelpProvider1.HelpNamespace, HelpNavigator.Topic, strTmp)

        ' All three fields are cleared after showing help so the next request starts from the
        ' defaults. Without this, a leftover "#Creer" or special key would steer a later display
        ' from another window to the wrong section. The reset only runs if nothing above threw.
        Aide.strExtensionNomFic = ""
        Aide.strSpecial = ""
        Aide.strNoeud = "-1"

    End Sub
    ''' <summary>
    ''' Overwrites all three fields in one call; omitted arguments restore the initial values. A
    ''' call with only a node therefore also clears an earlier fragment and key, and a call with no
    ''' arguments cancels a pending request. Call it before AideAfficherAide; the argument order is
    ''' node, then fragment, then special key.
    ''' </summary>
    Public Sub AideMajParametres(Optional ByVal strNoeudConcerne As String = "-1", Optional ByVal strEtatPopup As String = "", Optional ByVal strCasParticulier As String = "")

        ' The fragment should include its leading "#". It is concatenated straight onto the page
        ' and compared with strings such as "#Creer". For example, "Creer" would give
        ' "Société/Domiciliation.htmCreer" and the generic label.
        Aide.strExtensionNomFic = strEtatPopup
        Aide.strNoeud = strNoeudConcerne
        Aide.strSpecial = strCasParticulier

    End Sub
End Module
