' Holds, as module-level fields, the DevExpress bar items and one popup menu for a set of
' toolbars, grouped by name prefix into the SMRHistorique, SMRInformationsComplementaires,
' ReleveFichiersAIntegrer, ReleveReleves, ReleveEcritures, ReleveTableauDeTresorerie (with
' Consolider and Detaille subsets) and ReleveInformationsComplementaires sections. Because a
' module is shared, each field is one instance for the whole process, reachable from anywhere in
' the assembly through Friend access. WithEvents lets event handlers bind to these fields with
' Handles clauses. Every field is Nothing until it is assigned, and reassigning a field moves
' those handlers from the old item to the new one.
Partial Module Toolbar1
    Friend WithEvents bbiBarreDOutilSMRHistoriqueImprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This field is typed as BarBaseButtonItem, the base of the button-like bar items, so it can
    ''' hold any derived button. Handlers bound through this field only see members declared on that
    ''' base type.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRHistoriqueExport As DevExpress.XtraBars.BarBaseButtonItem
    Friend WithEvents bbiBarreDOutilSMRHistoriqueAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The SMR additional-information buttons match the Releve additional-information group at the
    ''' end of the module, plus one extra button named RecevoirRetoursSEPAmail.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRInformationsComplementairesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRInformationsComplementairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRInformationsComplementairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRInformationsComplementairesIntegration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRInformationsComplementairesRecevoirRetoursSEPAmail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRInformationsComplementairesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The ReleveFichiersAIntegrer group repeats the Rapprochement, VirEqui, PlacementExce and
    ''' Tresorerie items that the Ecritures group also declares. Each group keeps its own instances,
    ''' so enabling or hiding an item in one group leaves the other group unchanged.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerConnexionBanque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerIntegrer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerRapprochement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerVirEqui As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerPlacementExce As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarSubItem opens a submenu of the item links added to it, so its entries are other bar
    ''' items rather than a single action of its own.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerTresorerie As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveFichiersAIntegrerAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveRelevesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveRelevesApercuDuReleveSelectionne As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveRelevesApercuDeTousLesReleves As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' This field is declared as a plain BarButtonItem even though its prefix is bsi. It sits
    ''' beside the two print check items and the print popup menu of the same group.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilReleveRelevesImprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A BarCheckItem keeps a Checked state that flips on each click and raises CheckedChanged. The
    ''' Tout and ElementSelectionne variants can only act as a mutually exclusive choice if a
    ''' GroupIndex or handler code links them.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilReleveRelevesImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilReleveRelevesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilReleveRelevesExport As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveRelevesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' A PopupMenu is not placed on a bar. It shows its own item links only when it is opened
    ''' explicitly or attached as a drop-down of a button.
    ''' </summary>
    Friend WithEvents pumBarreDOutilReleveRelevesImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bbiBarreDOutilReleveEcrituresNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresDeplacerVers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresRapprochement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresVirEqui As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresPlacementExce As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresTresorerie As DevExpress.XtraBars.BarSubItem
    ''' <summary>
    ''' Rechercher is a check item, so handlers can read its Checked state as an on/off switch
    ''' rather than reacting to a single click.
    ''' </summary>
    Friend WithEvents bciBarreDOutilReleveEcrituresRechercher As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveEcrituresAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsolider As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieDetail As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieEvolution As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieQuotas As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieGraphique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParBanque As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieApercuSituationParSociete As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Situation is a submenu container in the same section as the two ApercuSituation buttons
    ''' declared just above it.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieSituation As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Consolider subset has its own preview, print, help, evolution and graph buttons,
    ''' separate from the base TableauDeTresorerie ones. It adds Annuler and select-all/deselect-all
    ''' actions.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsoliderAnnuler As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutSelectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsoliderToutDeselectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsoliderEvolution As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsoliderGraphique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsoliderApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsoliderImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieConsoliderAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Detaille subset has two separate preview buttons, one general and one named for
    ''' Ecritures, alongside AjouterEcrPrev.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieDetailleAjouterEcrPrev As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieDetailleApercuAvantImpressionEcritures As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieDetailleImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveTableauDeTresorerieDetailleAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Releve additional-information group ends the module and has the same buttons as its SMR
    ''' counterpart, without the SEPAmail one.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilReleveInformationsComplementairesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveInformationsComplementairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveInformationsComplementairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveInformationsComplementairesIntegration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilReleveInformationsComplementairesAide As DevExpress.XtraBars.BarButtonItem
End Module
