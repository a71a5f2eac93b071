' Declares the toolbar items and popup menus for the SDD B2B screens (recipient groups, automatic
' generation, groups, in-progress, history and mandate management), plus one item for a pending
' eurovirement screen. Nothing is created here: each field stays Nothing until code elsewhere
' assigns a DevExpress instance to it. The fields are Friend WithEvents, so any Handles clause in
' the project binds to the field itself, and assigning a new object moves those handlers to the
' new instance. As module members, each field exists once per application and is shared by every
' form that uses it.
#Region "Imports"
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Helpers
#End Region

Partial Module Toolbar1

#Region "Déclaration des élements de la barre d'outils"

#Region "pour SEPA Reglements"

#Region "Virement SEPA"

#Region "Groupes"

#Region "Groupes de destinataires"

#Region "Balise outils"

#Region "Onglet Accueil"
    ''' <summary>
    ''' The Tout / ElementSelectionne variants are BarCheckItem, so they keep a Checked state the
    ''' user can toggle. The plain Imprimer and Aide entries are BarButtonItem, which only raise
    ''' ItemClick.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_GroupesDeDestinatairesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesAide As BarButtonItem
#End Region
#End Region

#Region "Barette du bas"

#End Region

#End Region

#Region "Generation Automatique"

#Region "Balise outils"

#Region "Onglet Accueil"
    ''' <summary>
    ''' A PopupMenu shows only the items whose links are added to it. Which entries it lists, and
    ''' which button opens it, are decided wherever these menus are filled and attached.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSDD_B2B_GroupesAjouterAuGroupe As PopupMenu
    Friend WithEvents pumBarreDOutilSDD_B2B_GroupesDeDestinatairesImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilSDD_B2B_GroupesDeDestinatairesApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' Every automatic-generation entry is a plain BarButtonItem with no check pair, so each action
    ''' is driven only by its ItemClick handler.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_GenerationAutomatiqueSupprimerPourCetteRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GenerationAutomatiqueCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GenerationAutomatiqueApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GenerationAutomatiqueImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GenerationAutomatiqueAide As BarButtonItem
#End Region

#End Region

#End Region

#Region "Euro Virements"

    ''' <summary>
    ''' These group entries have no popup or check items of their own. Each action, including the
    ''' amount update and the recipient add, modify and remove entries, is a separate BarButtonItem
    ''' that needs its own handler.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesSupprimerLeVirementPourCetteRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesAjouterLeDestinataireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesModifierLeDestinataireDuGoupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesSupprimerLeDestinataireDuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesMiseAJourMontants As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsGroupesAide As BarButtonItem

#End Region

#End Region

#Region "En Cours"

#Region "Balise outils"

#Region "Onglet Accueil"
    ''' <summary>
    ''' This follows the same layout as the recipient-group block above: one BarButtonItem per
    ''' action, a Tout / ElementSelectionne pair of BarCheckItem for preview, and another pair for
    ''' printing.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSDD_B2B_EnCoursApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EnCoursApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EnCoursApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_EnCoursImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EnCoursImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EnCoursImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EnCoursAide As BarButtonItem
#End Region

#Region "Popup menu"

    ''' <summary>
    ''' These two menus sit beside the preview and print entries declared just above. Their check
    ''' items are shown only if links to them are added when the menus are built.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSDD_B2B_EnCoursImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilSDD_B2B_EnCoursApercuAvantImpression As PopupMenu

#End Region

#Region "Barette du bas"

#End Region

#End Region

#End Region

#End Region

#Region "Historique"

#Region "Balise outils"

#Region "Onglet Accueil"
    ''' <summary>
    ''' Every history action is a plain BarButtonItem, so none of them holds a state between clicks.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_HistoriqueCorriger As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_HistoriqueSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_HistoriqueLettreDAccompagnement As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_HistoriqueApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_HistoriqueExport As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_HistoriqueImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_HistoriqueAide As BarButtonItem
#End Region

#End Region

#End Region

#Region "Gestion des Mandats"

#Region "Balise outils"

#Region "Onglet Accueil"
    ''' <summary>
    ''' The Nouveau, Modifier and Supprimer entries are independent BarButtonItem fields. Enabling
    ''' or disabling one has no effect on the others unless handling code links them.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsSupprimer As BarButtonItem
    ''' <summary>
    ''' The preview menu has a separate BarButtonItem for each of the five language variants (Fr,
    ''' DE, IT, ES, EN). A handler must either list all five in its Handles clause or tell them
    ''' apart through the item raised in the event arguments.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpression As PopupMenu
    Friend WithEvents bsiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionFr As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionDE As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionIT As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionES As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionEN As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsAide As BarButtonItem
#End Region

#Region "Bandeau du bas"

    ''' <summary>
    ''' The bottom band repeats one pattern twice, once for the migration letter and once for the
    ''' mandate-update letter. Each set has a Tout / ElementSelectionne pair of BarCheckItem, a
    ''' PopupMenu and a BarButtonItem.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMigrationTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMigrationElementSelectionne As BarCheckItem
    Friend WithEvents pumBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMigration As PopupMenu
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsPersoLettreMigration As BarButtonItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMigration As BarButtonItem

    ''' <summary>
    ''' The mandate-update letter set has the same check pair, menu and button as the migration set,
    ''' but no personalisation button to match PersoLettreMigration.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMAJMandatTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMAJMandatElementSelectionne As BarCheckItem
    Friend WithEvents pumBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMAJMandat As PopupMenu
    Friend WithEvents bsiBarreDOutilSDD_B2B_GestionDesMandatsApercuAvantImpressionLettreMAJMandat As BarButtonItem

#End Region

#End Region

#End Region

#Region "eurovirement"

    ' MODULE FRIEND DES BARETTES DU MENU PRINCIPAL ET DU MENU GAUCHE DEBUT 

#Region "EuroVirements Actifs"

#Region "Onglet Accueil"

#End Region

#End Region

#Region "EuroVirements en Attente"

#Region "Onglet Accueil"

    ''' <summary>
    ''' This is the only field declared in the eurovirement region. The active and verified
    ''' sub-regions declare no items.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttenteNouveau As BarButtonItem

#End Region

#End Region

#Region "EuroVirements vérifiés"

#Region "Onglet Accueil"

#End Region


#End Region
#End Region

#End Region

#End Region

End Module
