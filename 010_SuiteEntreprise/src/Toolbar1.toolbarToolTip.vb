' Builds the DevExpress super tooltips for the toolbar commands. Each command gets a SuperToolTip
' and a ToolTipItem, both stored in fields of the Toolbar1 module. The routine works in two
' phases: it first creates every object, then gives each item a French caption, adds it to its own
' SuperToolTip's Items and sets OwnerAllowHtmlText to False. The fields are its only output, so
' any code that attaches these tooltips to commands must run after toolbarToolTip, or it would
' capture Nothing or an older instance. A second call replaces every field with new objects, while
' controls already holding the previous objects keep them.
Imports System.Math
Imports ADODB
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes
Imports System.Windows.Forms.Cursors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraRichEdit


Partial Module Toolbar1

    ''' <summary>
    ''' Takes no arguments and returns nothing. Its whole effect is the assignment of the stt and
    ''' tti fields. No external data is read, so the only way this routine could throw is by
    ''' touching a field that still holds Nothing. The construction phase below assigns every field
    ''' that a later With block or Items.Add uses.
    ''' </summary>
    Sub toolbarToolTip()

        ' First phase: every field gets a brand-new object before any object is configured. The
        ' SuperToolTip and the ToolTipItem are paired only by their matching suffix after the stt
        ' and tti prefixes; nothing links them until the Items.Add calls in the second phase. New
        ' pairs belong here, with their setup below. Putting a With block before the matching New
        ' would raise a NullReferenceException.
        sttBarreDOutilNouveau = New SuperToolTip
        ttiBarreDOutilNouveau = New ToolTipItem
        sttBarreDOutilModifier = New SuperToolTip
        ttiBarreDOutilModifier = New ToolTipItem
        sttBarreDOutilSupprimer = New SuperToolTip
        ttiBarreDOutilSupprimer = New ToolTipItem
        sttBarreDOutilPreparerRemise = New SuperToolTip
        ttiBarreDOutilPreparerRemise = New ToolTipItem
        sttBarreDOutilCoface = New SuperToolTip
        ttiBarreDOutilCoface = New ToolTipItem
        sttBarreDOutilRechercher = New SuperToolTip
        ttiBarreDOutilRechercher = New ToolTipItem
        sttBarreDOutilTout = New SuperToolTip
        ttiBarreDOutilTout = New ToolTipItem
        sttBarreDOutilElementSelectionne = New SuperToolTip
        ttiBarreDOutilElementSelectionne = New ToolTipItem
        sttBarreDOutilApercuAvantImpression = New SuperToolTip
        ttiBarreDOutilApercuAvantImpression = New ToolTipItem
        sttBarreDOutilImprimer = New SuperToolTip
        ttiBarreDOutilImprimer = New ToolTipItem
        sttBarreDOutilAide = New SuperToolTip
        ttiBarreDOutilAide = New ToolTipItem
        sttBarreDOutilRapprochement = New SuperToolTip
        ttiBarreDOutilRapprochement = New ToolTipItem
        sttBarreDOutilVirEqui = New SuperToolTip
        ttiBarreDOutilVirEqui = New ToolTipItem
        sttBarreDOutilPlacementExce = New SuperToolTip
        ttiBarreDOutilPlacementExce = New ToolTipItem
        sttBarreDOutilTresorerie = New SuperToolTip
        ttiBarreDOutilTresorerie = New ToolTipItem
        ' The select-all and deselect-all fields form two parallel families split by record kind:
        ' effets, virements, prélèvements, SCT and comptes. Each kind has one pair in each family,
        ' so adding a kind means adding a pair to both.
        sttBarreDOutilToutSelectionnerEffet = New SuperToolTip
        ttiBarreDOutilToutSelectionnerEffet = New ToolTipItem
        sttBarreDOutilToutSelectionnerVirement = New SuperToolTip
        ttiBarreDOutilToutSelectionnerVirement = New ToolTipItem
        sttBarreDOutilToutSelectionnerPrelevement = New SuperToolTip
        ttiBarreDOutilToutSelectionnerPrelevement = New ToolTipItem
        sttBarreDOutilToutSelectionnerSCT = New SuperToolTip
        ttiBarreDOutilToutSelectionnerSCT = New ToolTipItem
        sttBarreDOutilToutSelectionnerCompte = New SuperToolTip
        ttiBarreDOutilToutSelectionnerCompte = New ToolTipItem
        sttBarreDOutilToutDeselectionnerEffet = New SuperToolTip
        ttiBarreDOutilToutDeselectionnerEffet = New ToolTipItem
        sttBarreDOutilToutDeselectionnerVirement = New SuperToolTip
        ttiBarreDOutilToutDeselectionnerVirement = New ToolTipItem
        sttBarreDOutilToutDeselectionnerPrelevement = New SuperToolTip
        ttiBarreDOutilToutDeselectionnerPrelevement = New ToolTipItem
        sttBarreDOutilToutDeselectionnerSCT = New SuperToolTip
        ttiBarreDOutilToutDeselectionnerSCT = New ToolTipItem
        sttBarreDOutilToutDeselectionnerCompte = New SuperToolTip
        ttiBarreDOutilToutDeselectionnerCompte = New ToolTipItem
        sttBarreDOutilAnnuler = New SuperToolTip
        ttiBarreDOutilAnnuler = New ToolTipItem
        sttBarreDOutilCreerRemise = New SuperToolTip
        ttiBarreDOutilCreerRemise = New ToolTipItem
        sttBarreDOutilGraphique = New SuperToolTip
        ttiBarreDOutilGraphique = New ToolTipItem
        sttBarreDOutilClient = New SuperToolTip
        ttiBarreDOutilClient = New ToolTipItem
        sttBarreDOutilCompteClient = New SuperToolTip
        ttiBarreDOutilCompteClient = New ToolTipItem
        sttBarreDOutilEffet = New SuperToolTip
        ttiBarreDOutilEffet = New ToolTipItem
        sttBarreDOutilVirement = New SuperToolTip
        ttiBarreDOutilVirement = New ToolTipItem
        sttBarreDOutilPrelevement = New SuperToolTip
        ttiBarreDOutilPrelevement = New ToolTipItem
        sttBarreDOutilSCT = New SuperToolTip
        ttiBarreDOutilSCT = New ToolTipItem
        sttBarreDOutilSDD = New SuperToolTip
        ttiBarreDOutilSDD = New ToolTipItem
        sttBarreDOutilCopierVers = New SuperToolTip
        ttiBarreDOutilCopierVers = New ToolTipItem
        sttBarreDOutilBeneficiaire = New SuperToolTip
        ttiBarreDOutilBeneficiaire = New ToolTipItem
        sttBarreDOutilDestinataire = New SuperToolTip
        ttiBarreDOutilDestinataire = New ToolTipItem
        sttBarreDOutilCompteBeneficiaire = New SuperToolTip
        ttiBarreDOutilCompteBeneficiaire = New ToolTipItem
        sttBarreDOutilCompteDestinataire = New SuperToolTip
        ttiBarreDOutilCompteDestinataire = New ToolTipItem
        ' The Corriger fields are created in a different order from their setup blocks further
        ' down. Order between pairs never matters here, because each pair is created and
        ' configured on its own and no block reads another pair.
        sttBarreDOutilCorrigerEffet = New SuperToolTip
        ttiBarreDOutilCorrigerEffet = New ToolTipItem
        sttBarreDOutilCorrigerReleve = New SuperToolTip
        ttiBarreDOutilCorrigerReleve = New ToolTipItem
        sttBarreDOutilCorrigerPrelevement = New SuperToolTip
        ttiBarreDOutilCorrigerPrelevement = New ToolTipItem
        sttBarreDOutilCorrigerSCT = New SuperToolTip
        ttiBarreDOutilCorrigerSCT = New ToolTipItem
        sttBarreDOutilCorrigerSDD = New SuperToolTip
        ttiBarreDOutilCorrigerSDD = New ToolTipItem
        sttBarreDOutilCorrigerVirement = New SuperToolTip
        ttiBarreDOutilCorrigerVirement = New ToolTipItem
        ' When a field is assigned more than once in this phase, it holds the object from the
        ' latest assignment. Because configuration happens only after all construction, that
        ' latest object is the one that receives text and ends up in the field.
        sttBarreDOutilCorrigerPrelevement = New SuperToolTip
        ttiBarreDOutilCorrigerPrelevement = New ToolTipItem
        ' Group-management pairs. Creating, modifying and deleting a group, and adding, modifying
        ' and removing a bénéficiaire or destinataire in a group, each get a separate pair. That
        ' lets each command carry its own caption.
        sttBarreDOutilNouveauGroupe = New SuperToolTip
        ttiBarreDOutilNouveauGroupe = New ToolTipItem
        sttBarreDOutilModifierGroupe = New SuperToolTip
        ttiBarreDOutilModifierGroupe = New ToolTipItem
        sttBarreDOutilSupprimerGroupe = New SuperToolTip
        ttiBarreDOutilSupprimerGroupe = New ToolTipItem
        sttBarreDOutilAjouterLeBeneficiaireAuGroupe = New SuperToolTip
        ttiBarreDOutilAjouterLeBeneficiaireAuGroupe = New ToolTipItem
        sttBarreDOutilAjouterLeDestinataireAuGroupe = New SuperToolTip
        ttiBarreDOutilAjouterLeDestinataireAuGroupe = New ToolTipItem
        sttBarreDOutilModifierBeneficiaireDuGroupe = New SuperToolTip
        ttiBarreDOutilModifierBeneficiaireDuGroupe = New ToolTipItem
        sttBarreDOutilModifierDestinataireDuGroupe = New SuperToolTip
        ttiBarreDOutilModifierDestinataireDuGroupe = New ToolTipItem
        sttBarreDOutilSupprimerLeBeneficiaireDuGroupe = New SuperToolTip
        ttiBarreDOutilSupprimerLeBeneficiaireDuGroupe = New ToolTipItem
        sttBarreDOutilSupprimerLeDestinataireDuGroupe = New SuperToolTip
        ttiBarreDOutilSupprimerLeDestinataireDuGroupe = New ToolTipItem
        sttBarreDOutilMiseAJourMontants = New SuperToolTip
        ttiBarreDOutilMiseAJourMontants = New ToolTipItem
        sttBarreDOutilSupprimerLeVirementPourCetteRemise = New SuperToolTip
        ttiBarreDOutilSupprimerLeVirementPourCetteRemise = New ToolTipItem
        sttBarreDOutilLettreDAccompagnement = New SuperToolTip
        ttiBarreDOutilLettreDAccompagnement = New ToolTipItem
        sttBarreDOutilConnexionBanque = New SuperToolTip

        ' This item pairs with the SuperToolTip created just before the blank line. The blank line
        ' has no effect on the pairing, which relies only on the shared ConnexionBanque suffix.
        ttiBarreDOutilConnexionBanque = New ToolTipItem
        sttBarreDOutilIntegrer = New SuperToolTip
        ttiBarreDOutilIntegrer = New ToolTipItem
        sttBarreDOutilApercuDuReleveSelectionne = New SuperToolTip
        ttiBarreDOutilApercuDuReleveSelectionne = New ToolTipItem
        ' The identifier ApercuDeTousLesRelevés contains an accented letter. Visual Basic accepts
        ' Unicode identifiers, but every reference to this field must spell it with the same é, or
        ' it names a different, undeclared variable.
        sttBarreDOutilApercuDeTousLesRelevés = New SuperToolTip
        ttiBarreDOutilApercuDeTousLesRelevés = New ToolTipItem
        sttBarreDOutilDeplacerVers = New SuperToolTip
        ttiBarreDOutilDeplacerVers = New ToolTipItem
        sttBarreDOutilConsolider = New SuperToolTip
        ttiBarreDOutilConsolider = New ToolTipItem
        sttBarreDOutilDetail = New SuperToolTip
        ttiBarreDOutilDetail = New ToolTipItem
        sttBarreDOutilEvolution = New SuperToolTip
        ttiBarreDOutilEvolution = New ToolTipItem
        sttBarreDOutilQuotas = New SuperToolTip
        ttiBarreDOutilQuotas = New ToolTipItem
        sttBarreDOutilEnvoyerTousLesFichiers = New SuperToolTip
        ttiBarreDOutilEnvoyerTousLesFichiers = New ToolTipItem
        sttBarreDOutilEnvoyerLeFichier = New SuperToolTip
        ttiBarreDOutilEnvoyerLeFichier = New ToolTipItem
        sttBarreDOutilIntegrerEnPrevisionnel = New SuperToolTip
        ttiBarreDOutilIntegrerEnPrevisionnel = New ToolTipItem
        sttBarreDOutilSupprimerLeFichier = New SuperToolTip
        ttiBarreDOutilSupprimerLeFichier = New ToolTipItem
        sttBarreDOutilSupprimerLaRemise = New SuperToolTip
        ttiBarreDOutilSupprimerLaRemise = New ToolTipItem
        sttBarreDOutilLancer = New SuperToolTip
        ttiBarreDOutilLancer = New ToolTipItem
        sttBarreDOutilIntegrerEnPrevisionnel = New SuperToolTip
        ttiBarreDOutilIntegrerEnPrevisionnel = New ToolTipItem
        sttBarreDOutilSupprimerLOperation = New SuperToolTip
        ttiBarreDOutilSupprimerLOperation = New ToolTipItem
        sttBarreDOutilApercuFichier = New SuperToolTip
        ttiBarreDOutilApercuFichier = New ToolTipItem
        sttBarreDOutilApercuOperation = New SuperToolTip
        ttiBarreDOutilApercuOperation = New ToolTipItem
        sttBarreDOutilImprimerOperations = New SuperToolTip
        ttiBarreDOutilImprimerOperations = New ToolTipItem
        sttBarreDOutilImprimerFichier = New SuperToolTip
        ttiBarreDOutilImprimerFichier = New ToolTipItem
        sttBarreDOutilLancer = New SuperToolTip
        ttiBarreDOutilLancer = New ToolTipItem
        ' Administration and settings pairs: backup, import and export, update download, general
        ' settings and rule creation. They follow the same pattern as the others and are
        ' configured near the end of the second phase.
        sttBarreDOutilSauvegardeRestauration = New SuperToolTip
        ttiBarreDOutilSauvegardeRestauration = New ToolTipItem
        sttBarreDOutilImportatioExportation = New SuperToolTip
        ttiBarreDOutilImportatioExportation = New ToolTipItem
        sttBarreDOutilTurboUpdate = New SuperToolTip
        ttiBarreDOutilTurboUpdate = New ToolTipItem
        sttBarreDOutilParametrageGeneral = New SuperToolTip
        ttiBarreDOutilParametrageGeneral = New ToolTipItem
        sttBarreDOutilParametrage = New SuperToolTip
        ttiBarreDOutilParametrage = New ToolTipItem
        sttBarreDOutilCreationRegle = New SuperToolTip
        ttiBarreDOutilCreationRegle = New ToolTipItem
        sttBarreDOutilValidationRapprochement = New SuperToolTip
        ttiBarreDOutilValidationRapprochement = New ToolTipItem
        sttBarreDOutilComptePivot = New SuperToolTip
        ttiBarreDOutilComptePivot = New ToolTipItem
        sttBarreDOutilSelectionCompte = New SuperToolTip
        ttiBarreDOutilSelectionCompte = New ToolTipItem
        sttBarreDOutilValidationVirementsEquilibrage = New SuperToolTip
        ttiBarreDOutilValidationVirementsEquilibrage = New ToolTipItem
        sttBarreDOutilPropositionParDefaut = New SuperToolTip
        ttiBarreDOutilPropositionParDefaut = New ToolTipItem
        sttBarreDOutilIntegrerFichier = New SuperToolTip
        ttiBarreDOutilIntegrerFichier = New ToolTipItem
        sttBarreDOutilEditerNotif = New SuperToolTip
        ttiBarreDOutilEditerNotif = New ToolTipItem
        ' Last pair of the construction phase. From here on, every field that a With block below
        ' touches already refers to a live object.
        sttBarreDOutilAnnulationVirementEquilibrage = New SuperToolTip
        ttiBarreDOutilAnnulationVirementEquilibrage = New ToolTipItem


        ' Second phase: each block takes three steps in a fixed order. It sets the item's Text,
        ' adds the item to its SuperToolTip, then sets OwnerAllowHtmlText. The With block only
        ' sets Text, so image, title and appearance stay at the ToolTipItem defaults.
        With ttiBarreDOutilNouveau
            .Text = "Nouveau"
        End With
        ' Items.Add places the item in the tooltip's collection. The SuperToolTip was created
        ' fresh above, so after this call it holds exactly one item: the Nouveau tooltip shows
        ' only the word Nouveau, with no title or separator. Running Add twice on the same
        ' instance would leave two items in the collection.
        sttBarreDOutilNouveau.Items.Add(ttiBarreDOutilNouveau)
        ' With OwnerAllowHtmlText set to False, the owner side does not request HTML formatting.
        ' The caption is then drawn as plain text unless the tooltip's own AllowHtmlText setting
        ' says otherwise, so markup-like text such as a bold tag in a caption would appear
        ' literally.
        sttBarreDOutilNouveau.OwnerAllowHtmlText = False

        With ttiBarreDOutilModifier
            .Text = "Modifier"
        End With
        sttBarreDOutilModifier.Items.Add(ttiBarreDOutilModifier)
        sttBarreDOutilModifier.OwnerAllowHtmlText = False

        With ttiBarreDOutilSupprimer
            .Text = "Supprimer"
        End With
        sttBarreDOutilSupprimer.Items.Add(ttiBarreDOutilSupprimer)
        sttBarreDOutilSupprimer.OwnerAllowHtmlText = False

        ' The remise captions are spread over independent blocks: Préparer la remise here, then
        ' the Annuler, Créer and Supprimer captions further down. Reordering these blocks changes
        ' nothing at run time, since no block depends on another.
        With ttiBarreDOutilPreparerRemise
            .Text = "Préparer la remise"
        End With
        sttBarreDOutilPreparerRemise.Items.Add(ttiBarreDOutilPreparerRemise)
        sttBarreDOutilPreparerRemise.OwnerAllowHtmlText = False

        ' The caption here lists the clients whose appraisal changed, and it has no link to the
        ' field's suffix. Captions are literal strings, not derived from field names, so search by
        ' the caption text when relabeling a command.
        With ttiBarreDOutilCoface
            .Text = "Liste des clients ayant eu un changement d'appréciation"
        End With
        sttBarreDOutilCoface.Items.Add(ttiBarreDOutilCoface)
        sttBarreDOutilCoface.OwnerAllowHtmlText = False

        With ttiBarreDOutilRechercher
            .Text = "Rechercher"
        End With
        sttBarreDOutilRechercher.Items.Add(ttiBarreDOutilRechercher)
        sttBarreDOutilRechercher.OwnerAllowHtmlText = False

        With ttiBarreDOutilTout
            .Text = "Tout"
        End With
        sttBarreDOutilTout.Items.Add(ttiBarreDOutilTout)
        sttBarreDOutilTout.OwnerAllowHtmlText = False

        With ttiBarreDOutilElementSelectionne
            .Text = "Elément sélectionné"
        End With
        sttBarreDOutilElementSelectionne.Items.Add(ttiBarreDOutilElementSelectionne)
        sttBarreDOutilElementSelectionne.OwnerAllowHtmlText = False

        ' Accented captions such as Aperçu avant impression are stored as literal strings. The
        ' source file must stay in an encoding that keeps ç, é and è intact; otherwise the tooltip
        ' shows garbled characters, while the code still compiles.
        With ttiBarreDOutilApercuAvantImpression
            .Text = "Aperçu avant impression"
        End With
        sttBarreDOutilApercuAvantImpression.Items.Add(ttiBarreDOutilApercuAvantImpression)
        sttBarreDOutilApercuAvantImpression.OwnerAllowHtmlText = False

        With ttiBarreDOutilImprimer
            .Text = "Imprimer"
        End With
        sttBarreDOutilImprimer.Items.Add(ttiBarreDOutilImprimer)
        sttBarreDOutilImprimer.OwnerAllowHtmlText = False

        With ttiBarreDOutilAide
            .Text = "Aide"
        End With
        sttBarreDOutilAide.Items.Add(ttiBarreDOutilAide)
        sttBarreDOutilAide.OwnerAllowHtmlText = False

        ' These captions describe a whole action in a short sentence, for example Effectuer un
        ' rapprochement bancaire, rather than repeating the field suffix. A longer caption only
        ' makes the tooltip text longer; nothing else in the routine depends on its length.
        With ttiBarreDOutilRapprochement
            .Text = "Effectuer un rapprochement bancaire"
        End With
        sttBarreDOutilRapprochement.Items.Add(ttiBarreDOutilRapprochement)
        sttBarreDOutilRapprochement.OwnerAllowHtmlText = False

        With ttiBarreDOutilVirEqui
            .Text = "Effectuer les virements d'équilibrage"
        End With
        sttBarreDOutilVirEqui.Items.Add(ttiBarreDOutilVirEqui)
        sttBarreDOutilVirEqui.OwnerAllowHtmlText = False

        With ttiBarreDOutilPlacementExce
            .Text = "Placement des excédents"
        End With
        sttBarreDOutilPlacementExce.Items.Add(ttiBarreDOutilPlacementExce)
        sttBarreDOutilPlacementExce.OwnerAllowHtmlText = False


        With ttiBarreDOutilTresorerie
            .Text = "Gestion de trésorerie"
        End With
        sttBarreDOutilTresorerie.Items.Add(ttiBarreDOutilTresorerie)
        sttBarreDOutilTresorerie.OwnerAllowHtmlText = False


        ' Worked example for the effet kind: the item here gets Sélectionner tous les effets, and
        ' its deselect counterpart below gets Désélectionner tous les effets. The two captions
        ' differ only by the verb. The other kinds follow the same pattern with their own noun.
        With ttiBarreDOutilToutSelectionnerEffet
            .Text = "Sélectionner tous les effets"
        End With
        sttBarreDOutilToutSelectionnerEffet.Items.Add(ttiBarreDOutilToutSelectionnerEffet)
        sttBarreDOutilToutSelectionnerEffet.OwnerAllowHtmlText = False

        With ttiBarreDOutilToutSelectionnerVirement
            .Text = "Sélectionner tous les virements"
        End With
        sttBarreDOutilToutSelectionnerVirement.Items.Add(ttiBarreDOutilToutSelectionnerVirement)
        sttBarreDOutilToutSelectionnerVirement.OwnerAllowHtmlText = False

        With ttiBarreDOutilToutSelectionnerPrelevement
            .Text = "Sélectionner tous les prélèvements"
        End With
        sttBarreDOutilToutSelectionnerPrelevement.Items.Add(ttiBarreDOutilToutSelectionnerPrelevement)
        sttBarreDOutilToutSelectionnerPrelevement.OwnerAllowHtmlText = False


        With ttiBarreDOutilToutSelectionnerSCT
            .Text = "Sélectionner tous les SCT"
        End With
        sttBarreDOutilToutSelectionnerSCT.Items.Add(ttiBarreDOutilToutSelectionnerSCT)
        sttBarreDOutilToutSelectionnerSCT.OwnerAllowHtmlText = False

        With ttiBarreDOutilToutSelectionnerCompte
            .Text = "Sélectionner tous les comptes"
        End With
        sttBarreDOutilToutSelectionnerCompte.Items.Add(ttiBarreDOutilToutSelectionnerCompte)
        sttBarreDOutilToutSelectionnerCompte.OwnerAllowHtmlText = False

        ' Deselect family, mirroring the select family above in the same kind order: effets,
        ' virements, prélèvements, SCT, comptes. Each caption is the select caption with the Dé
        ' prefix on the verb.
        With ttiBarreDOutilToutDeselectionnerEffet
            .Text = "Désélectionner tous les effets"
        End With
        sttBarreDOutilToutDeselectionnerEffet.Items.Add(ttiBarreDOutilToutDeselectionnerEffet)
        sttBarreDOutilToutDeselectionnerEffet.OwnerAllowHtmlText = False

        With ttiBarreDOutilToutDeselectionnerVirement
            .Text = "Désélectionner tous les virements"
        End With
        sttBarreDOutilToutDeselectionnerVirement.Items.Add(ttiBarreDOutilToutDeselectionnerVirement)
        sttBarreDOutilToutDeselectionnerVirement.OwnerAllowHtmlText = False

        With ttiBarreDOutilToutDeselectionnerPrelevement
            .Text = "Désélectionner tous les prélèvements"
        End With
        sttBarreDOutilToutDeselectionnerPrelevement.Items.Add(ttiBarreDOutilToutDeselectionnerPrelevement)
        sttBarreDOutilToutDeselectionnerPrelevement.OwnerAllowHtmlText = False

        With ttiBarreDOutilToutDeselectionnerSCT
            .Text = "Désélectionner tous les SCT"
        End With
        sttBarreDOutilToutDeselectionnerSCT.Items.Add(ttiBarreDOutilToutDeselectionnerSCT)
        sttBarreDOutilToutDeselectionnerSCT.OwnerAllowHtmlText = False

        With ttiBarreDOutilToutDeselectionnerCompte
            .Text = "Désélectionner tous les comptes"
        End With
        sttBarreDOutilToutDeselectionnerCompte.Items.Add(ttiBarreDOutilToutDeselectionnerCompte)
        sttBarreDOutilToutDeselectionnerCompte.OwnerAllowHtmlText = False

        ' The Annuler field's caption names the cancellation of the remise preparation, not a
        ' generic cancel. Any other cancel command needs its own field and caption.
        With ttiBarreDOutilAnnuler
            .Text = "Annuler la préparation de la remise"
        End With
        sttBarreDOutilAnnuler.Items.Add(ttiBarreDOutilAnnuler)
        sttBarreDOutilAnnuler.OwnerAllowHtmlText = False

        With ttiBarreDOutilCreerRemise
            .Text = "Créer la remise"
        End With
        sttBarreDOutilCreerRemise.Items.Add(ttiBarreDOutilCreerRemise)
        sttBarreDOutilCreerRemise.OwnerAllowHtmlText = False

        With ttiBarreDOutilGraphique
            .Text = "Graphique"
        End With
        sttBarreDOutilGraphique.Items.Add(ttiBarreDOutilGraphique)
        sttBarreDOutilGraphique.OwnerAllowHtmlText = False

        ' Client and Compte client are single-noun captions. The two fields are separate pairs, so
        ' changing one caption leaves the other untouched.
        With ttiBarreDOutilClient
            .Text = "Client"
        End With
        sttBarreDOutilClient.Items.Add(ttiBarreDOutilClient)
        sttBarreDOutilClient.OwnerAllowHtmlText = False

        With ttiBarreDOutilCompteClient
            .Text = "Compte client"
        End With
        sttBarreDOutilCompteClient.Items.Add(ttiBarreDOutilCompteClient)
        sttBarreDOutilCompteClient.OwnerAllowHtmlText = False

        ' The creation captions name the counterpart role by record kind: client for effets,
        ' bénéficiaire for virements and SCT, destinataire for prélèvements and SDD. A new kind
        ' needs its own pair with a caption that names the matching role.
        With ttiBarreDOutilEffet
            .Text = "Créer un effet avec ce client"
        End With
        sttBarreDOutilEffet.Items.Add(ttiBarreDOutilEffet)
        sttBarreDOutilEffet.OwnerAllowHtmlText = False

        With ttiBarreDOutilVirement
            .Text = "Créer un virement avec ce bénéficiaire"
        End With
        sttBarreDOutilVirement.Items.Add(ttiBarreDOutilVirement)
        sttBarreDOutilVirement.OwnerAllowHtmlText = False


        With ttiBarreDOutilPrelevement
            .Text = "Créer un prélèvement avec ce destinataire"
        End With
        sttBarreDOutilPrelevement.Items.Add(ttiBarreDOutilPrelevement)
        sttBarreDOutilPrelevement.OwnerAllowHtmlText = False

        With ttiBarreDOutilSCT
            .Text = "Créer un SCT avec ce bénéficiaire"
        End With
        sttBarreDOutilSCT.Items.Add(ttiBarreDOutilSCT)
        sttBarreDOutilSCT.OwnerAllowHtmlText = False

        With ttiBarreDOutilSDD
            .Text = "Créer un SDD avec ce destinataire"
        End With
        sttBarreDOutilSDD.Items.Add(ttiBarreDOutilSDD)
        sttBarreDOutilSDD.OwnerAllowHtmlText = False

        ' This caption is about copying clients to another société. The field suffix CopierVers
        ' does not name the target, so the caption is the only place the destination is described.
        With ttiBarreDOutilCopierVers
            .Text = "Copier des clients vers une autre société"
        End With
        sttBarreDOutilCopierVers.Items.Add(ttiBarreDOutilCopierVers)
        sttBarreDOutilCopierVers.OwnerAllowHtmlText = False

        ' Bénéficiaire and Destinataire each get a pair, and so do their compte variants just
        ' below. The four fields are independent, and each SuperToolTip holds only its own item.
        With ttiBarreDOutilBeneficiaire
            .Text = "Bénéficiaire"
        End With
        sttBarreDOutilBeneficiaire.Items.Add(ttiBarreDOutilBeneficiaire)
        sttBarreDOutilBeneficiaire.OwnerAllowHtmlText = False

        With ttiBarreDOutilDestinataire
            .Text = "Destinataire"
        End With
        sttBarreDOutilDestinataire.Items.Add(ttiBarreDOutilDestinataire)
        sttBarreDOutilDestinataire.OwnerAllowHtmlText = False

        With ttiBarreDOutilCompteBeneficiaire
            .Text = "Compte bénéficiaire"
        End With
        sttBarreDOutilCompteBeneficiaire.Items.Add(ttiBarreDOutilCompteBeneficiaire)
        sttBarreDOutilCompteBeneficiaire.OwnerAllowHtmlText = False

        With ttiBarreDOutilCompteDestinataire
            .Text = "Compte destinataire"
        End With
        sttBarreDOutilCompteDestinataire.Items.Add(ttiBarreDOutilCompteDestinataire)
        sttBarreDOutilCompteDestinataire.OwnerAllowHtmlText = False

        ' The Corriger fields get captions that use the verb Réinjecter. Field names and the
        ' visible text differ, so a search for the shown word will not find these fields by name.
        With ttiBarreDOutilCorrigerEffet
            .Text = "Réinjecter un effet"
        End With
        sttBarreDOutilCorrigerEffet.Items.Add(ttiBarreDOutilCorrigerEffet)
        sttBarreDOutilCorrigerEffet.OwnerAllowHtmlText = False

        ' CorrigerVirement is configured here, before CorrigerPrelevement and CorrigerSCT, even
        ' though it was created after them. Since each field already holds its object, the order
        ' of configuration has no effect.
        With ttiBarreDOutilCorrigerVirement
            .Text = "Réinjecter un virement"
        End With
        sttBarreDOutilCorrigerVirement.Items.Add(ttiBarreDOutilCorrigerVirement)
        sttBarreDOutilCorrigerVirement.OwnerAllowHtmlText = False

        With ttiBarreDOutilCorrigerPrelevement
            .Text = "Réinjecter un prélèvement"
        End With
        sttBarreDOutilCorrigerPrelevement.Items.Add(ttiBarreDOutilCorrigerPrelevement)
        sttBarreDOutilCorrigerPrelevement.OwnerAllowHtmlText = False


        ' SCT and SDD appear in these two captions as virement SEPA and prélèvement SEPA. The
        ' surrounding captions use the SCT and SDD abbreviations, so both spellings coexist in
        ' this routine.
        With ttiBarreDOutilCorrigerSCT
            .Text = "Réinjecter un virement SEPA"
        End With
        sttBarreDOutilCorrigerSCT.Items.Add(ttiBarreDOutilCorrigerSCT)
        sttBarreDOutilCorrigerSCT.OwnerAllowHtmlText = False

        With ttiBarreDOutilCorrigerSDD
            .Text = "Réinjecter un prélèvement SEPA"
        End With
        sttBarreDOutilCorrigerSDD.Items.Add(ttiBarreDOutilCorrigerSDD)
        sttBarreDOutilCorrigerSDD.OwnerAllowHtmlText = False

        ' The group captions use the definite article for existing groups (Modifier le groupe,
        ' Supprimer le groupe) and the indefinite form for creation (Nouveau groupe). Keep this
        ' wording pattern if another group command is added.
        With ttiBarreDOutilNouveauGroupe
            .Text = "Nouveau groupe"
        End With
        sttBarreDOutilNouveauGroupe.Items.Add(ttiBarreDOutilNouveauGroupe)
        sttBarreDOutilNouveauGroupe.OwnerAllowHtmlText = False

        With ttiBarreDOutilModifierGroupe
            .Text = "Modifier le groupe"
        End With
        sttBarreDOutilModifierGroupe.Items.Add(ttiBarreDOutilModifierGroupe)
        sttBarreDOutilModifierGroupe.OwnerAllowHtmlText = False

        With ttiBarreDOutilSupprimerGroupe
            .Text = "Supprimer le groupe"
        End With
        sttBarreDOutilSupprimerGroupe.Items.Add(ttiBarreDOutilSupprimerGroupe)
        sttBarreDOutilSupprimerGroupe.OwnerAllowHtmlText = False

        ' The add-to-group captions say un bénéficiaire and un destinataire, while the field names
        ' say Le. The displayed text comes only from the string assigned to Text, not from the
        ' identifier.
        With ttiBarreDOutilAjouterLeBeneficiaireAuGroupe
            .Text = "Ajouter un bénéficiaire au groupe"
        End With
        sttBarreDOutilAjouterLeBeneficiaireAuGroupe.Items.Add(ttiBarreDOutilAjouterLeBeneficiaireAuGroupe)
        sttBarreDOutilAjouterLeBeneficiaireAuGroupe.OwnerAllowHtmlText = False

        With ttiBarreDOutilAjouterLeDestinataireAuGroupe
            .Text = "Ajouter un destinataire au groupe"
        End With
        sttBarreDOutilAjouterLeDestinataireAuGroupe.Items.Add(ttiBarreDOutilAjouterLeDestinataireAuGroupe)
        sttBarreDOutilAjouterLeDestinataireAuGroupe.OwnerAllowHtmlText = False


        With ttiBarreDOutilModifierBeneficiaireDuGroupe
            .Text = "Modifier le bénéficiaire du groupe"
        End With
        sttBarreDOutilModifierBeneficiaireDuGroupe.Items.Add(ttiBarreDOutilModifierBeneficiaireDuGroupe)
        sttBarreDOutilModifierBeneficiaireDuGroupe.OwnerAllowHtmlText = False

        With ttiBarreDOutilModifierDestinataireDuGroupe
            .Text = "Modifier le destinataire du groupe"
        End With
        sttBarreDOutilModifierDestinataireDuGroupe.Items.Add(ttiBarreDOutilModifierDestinataireDuGroupe)
        sttBarreDOutilModifierDestinataireDuGroupe.OwnerAllowHtmlText = False

        With ttiBarreDOutilSupprimerLeBeneficiaireDuGroupe
            .Text = "Supprimer le bénéficiaire du groupe"
        End With
        sttBarreDOutilSupprimerLeBeneficiaireDuGroupe.Items.Add(ttiBarreDOutilSupprimerLeBeneficiaireDuGroupe)
        sttBarreDOutilSupprimerLeBeneficiaireDuGroupe.OwnerAllowHtmlText = False

        With ttiBarreDOutilSupprimerLeDestinataireDuGroupe
            .Text = "Supprimer le destinataire du groupe"
        End With
        sttBarreDOutilSupprimerLeDestinataireDuGroupe.Items.Add(ttiBarreDOutilSupprimerLeDestinataireDuGroupe)
        sttBarreDOutilSupprimerLeDestinataireDuGroupe.OwnerAllowHtmlText = False

        ' Single-action caption for the amount update. Its SuperToolTip, like every other one
        ' here, ends up with a single item and no title.
        With ttiBarreDOutilMiseAJourMontants
            .Text = "Mise à jour des montants"
        End With
        sttBarreDOutilMiseAJourMontants.Items.Add(ttiBarreDOutilMiseAJourMontants)
        sttBarreDOutilMiseAJourMontants.OwnerAllowHtmlText = False


        ' The field suffix mentions CetteRemise, while the caption reads Supprimer le virement de
        ' la remise. Only the string literal decides what the user sees.
        With ttiBarreDOutilSupprimerLeVirementPourCetteRemise
            .Text = "Supprimer le virement de la remise"
        End With
        sttBarreDOutilSupprimerLeVirementPourCetteRemise.Items.Add(ttiBarreDOutilSupprimerLeVirementPourCetteRemise)
        sttBarreDOutilSupprimerLeVirementPourCetteRemise.OwnerAllowHtmlText = False

        With ttiBarreDOutilLettreDAccompagnement
            .Text = "Lettre d'accompagnement"
        End With
        sttBarreDOutilLettreDAccompagnement.Items.Add(ttiBarreDOutilLettreDAccompagnement)
        sttBarreDOutilLettreDAccompagnement.OwnerAllowHtmlText = False

        ' Its SuperToolTip was created just before a blank line in the construction phase.
        ' Configuring it here works because the configuration phase begins only after all
        ' construction lines have run.
        With ttiBarreDOutilConnexionBanque
            .Text = "Connexion banque"
        End With
        sttBarreDOutilConnexionBanque.Items.Add(ttiBarreDOutilConnexionBanque)
        sttBarreDOutilConnexionBanque.OwnerAllowHtmlText = False

        ' Three distinct fields begin with Integrer: this one, IntegrerEnPrevisionnel and
        ' IntegrerFichier. Each has its own caption, so editing one does not change the other two.
        With ttiBarreDOutilIntegrer
            .Text = "Intégrer un relevé"
        End With
        sttBarreDOutilIntegrer.Items.Add(ttiBarreDOutilIntegrer)
        sttBarreDOutilIntegrer.OwnerAllowHtmlText = False

        With ttiBarreDOutilApercuDuReleveSelectionne
            .Text = "Aperçu du relevé sélectionné"
        End With
        sttBarreDOutilApercuDuReleveSelectionne.Items.Add(ttiBarreDOutilApercuDuReleveSelectionne)
        sttBarreDOutilApercuDuReleveSelectionne.OwnerAllowHtmlText = False

        ' This block uses the field whose identifier contains é. The same exact spelling must be
        ' used wherever this tooltip is attached.
        With ttiBarreDOutilApercuDeTousLesRelevés
            .Text = "Aperçu de tous les relevés"
        End With
        sttBarreDOutilApercuDeTousLesRelevés.Items.Add(ttiBarreDOutilApercuDeTousLesRelevés)
        sttBarreDOutilApercuDeTousLesRelevés.OwnerAllowHtmlText = False

        With ttiBarreDOutilDeplacerVers
            .Text = "Déplacer l'écriture sur un autre compte"
        End With
        sttBarreDOutilDeplacerVers.Items.Add(ttiBarreDOutilDeplacerVers)
        sttBarreDOutilDeplacerVers.OwnerAllowHtmlText = False

        With ttiBarreDOutilConsolider
            .Text = "Consolider"
        End With
        sttBarreDOutilConsolider.Items.Add(ttiBarreDOutilConsolider)
        sttBarreDOutilConsolider.OwnerAllowHtmlText = False

        ' The Detail field carries a full sentence about opening the detailed cash table. The
        ' short suffix hints at none of this, so rely on the caption text.
        With ttiBarreDOutilDetail
            .Text = "Accéder au tableau de trésorerie détaillé"
        End With
        sttBarreDOutilDetail.Items.Add(ttiBarreDOutilDetail)
        sttBarreDOutilDetail.OwnerAllowHtmlText = False

        With ttiBarreDOutilEvolution
            .Text = "Evolution des soldes"
        End With
        sttBarreDOutilEvolution.Items.Add(ttiBarreDOutilEvolution)
        sttBarreDOutilEvolution.OwnerAllowHtmlText = False

        ' The slash in Quotas recette/dépense is an ordinary character in a plain-text caption. It
        ' needs no escaping, since owner HTML is turned off just below.
        With ttiBarreDOutilQuotas
            .Text = "Quotas recette/dépense"
        End With
        sttBarreDOutilQuotas.Items.Add(ttiBarreDOutilQuotas)
        sttBarreDOutilQuotas.OwnerAllowHtmlText = False

        ' Paired send captions follow: one for all files and one for a single file. They are
        ' separate SuperToolTips, so each command can show its own wording.
        With ttiBarreDOutilEnvoyerTousLesFichiers
            .Text = "Envoyer tous les fichiers"
        End With
        sttBarreDOutilEnvoyerTousLesFichiers.Items.Add(ttiBarreDOutilEnvoyerTousLesFichiers)
        sttBarreDOutilEnvoyerTousLesFichiers.OwnerAllowHtmlText = False

        With ttiBarreDOutilEnvoyerLeFichier
            .Text = "Envoyer le fichier"
        End With
        sttBarreDOutilEnvoyerLeFichier.Items.Add(ttiBarreDOutilEnvoyerLeFichier)
        sttBarreDOutilEnvoyerLeFichier.OwnerAllowHtmlText = False

        ' This field was assigned more than once in the construction phase. The instance
        ' configured here is the latest one assigned, and it stays in the field after the routine
        ' returns.
        With ttiBarreDOutilIntegrerEnPrevisionnel
            .Text = "Intégrer la remise en prévisionnel"
        End With
        sttBarreDOutilIntegrerEnPrevisionnel.Items.Add(ttiBarreDOutilIntegrerEnPrevisionnel)
        sttBarreDOutilIntegrerEnPrevisionnel.OwnerAllowHtmlText = False

        With ttiBarreDOutilSupprimerLeFichier
            .Text = "Supprimer le fichier"
        End With
        sttBarreDOutilSupprimerLeFichier.Items.Add(ttiBarreDOutilSupprimerLeFichier)
        sttBarreDOutilSupprimerLeFichier.OwnerAllowHtmlText = False

        With ttiBarreDOutilSupprimerLaRemise
            .Text = "Supprimer la remise"
        End With
        sttBarreDOutilSupprimerLaRemise.Items.Add(ttiBarreDOutilSupprimerLaRemise)
        sttBarreDOutilSupprimerLaRemise.OwnerAllowHtmlText = False


        ' Lancer follows the same rule: of its several assignments above, only the last one
        ' reaches this block and gets the caption.
        With ttiBarreDOutilLancer
            .Text = "Lancer"
        End With

        ' The blank line before this call does not split the block. Items.Add still acts on the
        ' Lancer SuperToolTip and item configured just above.
        sttBarreDOutilLancer.Items.Add(ttiBarreDOutilLancer)
        sttBarreDOutilLancer.OwnerAllowHtmlText = False

        With ttiBarreDOutilSupprimerLOperation
            .Text = "Supprimer l'opération"
        End With
        sttBarreDOutilSupprimerLOperation.Items.Add(ttiBarreDOutilSupprimerLOperation)
        sttBarreDOutilSupprimerLOperation.OwnerAllowHtmlText = False

        With ttiBarreDOutilApercuFichier
            .Text = "Aperçu du fichier"
        End With
        sttBarreDOutilApercuFichier.Items.Add(ttiBarreDOutilApercuFichier)
        sttBarreDOutilApercuFichier.OwnerAllowHtmlText = False

        With ttiBarreDOutilApercuOperation
            .Text = "Aperçu des opérations"
        End With
        sttBarreDOutilApercuOperation.Items.Add(ttiBarreDOutilApercuOperation)
        sttBarreDOutilApercuOperation.OwnerAllowHtmlText = False

        ' The ImprimerOperations suffix is plural, but the caption is singular: Imprimer
        ' l'opération. The apostrophe is plain text and needs no escaping in a Visual Basic string
        ' literal.
        With ttiBarreDOutilImprimerOperations
            .Text = "Imprimer l'opération"
        End With
        sttBarreDOutilImprimerOperations.Items.Add(ttiBarreDOutilImprimerOperations)
        sttBarreDOutilImprimerOperations.OwnerAllowHtmlText = False

        With ttiBarreDOutilImprimerFichier
            .Text = "Imprimer le fichier"
        End With
        sttBarreDOutilImprimerFichier.Items.Add(ttiBarreDOutilImprimerFichier)
        sttBarreDOutilImprimerFichier.OwnerAllowHtmlText = False

        With ttiBarreDOutilSauvegardeRestauration
            .Text = "Sauvegarde et Restauration"
        End With
        sttBarreDOutilSauvegardeRestauration.Items.Add(ttiBarreDOutilSauvegardeRestauration)
        sttBarreDOutilSauvegardeRestauration.OwnerAllowHtmlText = False

        ' The ImportatioExportation identifier is used exactly as spelled here. Its caption spells
        ' out Importation et Exportation in full, so the display text and the identifier do not
        ' match letter for letter.
        With ttiBarreDOutilImportatioExportation
            .Text = "Importation et Exportation"
        End With
        sttBarreDOutilImportatioExportation.Items.Add(ttiBarreDOutilImportatioExportation)
        sttBarreDOutilImportatioExportation.OwnerAllowHtmlText = False

        ' The TurboUpdate caption describes downloading updates. As with the other fields, the
        ' identifier is not shown to the user.
        With ttiBarreDOutilTurboUpdate
            .Text = "Téléchargement des mises à jour"
        End With
        sttBarreDOutilTurboUpdate.Items.Add(ttiBarreDOutilTurboUpdate)
        sttBarreDOutilTurboUpdate.OwnerAllowHtmlText = False

        With ttiBarreDOutilParametrageGeneral
            .Text = "Paramétrage général"
        End With
        sttBarreDOutilParametrageGeneral.Items.Add(ttiBarreDOutilParametrageGeneral)
        sttBarreDOutilParametrageGeneral.OwnerAllowHtmlText = False

        With ttiBarreDOutilParametrage
            .Text = "Paramétrage"
        End With
        sttBarreDOutilParametrage.Items.Add(ttiBarreDOutilParametrage)
        sttBarreDOutilParametrage.OwnerAllowHtmlText = False

        With ttiBarreDOutilCreationRegle
            .Text = "Créer une règle"
        End With
        sttBarreDOutilCreationRegle.Items.Add(ttiBarreDOutilCreationRegle)
        sttBarreDOutilCreationRegle.OwnerAllowHtmlText = False

        With ttiBarreDOutilValidationRapprochement
            .Text = "Valider rapprochement"
        End With
        sttBarreDOutilValidationRapprochement.Items.Add(ttiBarreDOutilValidationRapprochement)
        sttBarreDOutilValidationRapprochement.OwnerAllowHtmlText = False

        ' Account-selection captions: one for choosing the pivot account, one for selecting the
        ' accounts of a group. They are separate pairs with separate items.
        With ttiBarreDOutilComptePivot
            .Text = "Sélection du compte pivot"
        End With
        sttBarreDOutilComptePivot.Items.Add(ttiBarreDOutilComptePivot)
        sttBarreDOutilComptePivot.OwnerAllowHtmlText = False

        With ttiBarreDOutilSelectionCompte
            .Text = "Sélection des comptes de ce groupe"
        End With
        sttBarreDOutilSelectionCompte.Items.Add(ttiBarreDOutilSelectionCompte)
        sttBarreDOutilSelectionCompte.OwnerAllowHtmlText = False

        ' This is among the longest captions, a full sentence about validating the proposed
        ' balancing transfers. SuperToolTip text is not shortened here, so the whole sentence is
        ' kept.
        With ttiBarreDOutilValidationVirementsEquilibrage
            .Text = "Valider les propositions de virement d'équilibrage"
        End With
        sttBarreDOutilValidationVirementsEquilibrage.Items.Add(ttiBarreDOutilValidationVirementsEquilibrage)
        sttBarreDOutilValidationVirementsEquilibrage.OwnerAllowHtmlText = False

        With ttiBarreDOutilPropositionParDefaut
            .Text = "Propositions par défaut"
        End With
        sttBarreDOutilPropositionParDefaut.Items.Add(ttiBarreDOutilPropositionParDefaut)
        sttBarreDOutilPropositionParDefaut.OwnerAllowHtmlText = False

        With ttiBarreDOutilIntegrerFichier
            .Text = "Intégrer ce fichier"
        End With
        sttBarreDOutilIntegrerFichier.Items.Add(ttiBarreDOutilIntegrerFichier)
        sttBarreDOutilIntegrerFichier.OwnerAllowHtmlText = False

        With ttiBarreDOutilEditerNotif
            .Text = "Editer la notification"
        End With
        sttBarreDOutilEditerNotif.Items.Add(ttiBarreDOutilEditerNotif)
        sttBarreDOutilEditerNotif.OwnerAllowHtmlText = False

        ' Final block: it gives the cancel-balancing-transfer item its caption and attaches it to
        ' its SuperToolTip.
        With ttiBarreDOutilAnnulationVirementEquilibrage
            .Text = "Annulation du virement d'équilibrage sélectionné"
        End With
        sttBarreDOutilAnnulationVirementEquilibrage.Items.Add(ttiBarreDOutilAnnulationVirementEquilibrage)
        ' After this flag the routine ends. Every field configured in the second phase now refers
        ' to a SuperToolTip holding one captioned item, with owner HTML formatting off, ready to
        ' be assigned to a toolbar command.
        sttBarreDOutilAnnulationVirementEquilibrage.OwnerAllowHtmlText = False
    

       
    End Sub

End Module
