' Declares the shared DevExpress toolbar items and popup menus for the European and international
' transfer screens, grouped by section: Beneficiaires, Banques, GroupesDeBeneficiaires,
' VirementsEuropeensGroupes, EnCours, Historique and VirementsInternationauxEnAttente. Because
' they sit in a Module, every field is implicitly Shared, so one instance of each item exists for
' the whole application and every caller of Toolbar1 reads and writes the same object. Each field
' is Friend WithEvents, so any Handles clause in the module's other partial parts binds to
' whichever object the field currently holds. No field has an initializer, so each stays Nothing
' until assigned, and code touching an item must run after that assignment.
Imports DevExpress.XtraBars


Partial Module Toolbar1


#Region "Propriétées..."

    ''' <summary>
    ''' These are BarCheckItem rather than BarButtonItem, so each keeps a Checked flag between
    ''' clicks. The Tout and ElementSelectionne pair recurs under GroupesDeBeneficiaires and
    ''' EnCours, each time beside a bsi button and a PopupMenu of the same action.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpressionElementSelectionne As BarCheckItem
    ''' <summary>
    ''' This is typed BarButtonItem despite its bsi prefix. Every bsi field in this module is typed
    ''' the same way.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementEuropeenBeneficiairesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesAide As BarButtonItem
    ''' <summary>
    ''' A PopupMenu runs no command of its own. It appears only when code shows it or when it is
    ''' attached as a dropdown to an item.
    ''' </summary>
    Friend WithEvents pumBarreDOutilVirementEuropeenBeneficiairesSupprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementEuropeenBeneficiairesImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' The Banques section declares only plain buttons, with no check items or popup menus.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenBanquesNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBanquesModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBanquesSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBanquesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBanquesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBanquesAide As BarButtonItem
    ''' <summary>
    ''' GroupesDeBeneficiaires is the largest section. It holds group commands, member commands and
    ''' print choices.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesNouveauGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesModifierLeGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesSupprimerLeGroupe As BarButtonItem
    ''' <summary>
    ''' This button shares its AjouterAuGroupe name with the PopupMenu declared further down in this
    ''' section.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAjouterAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAjouterUnBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAjouterLesBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe As BarButtonItem
    ''' <summary>
    ''' This is a plain button, so a click carries no state. Any Checked-style memory would need a
    ''' BarCheckItem.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesMiseAJourMontants As BarButtonItem
    Friend WithEvents bsiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenGroupesDeBeneficiairesAide As BarButtonItem
    Friend WithEvents pumBarreDOutilVirementEuropeenGroupesDeBeneficiairesAjouterAuGroupe As PopupMenu
    Friend WithEvents pumBarreDOutilVirementEuropeenGroupesDeBeneficiairesImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementEuropeenGroupesDeBeneficiairesApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' VirementsEuropeensGroupes, like Historique below, declares six plain buttons and no popup
    ''' menus.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesSupprimerLeVirementPourCetteRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensGroupesAide As BarButtonItem
    ''' <summary>
    ''' The EnCours print controls repeat the bsi, Tout, ElementSelectionne and PopupMenu layout
    ''' used for Beneficiaires.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementEuropeenEnCoursApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenEnCoursApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenEnCoursApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementEuropeenEnCoursImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenEnCoursImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenEnCoursImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenEnCoursAide As BarButtonItem
    Friend WithEvents pumBarreDOutilVirementEuropeenEnCoursImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementEuropeenEnCoursApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' This is the first of the six Historique buttons.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenHistoriqueCorriger As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenHistoriqueSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenHistoriqueLettreDAccompagnement As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenHistoriqueApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenHistoriqueImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenHistoriqueAide As BarButtonItem
    ''' <summary>
    ''' The VirementInternational fields start here. They keep the same prefix and naming scheme as
    ''' the European ones.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttentePreparerRemise As BarButtonItem
    ''' <summary>
    ''' Unlike its neighbours, this is a BarCheckItem, so Rechercher works as an on/off toggle whose
    ''' Checked value persists until it is changed.
    ''' </summary>
    Friend WithEvents bciBarreDOutilVirementInternationalVirementsInternationauxEnAttenteRechercher As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpression As BarButtonItem
    ''' <summary>
    ''' This is the only BarCheckItem declared in this region for the international print preview.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementInternationalVirementsInternationauxEnAttenteApercuAvantImpressionTout As BarCheckItem

#End Region

End Module
