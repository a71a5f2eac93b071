' Declares the module-level DevExpress bar items and popup menus for a set of toolbars, grouped by
' name into Banques, Groupes de destinataires, Generation automatique, SMRs groupes, En cours,
' Suivi de flux and Historique. Because they are Friend fields of a Module, each one is a single
' shared slot for the whole assembly rather than one per form. WithEvents lets Handles clauses
' attach to them, and those handlers follow whatever item is assigned. Each field holds Nothing
' until assigned, so reading it first throws NullReferenceException.
Imports DevExpress.XtraBars
Partial Module Toolbar1
    ''' <summary>
    ''' The Banques group has only plain buttons (new, modify, delete, preview, print, help), with
    ''' no check items or popup menus.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRBanquesNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRBanquesModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRBanquesSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRBanquesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRBanquesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRBanquesAide As BarButtonItem
    ''' <summary>
    ''' The Groupes de destinataires group mixes group-level actions with actions on the
    ''' beneficiaries inside a group, plus amount updates and a schedule entry.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesNouveauGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesModifierLeGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesSupprimerLeGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesAjouterAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesAjouterUnBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesAjouterLesBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesModifierLeBeneficiaireDuGoupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesSupprimerLeBeneficiaireDuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesMiseAJourMontants As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesEcheancier As BarButtonItem
    ''' <summary>
    ''' Despite the bsi prefix, this field is typed BarButtonItem, as are the other bsi fields; code
    ''' that handles it must use the BarButtonItem API.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSMRGroupesDeDestinatairesApercuAvantImpression As BarButtonItem
    ''' <summary>
    ''' This and the next field are BarCheckItem, so each keeps its own Checked state; nothing in
    ''' these declarations makes "Tout" and "ElementSelectionne" exclusive of one another.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilSMRGroupesDeDestinatairesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMRGroupesDeDestinatairesAide As BarButtonItem
    ''' <summary>
    ''' The three PopupMenu fields of this group are declared separately from the items and hold no
    ''' links to them here; any menu contents are set wherever these are assigned.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSMRGroupesDeDestinatairesAjouterAuGroupe As PopupMenu
    Friend WithEvents pumBarreDOutilSMRGroupesDeDestinatairesImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilSMRGroupesDeDestinatairesApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' The Generation automatique group has plain buttons only, including one that deletes for the
    ''' current remise and one that creates a remise.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRGenerationAutomatiqueSupprimerPourCetteRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGenerationAutomatiqueCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGenerationAutomatiqueApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGenerationAutomatiqueImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRGenerationAutomatiqueAide As BarButtonItem
    ''' <summary>
    ''' The SMRs groupes group repeats several beneficiary actions of the Groupes de destinataires
    ''' group under separate fields, so each toolbar's items are wired independently.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesSupprimerLaDREPourCetteRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesAjouterLeBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesModifierLeBeneficiaireDuGoupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesSupprimerLeBeneficiaireDuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesMiseAJourMontants As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSMRsGroupesAide As BarButtonItem
    ''' <summary>
    ''' The En cours group follows the same pattern as above: a button with two BarCheckItem choices
    ''' for preview and for print, plus a PopupMenu for each.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSMREnCoursApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMREnCoursApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMREnCoursApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilSMREnCoursImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMREnCoursImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMREnCoursImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMREnCoursAide As BarButtonItem
    ''' <summary>
    ''' These two menus pair by name with the print and preview buttons just above.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSMREnCoursImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilSMREnCoursApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' Suivi de flux declares two preview buttons, this bbi one and the bsi one below; they are
    ''' distinct items and separate event sources.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRSuiviDeFluxApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSuiviDeFluxRecevoirRetoursSEPAmail As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSuiviDeFluxRepresenterDRE As BarButtonItem
    ''' <summary>
    ''' This bsi item starts the same button, two check items and popup menu pattern used for the
    ''' other print and preview entries.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilSMRSuiviDeFluxApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSuiviDeFluxApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMRSuiviDeFluxApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilSMRSuiviDeFluxImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRSuiviDeFluxImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMRSuiviDeFluxImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilSMRSuiviDeFluxAide As BarButtonItem
    Friend WithEvents pumBarreDOutilSMRSuiviDeFluxImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilSMRSuiviDeFluxApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' The Historique group ends with plain buttons only: correct, delete, cover letter and print
    ''' preview.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSMRHistoriqueCorriger As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRHistoriqueSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRHistoriqueLettreDAccompagnement As BarButtonItem
    Friend WithEvents bbiBarreDOutilSMRHistoriqueApercuAvantImpression As BarButtonItem
End Module
