' Holds, as single-copy module state shared across the application, the DevExpress toolbar and the
' bar items, popup menus and context menus for several portfolio screens: effects in stock with a
' remittance-preparation set, clients, client risk management, and outstanding amounts by client
' code and by bank account. The module declares fields only. Only toolbar and the three context
' menus are created here, when the module is first accessed. Every other item field starts as
' Nothing and must be assigned before its properties are read. Assigning a new object to a
' WithEvents field moves any Handles-clause handlers onto that object.
Imports SuiteEntreprise.Ressources
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports ControlUtil
Imports DevExpress.XtraReports

Module Toolbar1
    ''' <summary>
    ''' Shared by every caller. Because it is Public WithEvents, code elsewhere can replace it, and
    ''' handlers declared with Handles toolbar then follow the new Bar.
    ''' </summary>
    Public WithEvents toolbar As New DevExpress.XtraBars.Bar
    ''' <summary>
    ''' Path of the remittance file once one has been created. It starts as Nothing, so readers must
    ''' allow for that before using it as a path. Being Public in a module, any code in the project
    ''' can read or overwrite it.
    ''' </summary>
    Public gstrCheminFichierRemiseCreee As String = Nothing
    ''' <summary>
    ''' Classic Windows Forms context menus, built during module initialisation like toolbar and
    ''' private to this module, unlike the Friend DevExpress popup menus below, which start as
    ''' Nothing.
    ''' </summary>
    Private WithEvents ContextMenuSupprimer As New System.Windows.Forms.ContextMenu
    Private WithEvents ContextMenuApercu As New System.Windows.Forms.ContextMenu
    Private WithEvents ContextMenuImprimer As New System.Windows.Forms.ContextMenu

    ''' <summary>
    ''' Items for the effects-in-stock portfolio toolbar. Go by the declared type, not the prefix:
    ''' the ...Tout and ...ElementSelectionne items are BarCheckItem and so carry a Checked state,
    ''' while the bsi items are plain BarButtonItem.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockCoface As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciBarreDOutilPortefeuilleEffetsEnStockRechercher As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPortefeuilleEffetsEnStockImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menus named for delete, print and print preview on the effects-in-stock toolbar; like
    ''' the items, they are Nothing until assigned.
    ''' </summary>
    Friend WithEvents pumBarreDOutilPortefeuilleEffetsEnStockSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPortefeuilleEffetsEnStockImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPortefeuilleEffetsEnStockApercuAvantImpression As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' Second set of buttons for remittance preparation on the same portfolio: select all, deselect
    ''' all, cancel, create remittance, preview, print and help.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseToutSelectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseToutDeselectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseAnnuler As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEffetsEnStockPreparerRemiseAide As DevExpress.XtraBars.BarButtonItem

#Region "Module de la Barre d'outils du Portefeuille Client"


    ''' <summary>
    ''' Client portfolio items. bciBarreDOutilPortefeuilleClientsSupprimerClient is a BarButtonItem
    ''' despite its prefix, while bciBarreDOutilPortefeuilleClientsRechercher really is a
    ''' BarCheckItem, so check the declared type before casting or reading Checked.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsGraphique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilPortefeuilleClientsSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciBarreDOutilPortefeuilleClientsSupprimerClient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsSupprimerCompteClient As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsEffet As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsCopierVers As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsCoface As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciBarreDOutilPortefeuilleClientsRechercher As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPortefeuilleClientsApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPortefeuilleClientsImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleClientsAide As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents pumBarreDOutilPortefeuilleClientsSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPortefeuilleClientsImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPortefeuilleClientsApercuAvantImpression As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' Client risk management view: four single buttons, with no Tout or ElementSelectionne check
    ''' items.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPortefeuilleGestionRisqueClientGraphique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleGestionRisqueClientApercuAvantImpresssion As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleGestionRisqueClientImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleGestionRisqueClientAide As DevExpress.XtraBars.BarButtonItem
#End Region

    ''' <summary>
    ''' Outstanding-by-client-code view, following the portfolio pattern: a bsi button plus Tout and
    ''' ElementSelectionne check items for preview and again for print.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCodeClientGraphique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilPortefeuilleEnCoursCodeClientImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCodeClientImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCodeClientImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCodeClientAide As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Popup menus for that view's print and preview choices; unlike the two portfolios, no delete
    ''' menu is declared for it.
    ''' </summary>
    Friend WithEvents pumBarreDOutilPortefeuilleEnCoursCodeClientImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilPortefeuilleEnCoursCodeClientApercuAvantImpression As DevExpress.XtraBars.PopupMenu

    ''' <summary>
    ''' Outstanding-by-bank-account view: a chart button and the preview button with its two check
    ''' items.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCompteBancaireGraphique As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilPortefeuilleEnCoursCompteBancaireApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem

#Region "Variables privées - A_102_07"

    ''' <summary>
    ''' Ordinary variables rather than Const, so code in this module could reassign them; their
    ''' values hold only by convention.
    ''' </summary>
    Private DROPDOWN As Integer = 1
    Private TOGGLE As Integer = 2
    ''' <summary>
    ''' Starts False; being private, only code in this module can change it.
    ''' </summary>
    Private blnEnfoncerBouton As Boolean = False
    ''' <summary>
    ''' Starts at -1, before any value has been stored.
    ''' </summary>
    Private intBtnApercuAvantImpression As Integer = -1
    Private intIDProcessus As Integer = -1 'Cette variable contiendra le IDProcessus lors de l'appel du Formulaire 

#End Region

#Region "Documents - A_102_07"
    ''' <summary>
    ''' Starts as Nothing rather than an empty string, so code testing it should check for Nothing.
    ''' </summary>
    Private strEtatSpecial As String = Nothing

#End Region



End Module
