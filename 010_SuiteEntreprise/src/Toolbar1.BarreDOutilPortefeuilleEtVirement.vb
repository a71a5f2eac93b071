' Holds module-level references to DevExpress toolbar items and popup menus, split by blank lines
' into five sets whose names cover the portfolio bank account, portfolio history, pending
' transfers, beneficiaries and beneficiary groups. Every field is Friend WithEvents, so any code
' in the assembly can assign or read it, and procedures with a Handles clause on a field receive
' that item's events. Each field is Nothing until assigned, and assigning a different item moves
' the attached handlers to it. As module members, each field exists once for the whole
' application.
Imports DevExpress.XtraBars

Partial Module Toolbar1

    ''' <summary>
    ''' Although its prefix differs from its neighbours, this field is typed BarButtonItem, so it
    ''' raises ItemClick like the other buttons.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilPortefeuilleEnCoursCompteBancaireImprimer As BarButtonItem
    ''' <summary>
    ''' BarCheckItem keeps a Checked state and raises CheckedChanged, unlike the BarButtonItem
    ''' fields, which only raise ItemClick when pressed.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCompteBancaireImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCompteBancaireImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCompteBancaireAide As BarButtonItem
    ''' <summary>
    ''' PopupMenu fields hold menus of item links. Declaring them WithEvents also exposes menu
    ''' events such as BeforePopup to handlers.
    ''' </summary>
    Friend WithEvents pumBarreDOutilPortefeuilleEnCoursCompteBancaireImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpression As PopupMenu

    ''' <summary>
    ''' The history set declares only plain buttons, with no check items or popup menus.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPortefeuilleHistoriqueGraphique As BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleHistoriqueSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleHistoriqueCorriger As BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleHistoriqueApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleHistoriqueExport As BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleHistoriqueImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleHistoriqueAide As BarButtonItem

    ''' <summary>
    ''' The pending transfers set is the largest: plain actions, a search toggle, print and preview
    ''' choices, three popup menus and a separate group of remittance preparation buttons.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttenteNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttenteModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttenteSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttentePreparerRemise As BarButtonItem
    ''' <summary>
    ''' Unlike the Nouveau and Modifier buttons, this search item is a BarCheckItem, so its state
    ''' stays on or off between clicks.
    ''' </summary>
    Friend WithEvents bciBarreDOutilVirementVirementsEnAttenteRechercher As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementVirementsEnAttenteApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttenteApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttenteApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementVirementsEnAttenteImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttenteImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttenteImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttenteAide As BarButtonItem
    ''' <summary>
    ''' These three menus follow the same naming pattern as the Supprimer, Imprimer and
    ''' ApercuAvantImpression items declared above them.
    ''' </summary>
    Friend WithEvents pumBarreDOutilVirementVirementsEnAttenteSupprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementVirementsEnAttenteImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementVirementsEnAttenteApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' These remittance preparation buttons are typed apart from the main pending transfer actions.
    ''' Each one raises its own ItemClick.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseToutSelectionner As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseToutDeselectionner As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseAnnuler As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsEnAttentePreparerRemiseAide As BarButtonItem

    Friend WithEvents bbiBarreDOutilVirementBeneficiairesNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesModifier As BarButtonItem
    Friend WithEvents bsiBarreDOutilVirementBeneficiairesSupprimer As BarButtonItem
    ''' <summary>
    ''' This field is typed BarButtonItem, so it raises ItemClick and has no Checked state.
    ''' </summary>
    Friend WithEvents bciBarreDOutilVirementBeneficiairesSupprimerBeneficiaire As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesSupprimerCompteBeneficiaire As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesVirement As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesCopierVers As BarButtonItem
    ''' <summary>
    ''' As in the pending transfers set, the beneficiaries search item is a BarCheckItem rather than
    ''' a plain button.
    ''' </summary>
    Friend WithEvents bciBarreDOutilVirementBeneficiairesRechercher As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementBeneficiairesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementBeneficiairesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementBeneficiairesAide As BarButtonItem
    ''' <summary>
    ''' The beneficiaries menus mirror the three pending transfers menus, one each for delete, print
    ''' and preview.
    ''' </summary>
    Friend WithEvents pumBarreDOutilVirementBeneficiairesSupprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementBeneficiairesImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementBeneficiairesApercuAvantImpression As PopupMenu

    ''' <summary>
    ''' The beneficiary groups set declares plain buttons for group and member actions, plus a
    ''' preview item and two preview check items.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesNouveauGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesModifierLeGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesAjouterAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesAjouterUnBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesAjouterLesBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesMiseAJourMontants As BarButtonItem
    ''' <summary>
    ''' No print item and no PopupMenu field are declared for the beneficiary groups, only these
    ''' preview items.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne As BarCheckItem

End Module
