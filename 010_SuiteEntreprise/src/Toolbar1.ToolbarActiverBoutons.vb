' Decides, for the screen chosen in the navigation tree, which actions of the main form's toolbar
' can be used, starting from one flag supplied by the caller. ToolbarActiverBoutons first enables
' each plain button link on the bar. A Select on General.gstrNoeudSelectionne then picks the
' buttons of the current screen and hands each one to ToolbarActiverBouton, with either the flag
' or a value fixed by a rule. Those rules read the decrypted profile settings and the
' administrator flag, the number of companies from ComboSociete, the text of group combos on
' Recherche, row counts of DataGrid1 views and, for two treasury screens, a database table. The
' node key must be set before the call, and the order of calls inside a Case decides each button's
' final state, because a later call on a button replaces an earlier one.
Imports TurboDLL.AccesModules.ListeModule

Partial Module Toolbar1

#Region "Actions sur la toolbar"

    ''' <summary>
    ''' Entry point for refreshing the toolbar after the selection or the screen changes. Pass True
    ''' to make the current screen's actions usable and False to grey them. Not every button obeys
    ''' the flag: some get fixed values from the profile, company, group, grid or database rules
    ''' described in their Case. Nothing is returned. When the node key matches no Case, only the
    ''' opening loop runs and the plain buttons are left enabled.
    ''' </summary>
    Public Sub ToolbarActiverBoutons(ByVal blnActiverBouton As Boolean)
        ' Held as Object because each link is matched by its runtime type name before any cast is
        ' made.
        Dim objBarLink As Object
        ' Iterates the item links of barBarreDOutil on General.gfrmMainForm, so the main form and
        ' its bar must exist before this runs. The loop works on links, not items: an item reached
        ' through several matching links has its Enabled set once per link, with the same result.
        For Each objBarLink In General.gfrmMainForm.barBarreDOutil.ItemLinks
            ' Compares full type names as strings, so a link matches only when its class is
            ' exactly BarButtonItemLink. Links of any other class, derived classes included, fall
            ' through the Select untouched and keep the Enabled state they already had.
            Select Case objBarLink.GetType.ToString
                Case GetType(DevExpress.XtraBars.BarButtonItemLink).ToString
                    ' Enables the linked item whatever blnActiverBouton says, which gives every
                    ' matched button a known starting state. A matched button that the Case below
                    ' never names therefore ends up enabled. For example, with the flag False on a
                    ' node that has no Case, each plain button is left enabled, not greyed.
                    CType(CType(objBarLink, DevExpress.XtraBars.BarButtonItemLink).Item, DevExpress.XtraBars.BarItem).Enabled = True
            End Select
        Next
        ' Only the first Case equal to the node key runs. Inside that Case, a later
        ' ToolbarActiverBouton call on the same button replaces an earlier one, so reordering
        ' calls within a Case can change what the user sees even when no value changes.
        Select Case General.gstrNoeudSelectionne
            ' PORT_PORTEFEUILLE list: all ten actions, including those of the remise preparation
            ' view, follow the flag alone. No profile, company or selection rule applies, so with
            ' the flag False every one of them is greyed.
            Case ModulePortefeuille.PORT_PORTEFEUILLE
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEffetsEnStockModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEffetsEnStockSupprimer, blnActiverBouton)
                ' The PreparerRemise entry and the remise preparation buttons further down share
                ' the list's flag. A caller that greys the list after its last row is gone also
                ' greys select-all, deselect-all and remise creation.
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleEffetsEnStockImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' PREL_PRELEVEMENT_EN_ATTENTE uses the same ten-button layout as the portfolio list,
            ' each button bound to the flag with no other condition.
            Case ModulePrelevement.PREL_PRELEVEMENT_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementEnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementEnAttenteSupprimer, blnActiverBouton)
                ' PreparerRemise and the six buttons of the preparation view are switched in the
                ' same call sequence as Modifier and Supprimer, so they can never be in a
                ' different state from the list actions after this Case.
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPrelevementPrelevementEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' VIR_VIREMENT_EN_ATTENTE: ten flag-bound buttons, the same pattern as the other
            ' pending lists. Adding a button to this screen means adding a call here, or it keeps
            ' the state the opening loop gave it.
            Case ModuleVirement.VIR_VIREMENT_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsEnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsEnAttenteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementVirementsEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementVirementsEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' VIREUR_VIREMENT_EN_ATTENTE drives its own VirementEuropeen button set. The calls are
            ' the same ten as for the other pending lists and carry no extra rule.
            Case ModuleVIREUR.VIREUR_VIREMENT_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' VIRINT_VIREMENT_EN_ATTENTE: ten buttons of the VirementInternational set, each
            ' following the flag.
            Case ModuleVIRINT.VIRINT_VIREMENT_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' MT101_VIREMENT_EN_ATTENTE: the MT101 pending list's ten actions, all following the
            ' flag.
            Case ModuleMT101.MT101_VIREMENT_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101EnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101EnAttenteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilMT101MT101EnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilMT101MT101EnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101EnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' SDD_EN_ATTENTE drives the Europrelevement pending-list buttons. The
            ' SDD_B2B_EN_ATTENTE Case that follows drives the very same items, so both screens
            ' always show the same ten states for a given flag.
            Case ModuleSEPADebitDirect.SDD_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' SDD_B2B_EN_ATTENTE reuses the Europrelevement button objects rather than having its
            ' own. Renaming or removing one of these items affects both this screen and
            ' SDD_EN_ATTENTE.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' SCT_EN_ATTENTE: the Eurovirement pending list, ten actions bound to the flag.
            Case ModuleSEPACreditTransfert.SCT_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsEnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsEnAttenteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEurovirementEurovirementsEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            ' PORT_CLIENTS combines the read-only profile rule with the flag. The rule decides
            ' which actions are forced off, and the flag decides the rest.
            Case ModulePortefeuille.PORT_CLIENTS
                ' Read-only rule shared by the client, recipient and beneficiary lists in this
                ' method. It needs three things: profile management switched on, the current
                ' profile's INTERDIRE_GESTION_CLIENT decrypting to "oui", and a user who is not an
                ' administrator. AndAlso stops at the first false test, so when profile management
                ' is off, the lookup through RecupIndexProfils and PROFILSCollection is not made.
                ' An administrator is exempt even when the profile forbids client management.
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    'L'utilisateur actif peut accèder uniquement à la consultation des clients
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsNouveau, False)
                    ' Under the rule, creating, editing, copying and deleting are forced off,
                    ' while the consultation actions follow the flag. With the flag True: Nouveau,
                    ' Modifier, CopierVers and Supprimer are False; Graphique, Coface, Effet,
                    ' Rechercher, Imprimer and ApercuAvantImpression are True. With the flag
                    ' False, all ten end up False.
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsModifier, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsGraphique, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCoface, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsEffet, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilPortefeuilleClientsRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsApercuAvantImpression, blnActiverBouton)
                Else
                    ' When the flag is False this call is skipped. Nouveau then keeps the state
                    ' the opening loop gave it instead of being greyed with the
                    ' selection-dependent actions.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsNouveau, blnActiverBouton)
                    End If
                    ' No company-count rule is applied in this Case: CopierVers follows the flag
                    ' alone, whatever ComboSociete reports. Graphique, Coface and Effet likewise
                    ' depend only on the flag outside the read-only rule.
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsGraphique, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCoface, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsSupprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsEffet, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilPortefeuilleClientsRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsApercuAvantImpression, blnActiverBouton)
                End If
            ' PREL_DESTINATAIRES applies the same read-only rule as the client list, to the
            ' Prelevement recipient buttons.
            Case ModulePrelevement.PREL_DESTINATAIRES
                ' Same three-part test as PORT_CLIENTS, evaluated again here. Its result is not
                ' cached, so the profile configuration is decrypted and looked up on each refresh
                ' of this screen.
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' Restricted user: Nouveau, Modifier, Supprimer and CopierVers are forced
                    ' False. The Prelevement action, search, print and preview still follow the
                    ' flag. Example with the flag True: four greyed, four enabled.
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, False)
                    ' The Prelevement action stays tied to the flag even for a restricted user, so
                    ' a read-only profile can still use it on a selected recipient while being
                    ' unable to change the recipient.
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesPrelevement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilPrelevementDestinatairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesApercuAvantImpression, blnActiverBouton)
                Else
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesNouveau, blnActiverBouton)
                    End If
                    ' Unrestricted path: everything except Nouveau follows the flag. CopierVers is
                    ' set here without looking at the number of companies.
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesSupprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesPrelevement, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilPrelevementDestinatairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesApercuAvantImpression, blnActiverBouton)
                End If
            ' VIR_BENEFICIAIRES: read-only rule plus flag, applied to the Virement beneficiary
            ' buttons.
            Case ModuleVirement.VIR_BENEFICIAIRES
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' For a restricted non-administrator, the four editing actions are greyed
                    ' whatever the flag. Virement, search, print and preview follow the flag, so
                    ' with the flag False all eight are greyed.
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesVirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilVirementBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesApercuAvantImpression, blnActiverBouton)
                Else
                    ' When the flag is False, Nouveau is not touched here and keeps its state from
                    ' the opening loop.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesNouveau, blnActiverBouton)
                    End If
                    ' Outside the restriction, seven actions follow the flag. The order of the
                    ' calls does not matter here because each button is set once.
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesSupprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilVirementBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesVirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesApercuAvantImpression, blnActiverBouton)
                End If
            ' VIREUR_BENEFICIAIRES: the VirementEuropeen beneficiary set, under the same read-only
            ' rule.
            Case ModuleVIREUR.VIREUR_BENEFICIAIRES
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' Restricted case: editing actions forced False, while Virement, search, print
                    ' and preview mirror the flag.
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesVirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilVirementEuropeenBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpression, blnActiverBouton)
                Else
                    ' With the flag True, Nouveau is enabled explicitly. With it False, Nouveau is
                    ' left at the state the opening loop gave it.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesNouveau, blnActiverBouton)
                    End If
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilVirementEuropeenBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesVirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpression, blnActiverBouton)
                End If
            ' VIRINT_BENEFICIAIRES: the VirementInternational beneficiary set, handled exactly
            ' like the other beneficiary lists.
            Case ModuleVIRINT.VIRINT_BENEFICIAIRES
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' Restricted user: Nouveau, Modifier, Supprimer and CopierVers False
                    ' regardless of the flag. The other four buttons follow it.
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesVirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilVirementInternationalBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpression, blnActiverBouton)
                Else
                    ' Nouveau is only ever set to True on this path, never to False.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesNouveau, blnActiverBouton)
                    End If
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesSupprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilVirementInternationalBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesVirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesApercuAvantImpression, blnActiverBouton)
                End If
            ' MT101_BENEFICIAIRES: the MT101 beneficiary buttons, with the same rule and flag
            ' handling.
            Case ModuleMT101.MT101_BENEFICIAIRES
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' Restricted user: the four editing actions are greyed. Virement, search,
                    ' print and preview follow the flag.
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesVirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilMT101BeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesApercuAvantImpression, blnActiverBouton)
                Else
                    ' When the flag is False, Nouveau keeps its state from the opening loop.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesNouveau, blnActiverBouton)
                    End If
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesSupprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilMT101BeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesVirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesApercuAvantImpression, blnActiverBouton)
                End If
            ' SDD_DESTINATAIRES runs four stages in order: flag-bound consultation buttons, the
            ' company-count rule for copy buttons, an inner Select on the same node key, then the
            ' profile block. Each stage may overwrite the previous one.
            Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
                ' These four states are set again by the profile block at the end of this Case,
                ' which decides their final value in both of its branches.
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bciBarreDOutilEuroprelevementDestinatairesRechercher, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression, blnActiverBouton)

                'S'il n'y a pas plus de 2 société, les boutons copier vers ne sont pas accessible.
                If ComboSociete.ComboSocieteNBSocietes() < 2 Then
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers, False)
                    ' The SMR copy button is also part of this group, so selecting this screen
                    ' with a single company greys it as well.
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesCopierVers, False)

                Else
                    ' With two or more companies, each listed copy button follows the flag.
                    ' Example: 3 companies and the flag False give seven greyed copy buttons; the
                    ' same with the flag True gives seven enabled ones.
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesCopierVers, blnActiverBouton)
                End If
                ' The inner Select reads the same node key as the outer one, so in this Case it
                ' takes the SDD_DESTINATAIRES branch. That branch sets Supprimer and
                ' Europrelevement from the flag, and the profile block below sets both again.
                Select Case General.gstrNoeudSelectionne
                    Case ModulePortefeuille.PORT_CLIENTS
                        Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsEffet, blnActiverBouton)
                    Case ModulePrelevement.PREL_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesPrelevement, blnActiverBouton)
                    Case ModuleVirement.VIR_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesVirement, blnActiverBouton)
                    Case ModuleVIREUR.VIREUR_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesVirement, blnActiverBouton)
                    Case ModuleVIRINT.VIRINT_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesVirement, blnActiverBouton)
                    Case ModuleMT101.MT101_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesVirement, blnActiverBouton)
                    Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesEurovirement, blnActiverBouton)
                    Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        ' Supprimer and Europrelevement follow the flag here. The restricted
                        ' branch of the profile block later forces Supprimer to False.
                        Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Case ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilSMRNouvelleDemandeReglement, blnActiverBouton)

                End Select

                ' This profile block runs after the company-count block and after the inner
                ' Select, so its calls decide the final state of these buttons. Under the
                ' restriction, Nouveau, Modifier, Supprimer and CopierVers end up False even when
                ' two or more companies allowed copying. Otherwise, Modifier, Supprimer and
                ' CopierVers are set again from blnActiverBouton, and this screen's copy button
                ' stays greyed when fewer than two companies exist.
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' Restricted user on SDD_DESTINATAIRES: the four editing actions are greyed.
                    ' Europrelevement, search, print and preview follow the flag.
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilEuroprelevementDestinatairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression, blnActiverBouton)
                Else
                    ' When the flag is False, Nouveau is skipped and keeps the state set by the
                    ' opening loop.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesNouveau, blnActiverBouton)
                    End If
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                    ' Both conditions must hold for the copy button. Flag True with 1 company
                    ' gives False; flag True with 2 companies gives True; flag False gives False
                    ' whatever the count. ComboSocieteNBSocietes is called again only when the
                    ' flag is True, because AndAlso stops early.
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers, blnActiverBouton AndAlso ComboSociete.ComboSocieteNBSocietes() >= 2)
                    Call ToolbarActiverBouton(bciBarreDOutilEuroprelevementDestinatairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression, blnActiverBouton)
                End If
            ' SDD_B2B_DESTINATAIRES drives the same Europrelevement recipient items as
            ' SDD_DESTINATAIRES and goes through the same four stages. For a given flag, profile
            ' and company count, both screens end with identical states.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                ' Overwritten by the profile block at the end of this Case, which sets these four
                ' buttons in both of its branches.
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bciBarreDOutilEuroprelevementDestinatairesRechercher, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression, blnActiverBouton)
                'S'il n'y a pas plus de 2 société, les boutons copier vers ne sont pas accessible.
                If ComboSociete.ComboSocieteNBSocietes() < 2 Then
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers, False)
                Else
                    ' With two or more companies, the six copy buttons follow the flag. The
                    ' Europrelevement one is then decided again by the profile block.
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers, blnActiverBouton)
                End If
                ' Same node key as the outer Select, so the SDD_B2B_DESTINATAIRES branch is the
                ' one that runs, setting Supprimer and Europrelevement before the profile block
                ' sets them again.
                Select Case General.gstrNoeudSelectionne
                    Case ModulePortefeuille.PORT_CLIENTS
                        Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsEffet, blnActiverBouton)
                    Case ModulePrelevement.PREL_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesPrelevement, blnActiverBouton)
                    Case ModuleVirement.VIR_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesVirement, blnActiverBouton)
                    Case ModuleVIREUR.VIREUR_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesVirement, blnActiverBouton)
                    Case ModuleVIRINT.VIRINT_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesVirement, blnActiverBouton)
                    Case ModuleMT101.MT101_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesVirement, blnActiverBouton)
                    Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesEurovirement, blnActiverBouton)
                    Case ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilSMRNouvelleDemandeReglement, blnActiverBouton)
                    Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        ' Supprimer and Europrelevement follow the flag at this stage. Their final
                        ' state comes from the profile block that follows.
                        Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)

                End Select

                ' Final say over the Europrelevement recipient buttons on this screen, as for
                ' SDD_DESTINATAIRES. The profile lookup is made only when profile management
                ' decrypts to "oui".
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' Restricted user: the editing actions end False even when the flag is True
                    ' and two or more companies allowed copying. The remaining four follow the
                    ' flag.
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilEuroprelevementDestinatairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression, blnActiverBouton)
                Else
                    ' Without the restriction and with the flag True, Nouveau is enabled. With the
                    ' flag False, it is left alone.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesNouveau, blnActiverBouton)
                    End If
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                    ' Copy needs the flag and at least two companies. Worked example: flag True,
                    ' ComboSocieteNBSocietes returns 2, so 2 >= 2 and the copy button is enabled.
                    ' With a count of 1 it is greyed even though the flag is True.
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesCopierVers, blnActiverBouton AndAlso ComboSociete.ComboSocieteNBSocietes() >= 2)
                    Call ToolbarActiverBouton(bciBarreDOutilEuroprelevementDestinatairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression, blnActiverBouton)
                End If
            ' SCT_BENEFICIAIRES has no leading consultation calls. The company-count rule runs
            ' first, then the inner Select, and the profile block sets all eight Eurovirement
            ' beneficiary buttons last.
            Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                'S'il n'y a pas plus de 2 société, les boutons copier vers ne sont pas accessible.
                If ComboSociete.ComboSocieteNBSocietes() < 2 Then
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesCopierVers, False)

                Else
                    ' Two or more companies: the six copy buttons follow the flag until the
                    ' profile block below revisits the Eurovirement one.
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesCopierVers, blnActiverBouton)
                End If
                ' Same key as the outer Select, so this runs the SCT_BENEFICIAIRES branch, setting
                ' Supprimer and Eurovirement from the flag ahead of the profile block.
                Select Case General.gstrNoeudSelectionne
                    Case ModulePortefeuille.PORT_CLIENTS
                        Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsEffet, blnActiverBouton)
                    Case ModulePrelevement.PREL_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesPrelevement, blnActiverBouton)
                    Case ModuleVirement.VIR_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesVirement, blnActiverBouton)
                    Case ModuleVIREUR.VIREUR_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesVirement, blnActiverBouton)
                    Case ModuleVIRINT.VIRINT_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesVirement, blnActiverBouton)
                    Case ModuleMT101.MT101_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesVirement, blnActiverBouton)
                    Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        ' Set from the flag here. The profile block below then sets Supprimer and
                        ' Eurovirement again, so their final state comes from that block.
                        Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesEurovirement, blnActiverBouton)
                    Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                End Select
                ' Decides the final state of every Eurovirement beneficiary button on this screen,
                ' after the company-count and inner-Select stages.
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' Restricted user: Nouveau, Modifier, Supprimer and CopierVers are False;
                    ' Eurovirement, search, print and preview follow the flag. Example with the
                    ' flag True and 4 companies: copying stays greyed because the profile rule
                    ' wins.
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesEurovirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilEurovirementBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesApercuAvantImpression, blnActiverBouton)
                Else
                    ' With the flag True and no restriction, Nouveau is enabled. Otherwise it
                    ' keeps its state from the opening loop.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesNouveau, blnActiverBouton)
                    End If
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesSupprimer, blnActiverBouton)
                    ' Copy is enabled only with the flag True and at least two companies. For
                    ' example, 1 company gives False even after the earlier stage enabled the
                    ' other lists' copy buttons.
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesCopierVers, blnActiverBouton AndAlso ComboSociete.ComboSocieteNBSocietes() >= 2)
                    Call ToolbarActiverBouton(bciBarreDOutilEurovirementBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesEurovirement, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesApercuAvantImpression, blnActiverBouton)
                End If
            ' SMR_DESTINATAIRES follows the same staged order: company-count rule for seven copy
            ' buttons, inner Select, then the profile block for the SMR beneficiary buttons.
            Case ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                ' Fewer than two companies greys seven copy buttons, the SMR one included. Two or
                ' more lets them follow the flag.
                If ComboSociete.ComboSocieteNBSocietes() < 2 Then
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesCopierVers, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesCopierVers, False)
                Else
                    Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesCopierVers, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesCopierVers, blnActiverBouton)
                End If
                ' Reads the same key again, so the SMR_DESTINATAIRES branch runs, setting
                ' Supprimer and NouvelleDemandeReglement from the flag before the profile block.
                Select Case General.gstrNoeudSelectionne
                    Case ModulePortefeuille.PORT_CLIENTS
                        Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleClientsSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleClientsEffet, blnActiverBouton)
                    Case ModulePrelevement.PREL_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilPrelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilPrelevementDestinatairesPrelevement, blnActiverBouton)
                    Case ModuleVirement.VIR_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementBeneficiairesVirement, blnActiverBouton)
                    Case ModuleVIREUR.VIREUR_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBeneficiairesVirement, blnActiverBouton)
                    Case ModuleVIRINT.VIRINT_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBeneficiairesVirement, blnActiverBouton)
                    Case ModuleMT101.MT101_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilMT101BeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilMT101BeneficiairesVirement, blnActiverBouton)
                    Case ModuleSEPACreditTransfert.SCT_BENEFICIAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEurovirementBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBeneficiairesEurovirement, blnActiverBouton)
                    Case ModuleSEPAmailRUBIS.SMR_DESTINATAIRES
                        ' Supprimer and NouvelleDemandeReglement take the flag here. Both are set
                        ' again just after, by either branch of the profile block.
                        Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilSMRNouvelleDemandeReglement, blnActiverBouton)
                    Case ModuleSEPADebitDirect.SDD_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                    Case ModuleSEPADebitDirectB2B.SDD_B2B_DESTINATAIRES
                        Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementDestinatairesSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement, blnActiverBouton)
                End Select
                ' Final stage for the SMR beneficiary buttons, using the same read-only rule as
                ' the other recipient lists.
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" AndAlso TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.PROFILSCollection(TurboDLL.GestionFichierXML.ConfigXMLSe.RecupIndexProfils(TurboDLL.General.gstrNomUtilisateurProfilEnCours)).INTERDIRE_GESTION_CLIENT) = "oui" AndAlso General.gblnProfilEnCoursAdministrateur = False Then
                    ' Restricted user: the four editing actions are greyed whatever the flag or
                    ' the company count.
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesNouveau, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesModifier, False)
                    Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesSupprimer, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesCopierVers, False)
                    ' NouvelleDemandeReglement stays bound to the flag even for a restricted
                    ' profile, so a read-only user keeps this action while being unable to edit
                    ' the list.
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRNouvelleDemandeReglement, blnActiverBouton)
                    Call ToolbarActiverBouton(bciBarreDOutilSMRBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesApercuAvantImpression, blnActiverBouton)
                Else
                    ' Nouveau is enabled only when the flag is True; with False it keeps the
                    ' opening loop's state.
                    If blnActiverBouton = True Then
                        'On active le bouton nouveau si blnActiverBouton = true, la modification de la Toolbar se fait depuis un autre formulaire que l'écran principal
                        'Donc dans ce cas là on ne dois pas griser le bouton Nouveau
                        Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesNouveau, blnActiverBouton)
                    End If
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesSupprimer, blnActiverBouton)
                    ' Copy requires the flag and at least two companies: flag True with 1 company
                    ' gives False, flag True with 3 companies gives True.
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRBeneficiairesCopierVers, blnActiverBouton AndAlso ComboSociete.ComboSocieteNBSocietes() >= 2)
                    Call ToolbarActiverBouton(bciBarreDOutilSMRBeneficiairesRechercher, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRNouvelleDemandeReglement, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilSMRBeneficiairesApercuAvantImpression, blnActiverBouton)
                End If
            ' PORT_HISTORIQUE: five history actions, Corriger and Export included, all following
            ' the flag.
            Case ModulePortefeuille.PORT_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleHistoriqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleHistoriqueExport, blnActiverBouton)
            ' PREL_HISTORIQUE adds LettreDAccompagnement to the correct, delete, print, preview
            ' and export actions; all six follow the flag.
            Case ModulePrelevement.PREL_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementHistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementHistoriqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementHistoriqueExport, blnActiverBouton)
            ' VIR_HISTORIQUE: six history actions bound to the flag, export included.
            Case ModuleVirement.VIR_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilVirementHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementHistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementHistoriqueExport, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementHistoriqueApercuAvantImpression, blnActiverBouton)
            ' VIREUR_HISTORIQUE: five actions follow the flag. No export button is set here, so
            ' any such item keeps the state the opening loop gave it.
            Case ModuleVIREUR.VIREUR_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenHistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenHistoriqueApercuAvantImpression, blnActiverBouton)
            ' VIRINT_HISTORIQUE: six flag-bound history actions, export included.
            Case ModuleVIRINT.VIRINT_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalHistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalHistoriqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalHistoriqueExport, blnActiverBouton)
            ' MT101_HISTORIQUE: five flag-bound actions, with no export call.
            Case ModuleMT101.MT101_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilMT101HistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101HistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101HistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101HistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101HistoriqueApercuAvantImpression, blnActiverBouton)
            ' SDD_HISTORIQUE drives the Europrelevement history buttons, which SDD_B2B_HISTORIQUE
            ' shares.
            Case ModuleSEPADebitDirect.SDD_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueExport, blnActiverBouton)
            ' SDD_B2B_HISTORIQUE sets the same six Europrelevement history items as
            ' SDD_HISTORIQUE, so both screens look alike for a given flag.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementHistoriqueExport, blnActiverBouton)
            ' SCT_HISTORIQUE: six Eurovirement history actions, each following the flag.
            Case ModuleSEPACreditTransfert.SCT_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementHistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementHistoriqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementHistoriqueExport, blnActiverBouton)
            ' SMR_HISTORIQUE: six SMR history actions, each following the flag.
            Case ModuleSEPAmailRUBIS.SMR_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilSMRHistoriqueCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRHistoriqueLettreDAccompagnement, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRHistoriqueSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRHistoriqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRHistoriqueExport, blnActiverBouton)
            ' SMR_SUIVI_FLUX ignores the flag: receiving returns and re-presenting are enabled
            ' even when the caller passes False, since these actions do not depend on a selected
            ' row.
            Case ModuleSEPAmailRUBIS.SMR_SUIVI_FLUX
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSuiviDeFluxRecevoirRetoursSEPAmail, True)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSuiviDeFluxRepresenterDRE, True)
            ' SMR_INFOS_COMPLEMENTAIRES: RecevoirRetoursSEPAmail is always enabled, while delete,
            ' print, preview and integration follow the flag.
            Case ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                Call ToolbarActiverBouton(bbiBarreDOutilSMRInformationsComplementairesRecevoirRetoursSEPAmail, True)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRInformationsComplementairesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRInformationsComplementairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRInformationsComplementairesApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRInformationsComplementairesIntegration, blnActiverBouton)
            ' PREL_GROUPE_DEST splits its buttons into group-level actions, checked against the
            ' group combo, and member-level actions, bound to the flag.
            Case ModulePrelevement.PREL_GROUPE_DEST
                ' Exact text comparison with the combo's placeholder entry. When no group is
                ' chosen, delete, modify and add-to-group are greyed. When any other text is
                ' shown, these three are not touched and keep their state from the opening loop.
                ' Example: combo showing a group name with the flag False leaves the group actions
                ' enabled and greys the member actions.
                If Recherche.cboselectionPrelGroupeDeDestSelectionnezUnGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesAjouterAuGroupe, False)
                End If
                ' Member-level actions follow the flag whatever the combo shows, so they are
                ' greyed when no member row is selected even inside a valid group.
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesModifierLeBeneficiaireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesSupprimerLeBeneficiaireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGroupesDeDestinatairesMiseAJourMontants, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPrelevementGroupesDeDestinatairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpression, blnActiverBouton)
            ' VIR_GROUPE_BENEF: group actions depend on the Recherche combo, member actions on the
            ' flag.
            Case ModuleVirement.VIR_GROUPE_BENEF
                ' Only the placeholder text greys the three group actions. A real group name
                ' leaves them as the opening loop set them.
                If Recherche.cboselectionVirementGroupeDeBenefSelectionnezUnGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesAjouterAuGroupe, False)
                End If
                ' Member edit, member removal, amount update, print and preview follow the flag.
                Call ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementGroupesDeBeneficiairesMiseAJourMontants, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementGroupesDeBeneficiairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpression, blnActiverBouton)
            ' VIREUR_GROUPE_BENEF: the same split between combo-driven group actions and
            ' flag-driven member actions.
            Case ModuleVIREUR.VIREUR_GROUPE_BENEF
                ' Group actions are greyed only when the combo reads the placeholder text.
                ' Otherwise they are left as they are.
                If Recherche.cboselectionVirEuroGroupeDeBenefSelectionnezUnGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAjouterAuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesMiseAJourMontants, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpression, blnActiverBouton)
            ' VIRINT_GROUPE_BENEF: same group rule. Its member section has no amount-update
            ' button.
            Case ModuleVIRINT.VIRINT_GROUPE_BENEF
                ' The placeholder text disables the three group actions. Any other text leaves
                ' them at their current state.
                If Recherche.cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesAjouterAuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalGroupesDeBeneficiairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpression, blnActiverBouton)
            ' MT101_GROUPE_BENEF: combo-driven group actions and four flag-driven member actions.
            Case ModuleMT101.MT101_GROUPE_BENEF
                ' Exact match on the placeholder text greys delete, modify and add-to-group for
                ' MT101 groups.
                If Recherche.cboselectionMt101GroupesDeBenefSelectionnezUnGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesAjouterAuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101GroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilMT101GroupesDeBeneficiairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpression, blnActiverBouton)
            ' SDD_GROUPE_DEST drives the Europrelevement group buttons, which SDD_B2B_GROUPE_DEST
            ' also uses, each screen checking its own combo.
            Case ModuleSEPADebitDirect.SDD_GROUPE_DEST
                ' With no group chosen in this screen's combo, the three group actions are greyed.
                ' Otherwise they keep the state from the opening loop.
                If Recherche.cboselectionEuroPrelGroupesDeDestGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAjouterAuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeDestinataireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeDestinataireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGroupesDeDestinatairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGroupesDeDestinatairesApercuAvantImpression, blnActiverBouton)
            ' SMR_GROUPE_DEST: same pattern on the SMR group buttons.
            Case ModuleSEPAmailRUBIS.SMR_GROUPE_DEST
                ' Placeholder text in the SMR combo greys the three group actions. A real group
                ' name leaves them unchanged.
                If Recherche.cboselectionSMRGroupesDeDestPourLeGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRGroupesDeDestinatairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRGroupesDeDestinatairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRGroupesDeDestinatairesAjouterAuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilSMRGroupesDeDestinatairesModifierLeBeneficiaireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRGroupesDeDestinatairesSupprimerLeBeneficiaireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilSMRGroupesDeDestinatairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilSMRGroupesDeDestinatairesApercuAvantImpression, blnActiverBouton)
            ' SDD_B2B_GROUPE_DEST uses the shared Europrelevement group items but reads its own
            ' B2B combo.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPE_DEST
                ' The B2B combo is tested here, not the one of SDD_GROUPE_DEST, so the same button
                ' objects can end in different states on the two screens.
                If Recherche.cboselectionEuroPrel_B2BGroupesDeDestGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAjouterAuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeDestinataireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeDestinataireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGroupesDeDestinatairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGroupesDeDestinatairesApercuAvantImpression, blnActiverBouton)
            ' SCT_GROUPE_BENEF: combo-driven Eurovirement group actions plus four flag-driven
            ' member actions.
            Case ModuleSEPACreditTransfert.SCT_GROUPE_BENEF
                ' The placeholder text greys delete, modify and add-to-group. Any other text
                ' leaves them as they are.
                If Recherche.cboselectionEuroVirGroupesDeBenefPourLeGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesSupprimerLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesModifierLeGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesAjouterAuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEurovirementGroupesDeBeneficiairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpression, blnActiverBouton)
            ' PREL_GENERATION_AUTOMATIQUE: remove-from-remise, create remise, print and preview
            ' follow the flag.
            Case ModulePrelevement.PREL_GENERATION_AUTOMATIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueSupprimerPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementGenerationAutomatiqueApercuAvantImpression, blnActiverBouton)
            ' PREL_PRELEVEMENTS_GROUPES mixes three inputs: the flag for remise actions, the group
            ' combo and the grid row count for the member actions, then the flag again for print
            ' and preview.
            Case ModulePrelevement.PREL_PRELEVEMENTS_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesSupprimerLeVirementPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesCreerRemise, blnActiverBouton)
                ' Two levels of greying. With no group chosen, add, modify and remove member are
                ' all greyed. With a group chosen but gvFrame2PrelPrelGroupes empty, only modify
                ' and remove are greyed, so a member can still be added. With a group and at least
                ' one row, the three keep the state the opening loop gave them.
                If Recherche.cboselectionPrelPrelGroupesGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesAjouterLeDestinataireAuGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesModifierLeDestinataireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesSupprimerLeDestinataireDuGroupe, False)
                ElseIf DataGrid1.gvFrame2PrelPrelGroupes.RowCount = 0 Then
                    ' An empty group has no member to modify or remove. The add button is not set
                    ' on this path and stays as the opening loop left it.
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesModifierLeDestinataireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesSupprimerLeDestinataireDuGroupe, False)
                End If
                ' Print and preview follow the flag whatever the group combo or row count says.
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPrelevementPrelevementsGroupesApercuAvantImpression, blnActiverBouton)
            ' VIR_VIREMENTS_GROUPES: the same combo and row-count rules as the Prelevement grouped
            ' screen, on the Virement buttons.
            Case ModuleVirement.VIR_VIREMENTS_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesSupprimerLeVirementPourCetteRemise, blnActiverBouton)
                ' Example: combo on a group whose gvFrame2VirVirGroupes has 0 rows gives add
                ' enabled (from the opening loop) with modify and remove greyed. With the
                ' placeholder text, all three are greyed.
                If Recherche.cboselectionVirementVirGroupesSelectionnezUnGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesAjouterLeBeneficiaireAuGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesModifierLeBeneficiaireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesSupprimerLeBeneficiaireDuGroupe, False)
                ElseIf DataGrid1.gvFrame2VirVirGroupes.RowCount = 0 Then
                    ' Reached only when a group is chosen and its grid is empty, so the
                    ' beneficiary-level modify and remove actions have nothing to act on.
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesModifierLeBeneficiaireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesSupprimerLeBeneficiaireDuGroupe, False)
                End If
                ' Remise creation, print and preview are set after the group checks but on
                ' different buttons, so the order does not change the result here.
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementVirementsGroupesApercuAvantImpression, blnActiverBouton)
            ' VIREUR_VIREMENTS_GROUPES: five remise actions follow the flag, with no group or
            ' row-count check.
            Case ModuleVIREUR.VIREUR_VIREMENTS_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesSupprimerLeVirementPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesApercuAvantImpression, blnActiverBouton)
            ' VIRINT_VIREMENTS_GROUPES: five flag-bound actions, no combo check.
            Case ModuleVIRINT.VIRINT_VIREMENTS_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesSupprimerLeVirementPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesApercuAvantImpression, blnActiverBouton)
            ' MT101_VIREMENTS_GROUPES: five flag-bound actions, no combo check.
            Case ModuleMT101.MT101_VIREMENTS_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101GroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101GroupesSupprimerLeVirementPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101GroupesCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101GroupesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101MT101GroupesApercuAvantImpression, blnActiverBouton)
            ' SDD_GROUPES: the flag drives remise actions, and the Europrelevement grouped combo
            ' and gvFrame2SDDGroupes decide the member actions.
            Case ModuleSEPADebitDirect.SDD_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeVirementPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesCreerRemise, blnActiverBouton)
                ' Placeholder text greys add, modify and remove member. A chosen group with 0 grid
                ' rows greys only modify and remove.
                If Recherche.cboselectionEuroPrelEuroPrelGroupesGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesAjouterLeDestinataireAuGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifierLeDestinataireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeDestinataireDuGroupe, False)
                ElseIf DataGrid1.gvFrame2SDDGroupes.RowCount = 0 Then
                    ' Empty group: modify and remove member greyed, while add keeps its state from
                    ' the opening loop.
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifierLeDestinataireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeDestinataireDuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesApercuAvantImpression, blnActiverBouton)
            ' SMR_GROUPES: the SMR grouped screen, with the same combo and row-count rules on its
            ' beneficiary actions.
            Case ModuleSEPAmailRUBIS.SMR_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesSupprimerLaDREPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesCreerRemise, blnActiverBouton)
                ' No group chosen: all three member actions greyed. Group chosen with an empty
                ' gvFrame2SMRGroupes: only modify and remove greyed.
                If Recherche.cboselectionSMRDREGroupesSelectionnezUnGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesAjouterLeBeneficiaireAuGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesModifierLeBeneficiaireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesSupprimerLeBeneficiaireDuGroupe, False)
                ElseIf DataGrid1.gvFrame2SMRGroupes.RowCount = 0 Then
                    ' Only reached for a chosen group with no rows; the add action is left
                    ' untouched.
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesModifierLeBeneficiaireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesSupprimerLeBeneficiaireDuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesApercuAvantImpression, blnActiverBouton)
                ' The amount update follows the flag and is set after the group checks, so an
                ' empty group does not grey it.
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsGroupesMiseAJourMontants, blnActiverBouton)

            ' SDD_B2B_GROUPES shares the Europrelevement grouped items with SDD_GROUPES but reads
            ' its own B2B combo and grid.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeVirementPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesCreerRemise, blnActiverBouton)
                ' Placeholder text in the B2B combo greys add, modify and remove member. A chosen
                ' group with 0 rows in gvFrame2SDD_B2BGroupes greys modify and remove only.
                If Recherche.cboselectionEuroPrel_B2B_EuroPrel_B2B_GroupesGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesAjouterLeDestinataireAuGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifierLeDestinataireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeDestinataireDuGroupe, False)
                ElseIf DataGrid1.gvFrame2SDD_B2BGroupes.RowCount = 0 Then
                    ' Empty B2B group: modify and remove member greyed, while add keeps the
                    ' opening loop's state.
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifierLeDestinataireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeDestinataireDuGroupe, False)
                End If
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementEuroprelevementsGroupesApercuAvantImpression, blnActiverBouton)
            ' SDD_GENERATION_AUTOMATIQUE: five flag-bound actions, help included, on the
            ' Europrelevement generation buttons that the B2B Case shares.
            Case ModuleSEPADebitDirect.SDD_GENERATION_AUTOMATIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueSupprimerPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueImprimer, blnActiverBouton)
                'toolbar generation automatique prelevement
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueAide, blnActiverBouton)
            ' SMR_GENERATION_AUTO: the SMR generation actions, help included, follow the flag.
            Case ModuleSEPAmailRUBIS.SMR_GENERATION_AUTO

                Call ToolbarActiverBouton(bbiBarreDOutilSMRGenerationAutomatiqueSupprimerPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRGenerationAutomatiqueCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRGenerationAutomatiqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRGenerationAutomatiqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRGenerationAutomatiqueAide, blnActiverBouton)

            ' SDD_B2B_GENERATION_AUTOMATIQUE sets the same five Europrelevement generation items
            ' as SDD_GENERATION_AUTOMATIQUE.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_GENERATION_AUTOMATIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueSupprimerPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGenerationAutomatiqueAide, blnActiverBouton)
            ' SCT_GROUPES: remise actions follow the flag, and member actions depend on the
            ' Eurovirement grouped combo and gvFrame2SCTGroupes.
            Case ModuleSEPACreditTransfert.SCT_GROUPES
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeVirementPourCetteRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesCreerRemise, blnActiverBouton)
                ' Placeholder text greys all three member actions. A chosen group with 0 rows
                ' greys only modify and remove.
                If Recherche.cboselectionEuroVirEuroVirGroupesGroupe.Text = "Aucun groupe" Then
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesAjouterLeBeneficiaireAuGroupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesModifierLeBeneficiaireDuGoupe, False)
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeBeneficiaireDuGroupe, False)
                ElseIf DataGrid1.gvFrame2SCTGroupes.RowCount = 0 Then
                    'Si le groupe est vide
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesModifierLeBeneficiaireDuGoupe, False)
                    ' Empty group path: remove is greyed with modify, while add is left untouched.
                    Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesSupprimerLeBeneficiaireDuGroupe, False)
                End If
                ' Preview follows the flag regardless of the group checks above.
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementEurovirementsGroupesApercuAvantImpression, blnActiverBouton)
            ' PREL_EN_COURS: only print and preview are set, both following the flag.
            Case ModulePrelevement.PREL_EN_COURS
                Call ToolbarActiverBouton(bsiBarreDOutilPrelevementEnCoursImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPrelevementEnCoursApercuAvantImpression, blnActiverBouton)
            ' VIR_EN_COURS: print and preview follow the flag.
            Case ModuleVirement.VIR_EN_COURS
                Call ToolbarActiverBouton(bsiBarreDOutilVirementEnCoursImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementEnCoursApercuAvantImpression, blnActiverBouton)
            ' VIREUR_EN_COURS: print and preview follow the flag.
            Case ModuleVIREUR.VIREUR_EN_COURS
                Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenEnCoursImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementEuropeenEnCoursApercuAvantImpression, blnActiverBouton)
            ' VIRINT_EN_COURS: print and preview follow the flag.
            Case ModuleVIRINT.VIRINT_EN_COURS
                Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalEnCoursImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilVirementInternationalEnCoursApercuAvantImpression, blnActiverBouton)
            ' MT101_EN_COURS: print and preview follow the flag.
            Case ModuleMT101.MT101_EN_COURS
                Call ToolbarActiverBouton(bsiBarreDOutilMT101EnCoursImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilMT101EnCoursApercuAvantImpression, blnActiverBouton)
            ' PORT_EN_COURS_CC: print and preview follow the flag.
            Case ModulePortefeuille.PORT_EN_COURS_CC
                Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleEnCoursCodeClientImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpression, blnActiverBouton)
            ' PORT_EN_COURS_CB: the chart is forced off whatever the flag, while print and preview
            ' follow it.
            Case ModulePortefeuille.PORT_EN_COURS_CB
                ' Fixed False, so a caller passing True still sees Graphique greyed on this
                ' screen.
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleEnCoursCompteBancaireGraphique, False)
                Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleEnCoursCompteBancaireImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpression, blnActiverBouton)
            ' PORT_RISQUE_CLIENT: print and preview follow the flag.
            Case ModulePortefeuille.PORT_RISQUE_CLIENT
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilPortefeuilleGestionRisqueClientApercuAvantImpresssion, blnActiverBouton)
            ' SDD_EN_COURS and SDD_B2B_EN_COURS both drive the same Europrelevement print and
            ' preview items.
            Case ModuleSEPADebitDirect.SDD_EN_COURS
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementEnCoursImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementEnCoursApercuAvantImpression, blnActiverBouton)
            Case ModuleSEPADebitDirectB2B.SDD_B2B_EN_COURS
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementEnCoursImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementEnCoursApercuAvantImpression, blnActiverBouton)
            ' SCT_EN_COURS: print and preview follow the flag.
            Case ModuleSEPACreditTransfert.SCT_EN_COURS
                Call ToolbarActiverBouton(bsiBarreDOutilEurovirementEnCoursImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEurovirementEnCoursApercuAvantImpression, blnActiverBouton)
            ' REL_FICHIERS_A_INTEGRER: integrate, delete, print and preview follow the flag.
            Case ModuleReleve.REL_FICHIERS_A_INTEGRER
                Call ToolbarActiverBouton(bbiBarreDOutilReleveFichiersAIntegrerIntegrer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveFichiersAIntegrerSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveFichiersAIntegrerImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveFichiersAIntegrerApercuAvantImpression, blnActiverBouton)
            ' REL_REPONSE_AUX_LCR sets both the to-pay list buttons and the historised list
            ' buttons in one pass, so both sections share the flag.
            Case ModuleReleve.REL_REPONSE_AUX_LCR
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerApercuAvantImpression, blnActiverBouton)
                ' The Historises buttons belong to the same node key, so greying the to-pay list
                ' also greys these.
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesCorriger, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveReponseAuxLCRAPayerHistorisesApercuAvantImpression, blnActiverBouton)
            ' TRANS_JOURNAL_ACTION: print and preview follow the flag.
            Case ModuleTransmission.TRANS_JOURNAL_ACTION
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionJournalActionImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionJournalActionApercuAvantImpression, blnActiverBouton)
            ' TRANS_JOURNAL_TELETRANSMISSION: print, preview and detailed preview follow the flag.
            Case ModuleTransmission.TRANS_JOURNAL_TELETRANSMISSION
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionJournalTeletransmissionImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionJournalTeletransmissionApercuAvantImpressionDetail, blnActiverBouton)
            ' TRANS_SERVEUR uses a second profile rule,
            ' TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR, instead of the client-management one.
            Case ModuleTransmission.TRANS_SERVEUR
                ' Nested tests. Profile management off, or parameter-by-administrator off, or an
                ' administrator logged in: Nouveau is enabled and the rest follow the flag. Only a
                ' non-administrator with both settings decrypting to "oui" loses Nouveau, Modifier
                ' and Supprimer.
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                    If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" Then
                        If General.gblnProfilEnCoursAdministrateur = False Then
                            ' Non-administrator under administrator-only settings: creating,
                            ' editing and deleting servers is greyed, and print and preview follow
                            ' the flag.
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursNouveau, False)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursModifier, False)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursSupprimer, False)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursImprimer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursApercuAvantImpression, blnActiverBouton)
                        Else
                            ' Administrator: Nouveau is enabled even with the flag False, because
                            ' creating a server needs no selection. Modifier and Supprimer still
                            ' follow the flag.
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursNouveau, True)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursModifier, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursSupprimer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursImprimer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursApercuAvantImpression, blnActiverBouton)
                        End If
                    Else
                        ' Administrator-only setting off: everyone gets the full set, with Nouveau
                        ' fixed to True.
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursNouveau, True)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursModifier, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursImprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursApercuAvantImpression, blnActiverBouton)
                    End If
                Else
                    ' Profile management off: same result as the unrestricted branches above.
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursNouveau, True)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursSupprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionServeursApercuAvantImpression, blnActiverBouton)
                End If
            ' VIREUR_BANQUE: modify, delete, print and preview follow the flag.
            Case ModuleVIREUR.VIREUR_BANQUE
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBanquesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBanquesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBanquesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementEuropeenBanquesApercuAvantImpression, blnActiverBouton)
            ' VIRINT_BANQUE: four flag-bound bank actions.
            Case ModuleVIRINT.VIRINT_BANQUE
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBanquesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBanquesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBanquesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalBanquesApercuAvantImpression, blnActiverBouton)
            ' MT101_BANQUE: four flag-bound bank actions.
            Case ModuleMT101.MT101_BANQUE
                Call ToolbarActiverBouton(bbiBarreDOutilMT101BanquesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101BanquesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101BanquesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilMT101BanquesApercuAvantImpression, blnActiverBouton)
            ' VIRINT_PAYS_DEVISES: four flag-bound actions on countries and currencies.
            Case ModuleVIRINT.VIRINT_PAYS_DEVISES
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilVirementInternationalPaysEtDevisesApercuAvantImpression, blnActiverBouton)
            ' SOC_COMPTE_BANCAIRE: six actions follow the flag. CopierVers has no company-count
            ' check on this screen.
            Case ModuleSociete.SOC_COMPTE_BANCAIRE
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesBancairesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesBancairesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesBancairesCopierVers, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesBancairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesBancairesApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesBancairesApercuRIBEmetteur, blnActiverBouton)
            ' SOC_COMPTE_BANCAIRE_DEVISE: six flag-bound actions, copy and issuer RIB preview
            ' included.
            Case ModuleSociete.SOC_COMPTE_BANCAIRE_DEVISE
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesEnDevisesModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesEnDevisesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesEnDevisesCopierVers, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesEnDevisesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesEnDevisesApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteComptesEnDevisesApercuRIBEmetteur, blnActiverBouton)
            ' SOC_DOMICILIATION: modify, delete, print and preview follow the flag.
            Case ModuleSociete.SOC_DOMICILIATION
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteSocieteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteSocieteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteSocieteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSocieteSocieteApercuAvantImpression, blnActiverBouton)
            ' REL_ECRITURES first calls Recherche.MAJBoutonsToolbar, then sets five buttons from
            ' the flag.
            Case ModuleReleve.REL_ECRITURES
                ' Runs before the five calls that follow, so any state it gives those five buttons
                ' is replaced by the flag. Buttons it sets that are not named here keep its
                ' values.
                Recherche.MAJBoutonsToolbar()
                Call ToolbarActiverBouton(bbiBarreDOutilReleveEcrituresModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveEcrituresDeplacerVers, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveEcrituresSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveEcrituresImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveEcrituresApercuAvantImpression, blnActiverBouton)
            ' SDD_B2B_BANQUE: Modifier is forced off, while delete, print and preview follow the
            ' flag.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_BANQUE

                ' Fixed False, so the Europrelevement bank modify action is greyed on this screen
                ' even when the caller passes True.
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementBanquesModifier, False)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementBanquesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementBanquesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementBanquesApercuAvantImpression, blnActiverBouton)
            ' SCT_BANQUE: Modifier is fixed False, and the other three follow the flag.
            Case ModuleSEPACreditTransfert.SCT_BANQUE
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBanquesModifier, False)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBanquesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBanquesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEurovirementBanquesApercuAvantImpression, blnActiverBouton)
            ' REL_RELEVE: delete, print and both statement previews follow the flag.
            Case ModuleReleve.REL_RELEVE
                Call ToolbarActiverBouton(bbiBarreDOutilReleveRelevesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilReleveRelevesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveRelevesApercuDuReleveSelectionne, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveRelevesApercuDeTousLesReleves, blnActiverBouton)
            ' REL_INFORMATIONS_COMPLEMENTAIRES: five actions, notification letter included, follow
            ' the flag.
            Case ModuleReleve.REL_INFORMATIONS_COMPLEMENTAIRES
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesIntegration, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesEditerLettreNotif, blnActiverBouton)
            ' REL_TABLEAU_DE_TRESORERIE: sixteen actions, those of the consolidation view
            ' included, all bound to the same flag.
            Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieDetail, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieConsolider, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieEvolution, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieQuotas, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieGraphique, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieSituation, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParBanque, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParSociete, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderEvolution, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderGraphique, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieConsoliderImprimer, blnActiverBouton)
            ' REL_TABLEAU_DE_TRESORERIE_DETAILLE: print, preview, forecast entry addition and
            ' entries preview follow the flag.
            Case ModuleReleve.REL_TABLEAU_DE_TRESORERIE_DETAILLE
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleAjouterEcrPrev, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpressionEcritures, blnActiverBouton)
            ' TRANS_BOITE_DENVOI: all eighteen outbox actions, sending, signing, validating and
            ' deleting included, follow the flag with no profile rule.
            Case ModuleTransmission.TRANS_BOITE_DENVOI
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerTousLesFichiers, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiEnvoyerLeFichier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiAlerterSignataire, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiTicketSignature, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiIntegrerEnPrevisionnel, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerFichier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSupprimerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiValiderRefuser, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiToutRemettreADisposition, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiAjouterUnePieceJointe, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiSynchroniser, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiValider, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiRefuser, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiToutValider, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTransmissionBoiteDEnvoiToutRefuser, blnActiverBouton)
            ' TRANS_OPERATION: same nested profile tests as TRANS_SERVEUR, with a larger set of
            ' buttons.
            Case ModuleTransmission.TRANS_OPERATION
                ' Only a non-administrator, with profile management on and the administrator-only
                ' setting on, is restricted. Every other combination gets Nouveau fixed True and
                ' the rest from the flag.
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                    If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" Then
                        If General.gblnProfilEnCoursAdministrateur = False Then
                            ' Restricted user: creating, modifying and deleting an operation are
                            ' greyed. Launching, forecast integration, file deletion, the previews
                            ' and print still follow the flag.
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsNouveau, False)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsLancer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsModifier, False)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsSupprimerLOperation, False)
                            ' Deleting a file stays bound to the flag for a restricted user, while
                            ' deleting the operation itself does not.
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsSupprimerLeFichier, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionOperation, blnActiverBouton)
                            Call ToolbarActiverBouton(bsiBarreDOutilTransmissionOperationsImprimer, blnActiverBouton)
                        Else
                            ' Administrator: Nouveau is enabled regardless of the flag, and the
                            ' eight other actions follow it.
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsNouveau, True)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsLancer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsModifier, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsSupprimerLOperation, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsSupprimerLeFichier, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionOperation, blnActiverBouton)
                            Call ToolbarActiverBouton(bsiBarreDOutilTransmissionOperationsImprimer, blnActiverBouton)
                        End If
                    Else
                        ' Administrator-only setting off: same outcome as for an administrator.
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsNouveau, True)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsLancer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsModifier, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsSupprimerLOperation, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsSupprimerLeFichier, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionOperation, blnActiverBouton)
                        Call ToolbarActiverBouton(bsiBarreDOutilTransmissionOperationsImprimer, blnActiverBouton)
                    End If
                Else
                    ' Profile management off: Nouveau fixed True, everything else from the flag.
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsNouveau, True)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsLancer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsIntegrerEnPrevisionnel, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsSupprimerLOperation, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsSupprimerLeFichier, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionFichier, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionOperationsApercuAvantImpressionOperation, blnActiverBouton)
                    Call ToolbarActiverBouton(bsiBarreDOutilTransmissionOperationsImprimer, blnActiverBouton)
                End If
            ' TRANS_SCENARIO: the same three-level profile test, applied to scenario actions.
            Case ModuleTransmission.TRANS_SCENARIO
                If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.GESTION_DES_PROFILS) = "oui" Then
                    If TurboDLL.General.DeCrypter(TurboDLL.GestionFichierXML.ConfigXMLSe.TRANSMISSION_PARAMETRER_PAR_ADMINISTRATEUR) = "oui" Then
                        If General.gblnProfilEnCoursAdministrateur = False Then
                            ' Restricted non-administrator: launching follows the flag, while
                            ' creating, modifying and deleting scenarios are greyed. Example with
                            ' the flag True: Lancer, Imprimer and ApercuAvantImpression enabled,
                            ' the other three greyed.
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosLancer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosNouveau, False)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosModifier, False)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosSupprimer, False)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosImprimer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosApercuAvantImpression, blnActiverBouton)
                        Else
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosLancer, blnActiverBouton)
                            ' Administrator: Nouveau is fixed True, and the rest follow the flag.
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosNouveau, True)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosModifier, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosSupprimer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosImprimer, blnActiverBouton)
                            Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosApercuAvantImpression, blnActiverBouton)
                        End If
                    Else
                        ' Administrator-only setting off: Nouveau is fixed True for any user.
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosLancer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosNouveau, True)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosModifier, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosSupprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosImprimer, blnActiverBouton)
                        Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosApercuAvantImpression, blnActiverBouton)
                    End If
                Else
                    ' Profile management off: Nouveau is fixed True, and the rest follow the flag.
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosLancer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosNouveau, True)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosModifier, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosSupprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosImprimer, blnActiverBouton)
                    Call ToolbarActiverBouton(bbiBarreDOutilTransmissionScenariosApercuAvantImpression, blnActiverBouton)
                End If
            ' PARAPH_FICHIERS_EN_ATTENTE: sign-all, sign, refuse, preview, print and help follow
            ' the flag.
            Case ModuleParapheur.PARAPH_FICHIERS_EN_ATTENTE
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurFichiersEnAttenteToutSigner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurFichiersEnAttenteSigner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurFichiersEnAttenteRefuser, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurFichiersEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurFichiersEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurFichiersEnAttenteAide, blnActiverBouton)
            ' PARAPH_HISTORIQUE: five history actions, the signature ticket included, follow the
            ' flag.
            Case ModuleParapheur.PARAPH_HISTORIQUE
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurHistoriqueApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurHistoriqueImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurHistoriqueAide, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurHistoriqueTicketSignature, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilParapheurHistoriqueApercuAvantImpressionElementSelectionne, blnActiverBouton)
            ' SDD_GESTION_DES_MANDATS drives the Europrelevement mandate buttons, which
            ' SDD_B2B_GESTION_DES_MANDATS shares.
            Case ModuleSEPADebitDirect.SDD_GESTION_DES_MANDATS
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettreMigration, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigration, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat, blnActiverBouton)
            ' Same seven mandate items as SDD_GESTION_DES_MANDATS, so the two screens show
            ' identical states for a given flag.
            Case ModuleSEPADebitDirectB2B.SDD_B2B_GESTION_DES_MANDATS
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettreMigration, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilEuroprelevementGestionDesMandatsSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigration, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat, blnActiverBouton)
            ' TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE: cancel and preview are greyed whatever the
            ' flag.
            Case ModuleTresorerie.TRESO_HISTORIQUE_VIREMENTS_EQUILIBRAGE
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageAnnuler, False)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageApercu, False)
            ' TRESO_VIREMENTS_EQUILIBRAGE ignores the flag and enables its buttons only when at
            ' least one balancing group exists.
            Case ModuleTresorerie.TRESO_VIREMENTS_EQUILIBRAGE
                ' Reads GROUPE_EQUILIBRAGE through ModuleReleve.BDD each time this screen is
                ' refreshed. Only the row count is used afterwards.
                Dim dtbGroupeEqui As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE", ModuleReleve.BDD(), True)
                ' Each of the five buttons gets Rows.Count > 0. With 0 rows, all are greyed even
                ' when the caller passes True; with 3 rows, all are enabled even when it passes
                ' False.
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieVirementsEquilibrageModifier, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieVirementsEquilibrageNouveau, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieVirementsEquilibragePropositionParDefaut, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieVirementsEquilibrageSupprimer, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieVirementsEquilibrageValidation, dtbGroupeEqui.Rows.Count > 0)
            ' TRESO_PLACEMENT_EXCEDENT applies the same group-existence rule to its eight buttons.
            Case ModuleTresorerie.TRESO_PLACEMENT_EXCEDENT
                ' A second local of the same name is allowed because each Case block has its own
                ' scope in Visual Basic. The table is read again here rather than shared with the
                ' previous Case.
                Dim dtbGroupeEqui As DataTable = TurboDLL.BaseDeDonnees.RecupererDonneesBase("SELECT * FROM GROUPE_EQUILIBRAGE", ModuleReleve.BDD(), True)
                ' Eight buttons, DAT and SICAV creation included, are enabled when the table has
                ' at least one row. The flag plays no part.
                Call ToolbarActiverBouton(bbiBarreDOutilTresoreriePlacementExcedentModifier, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresoreriePlacementExcedentNouveau, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresoreriePlacementExcedentNouveauDAT, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresoreriePlacementExcedentNouveauSICAV, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresoreriePlacementExcedentParametrage, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresoreriePlacementExcedentPropositionParDefaut, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresoreriePlacementExcedentSupprimer, dtbGroupeEqui.Rows.Count > 0)
                Call ToolbarActiverBouton(bbiBarreDOutilTresoreriePlacementExcedentValidation, dtbGroupeEqui.Rows.Count > 0)
            ' TRESO_HISTORIQUE_PLACEMENT: six actions, reporting, letter, help, modify, delete and
            ' close included, follow the flag.
            Case ModuleTresorerie.TRESO_HISTORIQUE_PLACEMENT

                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentReporting, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentLettre, blnActiverBouton)

                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentAide, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieHistoriquePlacementExcedentCloturer, blnActiverBouton)

            ' TRESO_GROUPE_DE_COMPTE: creating a group is always enabled, while account selection
            ' and group deletion follow the flag.
            Case ModuleTresorerie.TRESO_GROUPE_DE_COMPTE
                ' Fixed True, so a new account group can be created even when nothing is selected
                ' and the caller passes False.
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieGroupeDeCompteNouveau, True)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieGroupeDeCompteSelectionComptes, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilTresorerieGroupeDeCompteSupprimerGroupe, blnActiverBouton)

            ' SMR_EN_ATTENTE: the SMR pending list's ten actions, including remise preparation,
            ' follow the flag.
            Case ModuleSEPAmailRUBIS.SMR_EN_ATTENTE

                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsEnAttenteModifier, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsEnAttenteSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilSMRSMRsEnAttenteImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bsiBarreDOutilSMRSMRsEnAttenteApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseToutSelectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseToutDeselectionner, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseCreerRemise, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilSMRSMRsEnAttentePreparerRemiseApercuAvantImpression, blnActiverBouton)
            Case ModuleSEPAmailRUBIS.SMR_INFOS_COMPLEMENTAIRES
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesSupprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesImprimer, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesApercuAvantImpression, blnActiverBouton)
                Call ToolbarActiverBouton(bbiBarreDOutilReleveInformationsComplementairesIntegration, blnActiverBouton)

        End Select
    End Sub

#End Region

End Module
