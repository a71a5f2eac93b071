' Declares, as module-level fields, the DevExpress toolbar items and popup menus for the
' international transfer screens: beneficiary groups, transfers in progress, history, pending
' MT101 orders and the batch built from them, beneficiaries and banks. Because this is a partial
' module, these declarations merge with the rest of Toolbar1, and each field has a single shared
' instance for the whole application. No field is created here, so each one stays Nothing until it
' is assigned, and reading its members before then throws a NullReferenceException. Each field is
' declared WithEvents, so any Handles clause binds to whatever object the field currently holds,
' and assigning a new object moves those bindings to it.
Partial Module Toolbar1

#Region "Barre d'outil Virement International"

    ' Group Virements >> Groupes de bénéficiaire
#Region "Barre d'outil Virement International Virements internationaux Groupes"
#Region "Barre d'outil Virement International Virements Internationaux Groupes Popups"

    ''' <summary>
    ''' Popup menus for printing and print preview of beneficiary groups. A PopupMenu shows only the
    ''' item links added to it, so its contents depend on how it is filled, not on this declaration.
    ''' </summary>
    Friend WithEvents pumBarreDOutilVirementInternationalGroupesDeBeneficiairesImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilVirementInternationalGroupesDeBeneficiairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu
#End Region
#Region "Barre d'outil Virement International Virements Internationaux Groupes Nouveau"
    ' Pas de pop up

#End Region
#Region "Barre d'outil Virement International Virements Internationaux Groupes Modifier"
    ' Pas de pop up

    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesModifier As DevExpress.XtraBars.BarButtonItem
#End Region
#Region "Barre d'outil Virement International Virements Internationaux Groupes Supprimer le virement pour cette remise"
    ' Pas de pop up

    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesSupprimerLeVirementPourCetteRemise As DevExpress.XtraBars.BarButtonItem
#End Region
#Region "Barre d'outil Virement International Virements Internationaux Groupes Créer une remise"
    ' Pas de pop up

    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesCreerRemise As DevExpress.XtraBars.BarButtonItem
#End Region
#Region "Barre d'outil Virement International Virements Internationaux Groupes Apercu avant impression"
    ' Pas de pop up

    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
#End Region
#Region "Barre d'outil Virement International Virements Internationaux Groupes Imprimer"
    ' Pas de pop up
    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesImprimer As DevExpress.XtraBars.BarButtonItem
#End Region
#Region "Barre d'outil Virement International Virements Internationaux Groupes Aide"
    ' Pas de pop up
    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxGroupesAide As DevExpress.XtraBars.BarButtonItem
#End Region
#End Region

    ' Group Virements >> En cours 

#Region "Barre d'outil Virement International Virements internationaux En cours"

#Region "Barre d'outil Virement International Virements internationaux En cours Apercu avant impression"

    ''' <summary>
    ''' This print-preview entry is a BarButtonItem, not a BarCheckItem. It reacts to clicks but has
    ''' no Checked state, unlike the two choices after it.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementInternationalEnCoursApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarCheckItem keeps a Checked value that each click toggles. A handler can read it to tell
    ''' "Tout" from "ElementSelectionne". Nothing in these declarations makes the two choices
    ''' exclusive.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementInternationalEnCoursApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
#End Region
#Region "Barre d'outil Virement International Virement internationaux En cours Imprimer"

    ''' <summary>
    ''' Same three-field layout as the preview entry above: one BarButtonItem entry plus two
    ''' BarCheckItem choices for printing everything or only the selected element.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementInternationalEnCoursImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalEnCoursImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementInternationalEnCoursImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
#End Region
#Region "Barre d'outil Virement International Virement internationaux En cours Aide"

    ''' <summary>
    ''' Help button for the in-progress view. It is a plain click target with no popup.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementInternationalEnCoursAide As DevExpress.XtraBars.BarButtonItem
#End Region
#Region "Barre d'outil Virement International Virement internationaux En cours Popup"

    ''' <summary>
    ''' Popups for the in-progress print and preview entries. Field order has no effect, so
    ''' declaring them after the items they relate to changes nothing at run time.
    ''' </summary>
    Friend WithEvents pumBarreDOutilVirementInternationalEnCoursImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilVirementInternationalEnCoursApercuAvantImpression As DevExpress.XtraBars.PopupMenu
#End Region

