' Holds, as module-level Friend fields visible across the assembly, the DevExpress bar buttons,
' check items and popup menus of several toolbars, grouped into four sets that share a name stem.
' Each field is declared WithEvents, so any procedure whose Handles clause names it is attached
' when an instance is assigned to the field, and detached when the field is reassigned or set to
' Nothing. Every field stays Nothing until something assigns it, so reading one before its toolbar
' is built gives a null reference. Because a module keeps a single copy of its fields, only one
' set of these items exists at any time.
Partial Module Toolbar1
    ''' <summary>
    ''' First set, running down to the three popup menus below. The BarButtonItem fields raise
    ''' ItemClick, and the BarCheckItem fields also keep a Checked value that changes when they are
    ''' clicked.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttenteModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttenteSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemise As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This is a BarCheckItem, not a button, so handlers can read its Checked value to tell whether
    ''' the item is currently on or off.
    ''' </summary>
    Friend WithEvents bciBarreDOutilEurovirementEurovirementsEnAttenteRechercher As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This pair and the matching pair for printing are separate BarCheckItems, so each keeps its
    ''' own Checked value; nothing in these declarations makes the two choices exclusive, and both
    ''' can be checked or unchecked at once.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilEurovirementEurovirementsEnAttenteImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttenteImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttenteImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttenteAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The PopupMenu fields raise their own events as a menu opens and closes, so handlers attached
    ''' to them can adjust the menu's items at that moment.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEurovirementEurovirementsEnAttenteSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilEurovirementEurovirementsEnAttenteImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilEurovirementEurovirementsEnAttenteApercuAvantImpression As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' These six buttons share the name stem of the item above them, but each is its own field with
    ''' its own handlers; assigning one does not affect the others.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseToutSelectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseToutDeselectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseAnnuler As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementEurovirementsEnAttentePreparerRemiseAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Second set, with the same mix as the first: buttons, paired check items for printing and
    ''' preview, and three popup menus.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilEurovirementBeneficiairesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciBarreDOutilEurovirementBeneficiairesSupprimerBeneficiaire As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesSupprimerCompteBeneficiaire As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesEurovirement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesCopierVers As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarCheckItem, so its handler sees a Checked value that changes on each click, unlike the
    ''' plain buttons around it.
    ''' </summary>
    Friend WithEvents bciBarreDOutilEurovirementBeneficiairesRechercher As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilEurovirementBeneficiairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilEurovirementBeneficiairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementBeneficiairesAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pumBarreDOutilEurovirementBeneficiairesSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilEurovirementBeneficiairesImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilEurovirementBeneficiairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' Third set, made only of six BarButtonItem fields, so unlike the other sets its print and
    ''' preview entries have no Checked value and no popup menu field of their own.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementBanquesNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBanquesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBanquesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBanquesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBanquesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementBanquesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Fourth and largest set; its buttons, check-item pairs for printing and preview, and popup
    ''' menus follow the same pattern as the first two sets.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesNouveauGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesModifierLeGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesSupprimerLeGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesAjouterAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesAjouterUnBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesAjouterLesBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesMiseAJourMontants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' As in the earlier sets, the two preview choices are separate BarCheckItems whose Checked
    ''' values are not tied together by these declarations.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilEurovirementGroupesDeBeneficiairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilEurovirementGroupesDeBeneficiairesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This set declares two popup menus, against three in each of the first two sets, and none for
    ''' preview.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEurovirementGroupesDeBeneficiairesAjouterAuGroupe As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilEurovirementGroupesDeBeneficiairesImprimer As DevExpress.XtraBars.PopupMenu
End Module
