' Declares, as module-level fields, the DevExpress XtraBars buttons, check items, a sub-item and
' popup menus behind the toolbar commands for the direct-debit screens: recipient groups,
' automatic generation, grouped debits, debits in progress, history and mandate management. Each
' field is Friend WithEvents, so any Handles clause in the assembly that names one is bound to
' whatever object the field holds, and assigning a new object moves those handlers to it. A module
' keeps one copy of each member, so every form and handler shares the same item instances, and
' each field is Nothing until assigned.
Partial Module Toolbar1
    ''' <summary>
    ''' Recipient-group print preview. It is followed by a pair of BarCheckItem entries for the
    ''' whole list and for the selected element, and the same trio is repeated for printing.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilEuroprelevementGroupesDeDestinatairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' A BarCheckItem keeps a Checked state and raises CheckedChanged as well as ItemClick, so a
    ''' handler bound to it can react to the state change as well as to the click.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bsiBarreDOutilEuroprelevementGroupesDeDestinatairesImprimer As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesImprimerTout As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGroupesDeDestinatairesAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' A PopupMenu is not a command itself but a holder of item links; declaring it WithEvents lets
    ''' handlers respond to its own events such as BeforePopup and CloseUp.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEuroprelevementGroupesAjouterAuGroupe As DevExpress.XtraBars.PopupMenu

    Friend WithEvents pumBarreDOutilEuroprelevementGroupesDeDestinatairesImprimer As DevExpress.XtraBars.PopupMenu

    Friend WithEvents pumBarreDOutilEuroprelevementGroupesDeDestinatairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' Automatic-generation commands (delete for this remittance, create remittance, preview,
    ''' print, help) are plain BarButtonItem entries, so each one acts only through ItemClick and
    ''' keeps no state between clicks.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGenerationAutomatiqueSupprimerPourCetteRemise As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGenerationAutomatiqueCreerRemise As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGenerationAutomatiqueApercuAvantImpression As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGenerationAutomatiqueImprimer As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGenerationAutomatiqueAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Grouped-debit commands cover editing the debit, removing the transfer from the remittance,
    ''' creating the remittance and adding, changing or removing a recipient of the group, followed
    ''' by preview, print and help.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifier As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeVirementPourCetteRemise As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesCreerRemise As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesAjouterLeDestinataireAuGroupe As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesModifierLeDestinataireDuGoupe As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesSupprimerLeDestinataireDuGroupe As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesImprimer As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' The amount-update command for grouped debits is declared apart from the rest of that group,
    ''' after its help entry.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementEuroprelevementsGroupesMiseAJourMontants As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Debits in progress repeat the recipient-group layout: a preview button and a print button,
    ''' each with whole-list and selected-element check items, plus help.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilEuroprelevementEnCoursApercuAvantImpression As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEnCoursApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEnCoursApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bsiBarreDOutilEuroprelevementEnCoursImprimer As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEnCoursImprimerTout As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEnCoursImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bbiBarreDOutilEuroprelevementEnCoursAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Print and preview popup menus for debits in progress.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEuroprelevementEnCoursImprimer As DevExpress.XtraBars.PopupMenu

    Friend WithEvents pumBarreDOutilEuroprelevementEnCoursApercuAvantImpression As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' History commands include correction, deletion, a cover letter and an export alongside
    ''' preview, print and help, all as plain buttons.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementHistoriqueCorriger As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementHistoriqueSupprimer As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementHistoriqueLettreDAccompagnement As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementHistoriqueApercuAvantImpression As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementHistoriqueExport As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementHistoriqueImprimer As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementHistoriqueAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Mandate management starts with new, modify and delete; the rest of the block covers
    ''' previews, printing, help and letter customisation.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsNouveau As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsModifier As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsSupprimer As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents pumBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpression As DevExpress.XtraBars.PopupMenu

    Friend WithEvents bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpression As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' The five per-language preview entries are BarButtonItem rather than BarCheckItem, so
    ''' choosing a language is a one-off click and leaves no selection for later code to read.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionFr As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionDE As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionIT As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionES As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionEN As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsImprimer As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Migration-letter preview uses the whole-list and selected-element check item pattern, paired
    ''' with the popup menu declared just after.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigrationTout As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigrationElementSelectionne As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents pumBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigration As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' A BarSubItem opens a dropdown built from its own item links instead of running a command;
    ''' the migration and notification buttons declared next are separate items.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettre As DevExpress.XtraBars.BarSubItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettreMigration As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsPersoLettreNotification As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Migration-letter preview button, declared after the check items and popup menu that go with
    ''' it.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMigration As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Mandate-update letter preview repeats the whole-list and selected-element check item pair
    ''' used for the migration letter.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandatTout As DevExpress.XtraBars.BarCheckItem

    Friend WithEvents bbiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandatElementSelectionne As DevExpress.XtraBars.BarCheckItem
End Module
