' Holds the shared button items for the DevExpress bar toolbars of four screen areas: Parapheur,
' Société, the start page and Trésorerie. Each entry is a Friend WithEvents field of a module, so
' it exists once for the whole application and any code in the assembly can reach it. Nothing here
' creates, places or captions the items. Every field stays Nothing until assigned, and a procedure
' declared with Handles on one of them fires only after an item has been assigned to it. Regions
' group the fields by toolbar, and each name follows a toolbar, screen, action pattern.
Imports SuiteEntreprise.Outils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraBars
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Partial Module Toolbar1

#Region "Barre d'outil Parapheur"
    ''' <summary>
    ''' Parapheur pending-files group: refuse, print preview, print and help. Assigning a new item
    ''' to a WithEvents field detaches its Handles procedures from the old item and attaches them to
    ''' the new one, so replacing a button keeps its click wiring.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilParapheurFichiersEnAttenteRefuser As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilParapheurFichiersEnAttenteApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilParapheurFichiersEnAttenteImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilParapheurFichiersEnAttenteAide As DevExpress.XtraBars.BarButtonItem


    ''' <summary>
    ''' Parapheur history group. It has no refuse action, and adds a signature ticket button and a
    ''' preview limited to the selected element.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilParapheurHistoriqueApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilParapheurHistoriqueImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilParapheurHistoriqueTicketSignature As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilParapheurHistoriqueAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Typed as BarBaseButtonItem, the DevExpress base of button and check items, so it can hold
    ''' either kind. A Handles clause on it can only name events that the base type declares.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilParapheurHistoriqueApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarBaseButtonItem
#End Region

#Region "Barre d'outil Société"
    ''' <summary>
    ''' Société company screen: new, modify, delete, print preview, print and help.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSocieteSocieteNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteSocieteModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteSocieteSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteSocieteApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteSocieteImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteSocieteAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Bank accounts screen: the same actions as the company screen, plus copy-to and a preview of
    ''' the issuer RIB.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSocieteComptesBancairesNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesBancairesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesBancairesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesBancairesCopierVers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesBancairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesBancairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesBancairesApercuRIBEmetteur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesBancairesAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Currency accounts screen: the same eight actions, in the same order, as the bank accounts
    ''' group.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSocieteComptesEnDevisesNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesEnDevisesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesEnDevisesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesEnDevisesCopierVers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesEnDevisesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesEnDevisesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesEnDevisesApercuRIBEmetteur As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesEnDevisesAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Free accounts screen: only create, modify, delete and help, with no print or copy actions.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSocieteComptesLibresNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesLibresModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesLibresSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSocieteComptesLibresAide As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'outil Page de démarrage"
    ''' <summary>
    ''' Start page toolbar: backup and restore, import and export, TurboUpdate, general settings and
    ''' help. These are single entry points, with no record actions.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPageDeDemarrageSauvegardeRestauration As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPageDeDemarrageImportationExportation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPageDeDemarrageTurboUpdate As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPageDeDemarrageParametrageGeneral As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPageDeDemarrageAide As DevExpress.XtraBars.BarButtonItem
#End Region

#Region "Barre d'outil Trésorerie"

    ''' <summary>
    ''' Rapprochement screen: settings, rule creation and validation of the match.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresorerieRapprochementParametrage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieRapprochementCreationRegle As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieRapprochementValidationRapprochement As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Help for the Rapprochement screen, kept apart from its three actions above.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresorerieRapprochementAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Account group screen: new group, account selection, group deletion and help.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresorerieGroupeDeCompteNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieGroupeDeCompteSelectionComptes As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieGroupeDeCompteSupprimerGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieGroupeDeCompteAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' VirementsEquilibrage screen: validation, new, modify, delete, a default proposal and help.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresorerieVirementsEquilibrageValidation As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieVirementsEquilibrageNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieVirementsEquilibrageModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieVirementsEquilibrageSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieVirementsEquilibragePropositionParDefaut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieVirementsEquilibrageAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' PlacementExcedent screen: the same pattern as VirementsEquilibrage, plus a settings button.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentValidation As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Declared as a BarSubItem, which DevExpress shows as a drop-down of the item links added to
    ''' it. The SICAV and DAT fields below are ordinary buttons, and they appear in that drop-down
    ''' only if they are linked to it.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentNouveau As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentNouveauSICAV As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentNouveauDAT As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentPropositionParDefaut As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentParametrage As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresoreriePlacementExcedentAide As DevExpress.XtraBars.BarButtonItem


    ''' <summary>
    ''' VirementsEquilibrage history: cancel, help and preview. No create or delete button is
    ''' declared for this history.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageAnnuler As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageAide As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieHistoriqueVirementsEquilibrageApercu As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' PlacementExcedent history: reporting, letter and modify. It has no help button, unlike every
    ''' other group in the Trésorerie region.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilTresorerieHistoriquePlacementExcedentReporting As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieHistoriquePlacementExcedentLettre As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilTresorerieHistoriquePlacementExcedentModifier As DevExpress.XtraBars.BarButtonItem

#End Region


End Module
