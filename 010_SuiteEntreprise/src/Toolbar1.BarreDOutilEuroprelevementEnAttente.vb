' Declares, as module-level fields, the DevExpress toolbar commands for the direct-debit history
' view and for the Europrélèvement views: pending debits, remittance preparation, recipients,
' banks and recipient groups. Because they live in a module, each field is shared across the whole
' application, so there is one set of these items. Each is declared WithEvents, so methods with
' Handles clauses can react to their events, and assigning a new instance to a field moves those
' handlers to the new item. Every field holds Nothing until something assigns it.
Imports DevExpress.XtraBars

Partial Module Toolbar1

#Region "Barre d'outils Prélèvement : bouton Prélèvement : rubrique Historique"

    ''' <summary>
    ''' Items for the history section of the plain Prélèvement toolbar, kept beside the
    ''' Europrélèvement groups: correct, delete, cover letter, print preview, export, print and
    ''' help, each a simple button with no popup or check state.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPrelevementHistoriqueCorriger As BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementHistoriqueSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementHistoriqueLettreDAccompagnement As BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementHistoriqueApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementHistoriqueExport As BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementHistoriqueImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilPrelevementHistoriqueAide As BarButtonItem

#End Region

#Region "Barre d'outils Europrélèvement : bouton Europrélèvement : rubrique Europrélèvements en attente"

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemise As BarButtonItem
    ''' <summary>
    ''' Preview and print for pending items each combine a button with two BarCheckItem choices,
    ''' Tout and ElementSelectionne. Check items keep a checked state, so the all-versus-selected
    ''' choice can be read back when the action runs. Despite the bsi prefix, this field and its
    ''' print counterpart are typed BarButtonItem.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilEuroprelevementEuroprelevementsEnAttenteImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttenteAide As BarButtonItem
    ''' <summary>
    ''' PopupMenu fields named after the Supprimer, Imprimer and ApercuAvantImpression actions. A
    ''' PopupMenu shows a list of bar item links on demand, which suits the grouped choices declared
    ''' above.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEuroprelevementEuroprelevementsEnAttenteSupprimer As PopupMenu
    Friend WithEvents pumBarreDOutilEuroprelevementEuroprelevementsEnAttenteImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilEuroprelevementEuroprelevementsEnAttenteApercuAvantImpression As PopupMenu

#End Region

#Region "Barre d'outils Europrélèvement : bouton Europrélèvement : rubrique Préparer une remise"

    ''' <summary>
    ''' Commands used while a remittance is being prepared from pending items: select all, deselect
    ''' all, cancel, create the remittance, preview, print and help. Their names extend the
    ''' PreparerRemise button's name.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutSelectionner As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseToutDeselectionner As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseAnnuler As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsEnAttentePreparerRemiseAide As BarButtonItem

#End Region

#Region "Barre d'outils Europrélèvement : bouton Europrélèvement : rubrique Destinataires"

    ''' <summary>
    ''' Recipients carry the largest set of commands, including a link to Europrélèvement, a copy
    ''' command and a search toggle, plus the same button, check item and popup pattern used for
    ''' pending items.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesModifier As BarButtonItem
    Friend WithEvents bsiBarreDOutilEuroprelevementDestinatairesSupprimer As BarButtonItem
    ''' <summary>
    ''' Both delete choices, for the recipient itself and for the recipient's account, are typed
    ''' BarButtonItem despite the bci prefix. Of the bci fields, only Rechercher below is a real
    ''' BarCheckItem, holding an on or off search state.
    ''' </summary>
    Friend WithEvents bciBarreDOutilEuroprelevementDestinatairesSupprimerDestinataire As BarButtonItem
    Friend WithEvents bciBarreDOutilEuroprelevementDestinatairesSupprimerCompteDestinataire As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesEuroprelevement As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesCopierVers As BarButtonItem
    Friend WithEvents bciBarreDOutilEuroprelevementDestinatairesRechercher As BarCheckItem
    Friend WithEvents bsiBarreDOutilEuroprelevementDestinatairesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilEuroprelevementDestinatairesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilEuroprelevementDestinatairesAide As BarButtonItem
    Friend WithEvents pumBarreDOutilEuroprelevementDestinatairesSupprimer As PopupMenu
    Friend WithEvents pumBarreDOutilEuroprelevementDestinatairesImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilEuroprelevementDestinatairesApercuAvantImpression As PopupMenu

#End Region

#Region "Barre d'outils Europrélèvement : bouton Europrélèvement : rubrique Banques"

    ''' <summary>
    ''' Banks get a flat set of plain buttons with no popup menus or check items, unlike pending
    ''' items and recipients.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementBanquesNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementBanquesModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementBanquesSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementBanquesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementBanquesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementBanquesAide As BarButtonItem

#End Region

#Region "Barre d'outils Europrélèvement : bouton Europrélèvement : rubrique Groupes de destinataires"

    ''' <summary>
    ''' The only BarSubItem in the file despite its bbi prefix. A sub-item opens a dropdown of
    ''' linked items, which fits the group management commands that follow it.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesGestionGroupe As BarSubItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesNouveauGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAjouterAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAjouterUnBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAjouterLesBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesModifierLeDestinataireDuGoupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesSupprimerLeDestinataireDuGroupe As BarButtonItem
    ''' <summary>
    ''' Group-level commands for updating amounts and for the payment schedule close the
    ''' recipient-group section.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesMiseAJourMontants As BarButtonItem
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesEcheancier As BarButtonItem

#End Region

End Module
