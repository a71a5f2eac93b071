' Declares the bar items and popup menus of the Prelevement toolbar as module-level Friend
' WithEvents fields. Module members are shared, so the whole program has one copy of each. The
' fields fall into groups by name segment: PrelevementEnAttentePreparerRemise, Destinataires,
' GroupesDeDestinataires, GenerationAutomatique, PrelevementsGroupes and EnCours. Because the
' fields are WithEvents, a method in any part of this partial module that names one of them in a
' Handles clause is attached when an instance is assigned, and detached when the field is
' reassigned or set to Nothing. Nothing is initialised here, so each field stays Nothing until
' something assigns it.
Partial Module Toolbar1

#Region "Déclarations Eléments de barre d'outil"
    ''' <summary>
    ''' The four PrelevementEnAttentePreparerRemise entries are plain BarButtonItem fields, with no
    ''' check items or popup menu declared alongside them, so each action reaches handlers only
    ''' through ItemClick.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesModifier As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The declared type is BarButtonItem, as it is for the following field, whatever the prefix.
    ''' The declared type, not the name, fixes which events a Handles clause can bind and which
    ''' members code can call.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilPrelevementDestinatairesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciBarreDOutilPrelevementDestinatairesSupprimerBeneficiaire As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesSupprimerCompteBeneficiaire As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesPrelevement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesCopierVers As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This is a BarCheckItem, so besides ItemClick it holds a Checked state and raises
    ''' CheckedChanged when that state toggles.
    ''' </summary>
    Friend WithEvents bciBarreDOutilPrelevementDestinatairesRechercher As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPrelevementDestinatairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Tout and ElementSelectionne entries under ApercuAvantImpression and Imprimer are
    ''' BarCheckItem fields, each holding its own Checked flag. The declarations set up no link
    ''' between the two flags.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPrelevementDestinatairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementDestinatairesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The PopupMenu fields are declared apart from the items, and a PopupMenu displays only the
    ''' item links added to it. Declaring an item here does not place it in any menu.
    ''' </summary>
    Friend WithEvents pumBarreDOutilPrelevementDestinatairesSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPrelevementDestinatairesImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPrelevementDestinatairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' The GroupesDeDestinataires group repeats the Destinataires shape for preview and print, a
    ''' button plus Tout and ElementSelectionne check items. It adds group-membership buttons and
    ''' MiseAJourMontants.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesNouveauGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesModifierLeGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesSupprimerLeGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesAjouterAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesAjouterUnBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesAjouterLesBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesModifierLeBeneficiaireDuGoupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesSupprimerLeBeneficiaireDuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesMiseAJourMontants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPrelevementGroupesDeDestinatairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementGroupesDeDestinatairesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This group declares three popup menus. AjouterAuGroupe takes the slot that Supprimer holds
    ''' among the Destinataires menus.
    ''' </summary>
    Friend WithEvents pumBarreDOutilPrelevementGroupesDeDestinatairesAjouterAuGroupe As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPrelevementGroupesDeDestinatairesImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPrelevementGroupesDeDestinatairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' The GenerationAutomatique and PrelevementsGroupes groups each declare a single BarButtonItem
    ''' for preview and one for print, with no check items or popup menus.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPrelevementGenerationAutomatiqueSupprimerPourCetteRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGenerationAutomatiqueCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGenerationAutomatiqueApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGenerationAutomatiqueImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementGenerationAutomatiqueAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesSupprimerLeVirementPourCetteRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesAjouterLeDestinataireAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesModifierLeDestinataireDuGoupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesSupprimerLeDestinataireDuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementsGroupesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The EnCours group has only preview, print and help entries. Preview and print each follow
    ''' the button-plus-two-check-items shape with a popup menu of their own.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilPrelevementEnCoursApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementEnCoursApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementEnCoursApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPrelevementEnCoursImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementEnCoursImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementEnCoursImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementEnCoursAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A new instance assigned to any of these shared fields moves every Handles-bound handler to
    ''' it, leaving the previous instance without those handlers.
    ''' </summary>
    Friend WithEvents pumBarreDOutilPrelevementEnCoursImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPrelevementEnCoursApercuAvantImpression As DevExpress.XtraBars.PopupMenu
#End Region

End Module