#End Region

    ' Group Virements >> Historques
    Friend WithEvents bbiBarreDOutilVirementInternationalHistoriqueCorriger As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' History actions are all BarButtonItem fields with no popup or check item. Each one is a
    ''' single click action and keeps no remembered choice.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementInternationalHistoriqueSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalHistoriqueLettreDAccompagnement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalHistoriqueApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalHistoriqueExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalHistoriqueImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalHistoriqueAide As DevExpress.XtraBars.BarButtonItem

#End Region

#Region "Barre d'outil Virement International MT101"

#Region "Barre d'outil Virement International MT101 MT101 en attente"

    ''' <summary>
    ''' Buttons for the list of pending MT101 orders. Nouveau, Modifier, Supprimer and
    ''' PreparerRemise raise ItemClick only.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttenteNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttenteModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttenteSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttentePreparerRemise As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Rechercher is a BarCheckItem, so it stays on or off between clicks. This differs from the
    ''' BarButtonItem actions around it, which are stateless.
    ''' </summary>
    Friend WithEvents bciBarreDOutilMT101MT101EnAttenteRechercher As DevExpress.XtraBars.BarCheckItem
    ''' <summary>
    ''' Same layout as the in-progress view: a BarButtonItem entry and two BarCheckItem choices, for
    ''' preview here and for printing just below.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilMT101MT101EnAttenteApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttenteApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttenteApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilMT101MT101EnAttenteImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttenteImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttenteImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttenteAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Three popups for the pending view. Supprimer has one here, while in the in-progress view
    ''' only printing and preview do.
    ''' </summary>
    Friend WithEvents pumBarreDOutilMT101MT101EnAttenteSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilMT101MT101EnAttenteImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilMT101MT101EnAttenteApercuAvantImpression As DevExpress.XtraBars.PopupMenu

#End Region

#Region "Barre d'outil Virement International MT101 MT101 en attente Préparer une remise"

    ''' <summary>
    ''' Items sharing the PreparerRemise prefix with the pending-view button above. They cover
    ''' selecting or clearing all rows, cancelling, creating the batch, preview, printing and help.
    ''' All are plain BarButtonItem fields.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttentePreparerRemiseToutSelectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttentePreparerRemiseToutDeselectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttentePreparerRemiseAnnuler As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttentePreparerRemiseCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttentePreparerRemiseApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttentePreparerRemiseImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101EnAttentePreparerRemiseAide As DevExpress.XtraBars.BarButtonItem

#End Region

#End Region

#Region "Barre d'outil Virement International Bénéficiaires"

#Region "Barre d'outil Virement International Bénéficiaires Menu Nouveau"

    ''' <summary>
    ''' Beneficiary items carry the MT101 prefix even though they sit in the Bénéficiaires region.
    ''' Keep the names as they are, because Handles clauses elsewhere refer to them by name.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101BeneficiairesNouveau As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Menu Modifier"

    Friend WithEvents bbiBarreDOutilMT101BeneficiairesModifier As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Menu Supprimer"

    ''' <summary>
    ''' Supprimer for beneficiaries is an entry plus two sub-items: one for removing a beneficiary
    ''' and one for removing a beneficiary account.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilMT101BeneficiairesSupprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Both sub-items are declared as BarButtonItem, unlike the BarCheckItem Rechercher below. They
    ''' raise clicks and keep no checked state.
    ''' </summary>
    Friend WithEvents bciBarreDOutilMT101BeneficiairesSupprimerBeneficiaire As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciBarreDOutilMT101BeneficiairesSupprimerCompteBeneficiaire As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Menu Virement"

    Friend WithEvents bbiBarreDOutilMT101BeneficiairesVirement As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Menu Copier vers"

    Friend WithEvents bbiBarreDOutilMT101BeneficiairesCopierVers As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Menu Rechercher"

    ''' <summary>
    ''' A BarCheckItem, so the search toggle keeps its on/off state between clicks.
    ''' </summary>
    Friend WithEvents bciBarreDOutilMT101BeneficiairesRechercher As DevExpress.XtraBars.BarCheckItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Menu Apercu avant impression"
    'C'est un menu et une fenêtre de paramétrage (imprimante)

    Friend WithEvents bsiBarreDOutilMT101BeneficiairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Both the preview and print menus offer "Tout" and "ElementSelectionne" as BarCheckItem
    ''' fields. Each one's Checked value changes independently on every click.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101BeneficiairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101BeneficiairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Menu Imprimer"
    'C'est un menu et une fenêtre de paramétrage (imprimante)

    Friend WithEvents bsiBarreDOutilMT101BeneficiairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101BeneficiairesImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101BeneficiairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Menu Aide"

    Friend WithEvents bbiBarreDOutilMT101BeneficiairesAide As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Pop-up Supprimer"
    ''' <summary>
    ''' Popup for the beneficiary Supprimer entry, the only popup in this region not tied to
    ''' printing or preview.
    ''' </summary>
    Friend WithEvents pumBarreDOutilMT101BeneficiairesSupprimer As DevExpress.XtraBars.PopupMenu
#End Region

#Region "Barre d'outil Virement International Bénéficiaires Pop-up Imprimer"

    ''' <summary>
    ''' Print popup for beneficiaries, with the preview popup just below. Together they give
    ''' beneficiaries the same three popups as the pending MT101 view.
    ''' </summary>
    Friend WithEvents pumBarreDOutilMT101BeneficiairesImprimer As DevExpress.XtraBars.PopupMenu
#End Region


#Region "Barre d'outil Virement International Bénéficiaires Pop-up Apercu avant Impression"
    Friend WithEvents pumBarreDOutilMT101BeneficiairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu
#End Region



    ''' <summary>
    ''' Bank actions sit inside the Bénéficiaires region but outside its sub-regions. They are three
    ''' plain buttons with no popup or check item.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101BanquesNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101BanquesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101BanquesSupprimer As DevExpress.XtraBars.BarButtonItem

#End Region

End Module
