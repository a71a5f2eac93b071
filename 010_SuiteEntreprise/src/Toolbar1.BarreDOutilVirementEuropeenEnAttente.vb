' Declares the DevExpress bar items and popup menus of the European transfer toolbars as
' module-level fields, grouped by screen: beneficiary groups, grouped transfers, transfers in
' progress, history, pending European transfers with their remittance preparation step, and
' beneficiaries. Because they sit in a module, each field exists once for the whole application,
' and every form that uses it reaches the same object. They are declared WithEvents without New,
' so each stays Nothing until assigned. Any handler bound through a Handles clause follows the
' field to whatever object is assigned to it later.
Imports System.Resources
Imports ComponentFactory.Krypton.Toolkit
Imports ControlUtil
Imports DevExpress.XtraEditors
Imports DevExpress.Data.Filtering
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraBars
Imports DevExpress.XtraBars.Docking
Imports DevExpress.Utils
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.BandedGrid
Imports DevExpress.XtraGrid
Imports System.Data.OleDb
Imports System.ComponentModel.ListBindableAttribute
Imports ADODB
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraGrid.Views.Card
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.ColorListBoxControl
Imports DevExpress.XtraTreeList
Imports DevExpress.Utils.Menu
Imports DevExpress.XtraEditors.Controls


Partial Module Toolbar1


#Region "Déclaration des éléments de barre d'outil - Virement Européen"
    ''' <summary>
    ''' Printing for beneficiary groups: a button, two check items for the all or selected choice,
    ''' and a help button.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementGroupesDeBeneficiairesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementGroupesDeBeneficiairesAide As BarButtonItem
    ''' <summary>
    ''' A PopupMenu holds a list of bar item links that is shown on demand. Like every field here,
    ''' it is Nothing until created, so calling ShowPopup on it before assignment raises a
    ''' NullReferenceException.
    ''' </summary>
    Friend WithEvents pumBarreDOutilVirementAjouterAuGroupe As PopupMenu
    Friend WithEvents pumBarreDOutilVirementGroupesDeBeneficiairesImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementGroupesDeBeneficiairesApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' Grouped transfers toolbar: edit, remove the transfer from a remittance, add, edit or remove
    ''' a group beneficiary, create a remittance, preview, print and help. All of them are plain
    ''' buttons.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesSupprimerLeVirementPourCetteRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesAjouterLeBeneficiaireAuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesModifierLeBeneficiaireDuGoupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesSupprimerLeBeneficiaireDuGroupe As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementVirementsGroupesAide As BarButtonItem
    ''' <summary>
    ''' Transfers in progress: preview and print each come with a pair of BarCheckItem fields. Each
    ''' BarCheckItem keeps its own Checked state, and these declarations do not make a pair mutually
    ''' exclusive. Checking one does not clear the other by itself.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementEnCoursApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEnCoursApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEnCoursApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementEnCoursImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEnCoursImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEnCoursImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEnCoursAide As BarButtonItem
    Friend WithEvents pumBarreDOutilVirementEnCoursImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementEnCoursApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' History toolbar: correct, delete, cover letter, preview, print, export and help.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementHistoriqueCorriger As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementHistoriqueSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementHistoriqueLettreDAccompagnement As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementHistoriqueApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementHistoriqueImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementHistoriqueExport As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementHistoriqueAide As BarButtonItem
    ''' <summary>
    ''' Pending European transfers toolbar, the largest group in this module. Its items are listed
    ''' in the order: new, edit, delete, prepare remittance, search, preview, print and help.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteModifier As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteSupprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemise As BarButtonItem
    ''' <summary>
    ''' The search toggle is a BarCheckItem, so its Checked state persists between clicks, unlike
    ''' the neighbouring buttons.
    ''' </summary>
    Friend WithEvents bciBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteRechercher As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpressionElementSelectionne As BarCheckItem
    Friend WithEvents bsiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimerTout As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimerElementSelectionne As BarCheckItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteAide As BarButtonItem
    ''' <summary>
    ''' This screen has three popup menus, for delete, print and preview, one more than the
    ''' in-progress screen.
    ''' </summary>
    Friend WithEvents pumBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteSupprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteImprimer As PopupMenu
    Friend WithEvents pumBarreDOutilVirementEuropeenVirementsEuropeensEnAttenteApercuAvantImpression As PopupMenu
    ''' <summary>
    ''' Buttons of the remittance preparation step on the pending transfers screen: select all,
    ''' deselect all, cancel, create the remittance, preview, print and help.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseToutSelectionner As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseToutDeselectionner As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseAnnuler As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseCreerRemise As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseApercuAvantImpression As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseImprimer As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenVirementsEuropeensEnAttentePreparerRemiseAide As BarButtonItem
    ''' <summary>
    ''' Beneficiaries toolbar: new, edit, delete, transfer, copy to, search and preview.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesNouveau As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesModifier As BarButtonItem
    ''' <summary>
    ''' Deletion is split into removing a beneficiary and removing one of its accounts. All three
    ''' delete fields are declared as BarButtonItem, so none of them carries a Checked state.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementEuropeenBeneficiairesSupprimer As BarButtonItem
    Friend WithEvents bciBarreDOutilVirementEuropeenBeneficiairesSupprimerBeneficiaire As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesSupprimerCompteBeneficiaire As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesVirement As BarButtonItem
    Friend WithEvents bbiBarreDOutilVirementEuropeenBeneficiairesCopierVers As BarButtonItem
    ''' <summary>
    ''' This search toggle is a BarCheckItem, like the one on the pending transfers screen, and
    ''' keeps its checked state the same way.
    ''' </summary>
    Friend WithEvents bciBarreDOutilVirementEuropeenBeneficiairesRechercher As BarCheckItem
    ''' <summary>
    ''' Preview is declared as a BarButtonItem, like the preview entries of the other screens.
    ''' </summary>
    Friend WithEvents bsiBarreDOutilVirementEuropeenBeneficiairesApercuAvantImpression As BarButtonItem
#End Region



End Module
