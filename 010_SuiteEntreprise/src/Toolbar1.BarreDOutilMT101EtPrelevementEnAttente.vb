' Declares the DevExpress toolbar items of several screens as module fields, grouped in regions
' for transfer batches and for pending direct debits. Three item types are used: plain buttons
' (BarButtonItem), toggle items (BarCheckItem) and drop-down menus (PopupMenu). Every field is
' Friend and WithEvents, so any code in the same assembly can reach the items, and methods with
' Handles clauses on them are wired up whenever a field is assigned. A module holds one copy of
' each field, so each toolbar item exists once for the whole program, not once per window. Nothing
' here creates the items, so every field is Nothing until assigned.
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Popup
Imports DevExpress.XtraLayout
Imports DevExpress.Utils

Partial Module Toolbar1

#Region "Gestion des remises de virements"

#Region "Controles"


#Region "Barre d'Outil MT101Banques"
    ''' <summary>
    ''' WithEvents binds handlers to the variable rather than to one object. Assigning a new item to
    ''' a field like this one detaches Handles-clause handlers from the old item and attaches them
    ''' to the new one. Assigning Nothing leaves those handlers with no source of events.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101BanquesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101BanquesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101BanquesAide As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'Outil MT101Pays et devises"
    ''' <summary>
    ''' All six items in this group are BarButtonItem, so each one only raises ItemClick and keeps
    ''' no checked state. Reading any of them before it has been assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101PaysEtDevisesNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101PaysEtDevisesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101PaysEtDevisesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101PaysEtDevisesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101PaysEtDevisesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101PaysEtDevisesAide As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'Outil MT101GroupesDeBeneficiaires"
    ''' <summary>
    ''' This group mixes all three item types. AjouterAuGroupe is declared both as a button here and
    ''' as a PopupMenu below. These are two separate objects, and each must be assigned on its own.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesNouveauGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesModifierLeGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesSupprimerLeGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesAjouterAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesAjouterUnBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesAjouterLesBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesModifierLeBeneficiaireDuGoupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesSupprimerLeBeneficiaireDuGroupe As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Print preview and printing follow one pattern: a BarButtonItem whose name starts with "bsi",
    ''' two BarCheckItem entries (Tout and ElementSelectionne) and a PopupMenu. Unlike a button, a
    ''' check item keeps its Checked value between clicks, so that value can be read when the print
    ''' runs.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilMT101GroupesDeBeneficiairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101GroupesDeBeneficiairesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A PopupMenu is never shown by itself. It appears only when ShowPopup is called or when it is
    ''' set as a button's drop-down. Until then, these three menus have no visible effect.
    ''' </summary>
    Friend WithEvents pumBarreDOutilMT101GroupesDeBeneficiairesAjouterAuGroupe As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilMT101GroupesDeBeneficiairesImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilMT101GroupesDeBeneficiairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu
#End Region

#Region "Barre d'Outil MT101Groupes"
    ''' <summary>
    ''' The stem of these names contains MT101 twice. Handles clauses and other references must use
    ''' that exact spelling.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101MT101GroupesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101GroupesSupprimerLeVirementPourCetteRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101GroupesCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101GroupesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101GroupesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101MT101GroupesAide As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'Outil MT101EnCours"
    ''' <summary>
    ''' This group has no edit buttons. It holds only the print and preview pattern described above,
    ''' plus a help button, which gives seven items and two menus.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilMT101EnCoursApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101EnCoursApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101EnCoursApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilMT101EnCoursImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101EnCoursImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101EnCoursImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilMT101EnCoursAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents pumBarreDOutilMT101EnCoursImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilMT101EnCoursApercuAvantImpression As DevExpress.XtraBars.PopupMenu
#End Region

#Region "Barre d'Outil MT101Historique"
    ''' <summary>
    ''' All six items in this group are plain BarButtonItem entries, so none of them keeps any state
    ''' between clicks.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilMT101HistoriqueCorriger As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101HistoriqueSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101HistoriqueLettreDAccompagnement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101HistoriqueApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101HistoriqueImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilMT101HistoriqueAide As DevExpress.XtraBars.BarButtonItem
#End Region

#End Region

#End Region

#Region "Gestion des prélèvements"

#Region "Controles"

#Region "Barre d'Outil PrelevementPrelevementEnAttente"
    ''' <summary>
    ''' This group is the largest, with eighteen items: ten BarButtonItem, five BarCheckItem and
    ''' three PopupMenu.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttenteNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttenteModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttenteSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemise As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This is the only check item here outside the print menus. Each click toggles its Checked
    ''' value, and the value stays set until another click or code changes it.
    ''' </summary>
    Friend WithEvents bciBarreDOutilPrelevementPrelevementEnAttenteRechercher As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPrelevementPrelevementEnAttenteImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttenteImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttenteImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttenteAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' In this group, Supprimer has its own PopupMenu. In the other groups, Supprimer is only a
    ''' plain button.
    ''' </summary>
    Friend WithEvents pumBarreDOutilPrelevementPrelevementEnAttenteSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPrelevementPrelevementEnAttenteImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPrelevementPrelevementEnAttenteApercuAvantImpression As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' These three buttons are declared apart from PreparerRemise, and nothing in these
    ''' declarations nests them under it. Their place under PreparerRemise depends only on the bar
    ''' or menu they are added to.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseToutSelectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseToutDeselectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementPrelevementEnAttentePreparerRemiseAnnuler As DevExpress.XtraBars.BarButtonItem
#End Region

#End Region

#End Region

End Module
