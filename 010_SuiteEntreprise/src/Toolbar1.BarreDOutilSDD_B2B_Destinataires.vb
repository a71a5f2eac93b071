' Holds, as Friend WithEvents fields of the Toolbar1 module, the DevExpress buttons, check items,
' sub-item and popup menus for a mandate-letter preview and for the SDD_B2B pending-items,
' recipients, banks and recipient-group toolbars. Because they are module fields, each exists once
' for the whole application and can be reached from any code in the assembly. Every field holds
' Nothing until an instance is assigned, and reading a member before then throws a
' NullReferenceException. WithEvents lets Handles clauses bind to these fields, and assigning a
' new instance moves those handlers onto the new object.
Imports DevExpress.XtraBars
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraGauges.Core.Model
Imports TurboDLL
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraEditors
Imports System.Drawing.Imaging
Imports Microsoft.Win32
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports System.Transactions
Imports PrintControl
Imports System.Security
Imports DevExpress.XtraReports.UI
Imports DevExpress.BarCodes
Imports DevExpress.Utils
Imports DevExpress.Utils.DXMouseEventArgs
Imports DevExpress.XtraBars.Helpers
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraEditors.Repository
Imports System.Data.SqlClient
Imports System.Net.Mail


Imports BTOD_Dornelio

Imports ClassImpression
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq


Partial Module Toolbar1

    ''' <summary>
    ''' This popup menu and the button below share one name suffix. A PopupMenu shows only the item
    ''' links that have been added to it, so it stays empty until links are added.
    ''' </summary>
    Friend WithEvents pumBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat As DevExpress.XtraBars.PopupMenu
    Friend WithEvents bsiBarreDOutilEuroprelevementGestionDesMandatsApercuAvantImpressionLettreMAJMandat As DevExpress.XtraBars.BarButtonItem


#Region "DECLARE - SDD B2B - EuroPrélèvements en attente"
    'EuroPrelevements en attente
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Tout and ElementSelectionne items are BarCheckItem rather than BarButtonItem, so each
    ''' keeps a Checked state that code can read when a preview or print runs. Nothing in these
    ''' declarations makes the two checks exclusive, so both can be checked or unchecked at once
    ''' unless handling code prevents it.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Each section declares three popup menus, one each for Supprimer, Imprimer and
    ''' ApercuAvantImpression. Declaring a PopupMenu WithEvents means its own events, such as
    ''' BeforePopup, can also be bound with Handles.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilSDD_B2B_EuroPrelevementsEnAttenteApercuAvantImpression As DevExpress.XtraBars.PopupMenu
    ''' <summary>
    ''' The seven fields from here share the PreparerRemise prefix. As plain BarButtonItem instances
    ''' they raise ItemClick and keep no checked state between clicks.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseToutSelectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseToutDeselectionner As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseAnnuler As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseCreerRemise As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_EuroPrelevementsEnAttentePreparerRemiseAide As DevExpress.XtraBars.BarButtonItem
#End Region
#Region "DECLARE - SDD B2B - Destinataires"
    'Destinataires
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesNouveau As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_DestinatairesSupprimer As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Both Supprimer variants are declared as BarButtonItem despite their bci prefix. They
    ''' therefore raise ItemClick and have no Checked property, unlike the BarCheckItem fields
    ''' around them.
    ''' </summary>
    Friend WithEvents bciBarreDOutilSDD_B2B_DestinatairesSupprimerDestinataire As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bciBarreDOutilSDD_B2B_DestinatairesSupprimerCompteDestinataire As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesEuroprelevement As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesCopierVers As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Rechercher is a BarCheckItem, so each click flips its Checked value and raises
    ''' CheckedChanged as well as ItemClick. A handler can use that value to show or hide a search
    ''' mode.
    ''' </summary>
    Friend WithEvents bciBarreDOutilSDD_B2B_DestinatairesRechercher As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_DestinatairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesApercuAvantImpressionElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_DestinatairesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesImprimerTout As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesImprimerElementSelectionne As DevExpress.XtraBars.BarCheckItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_DestinatairesAide As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' These three popup menus mirror the pending-items set above, with one menu each for
    ''' Supprimer, Imprimer and ApercuAvantImpression.
    ''' </summary>
    Friend WithEvents pumBarreDOutilSDD_B2B_DestinatairesSupprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilSDD_B2B_DestinatairesImprimer As DevExpress.XtraBars.PopupMenu
    Friend WithEvents pumBarreDOutilSDD_B2B_DestinatairesApercuAvantImpression As DevExpress.XtraBars.PopupMenu
#End Region

#Region "DECLARE - SDD B2B - Banques"
    'Banques
    Friend WithEvents bbiBarreDOutilSDD_B2B_BanquesNouveau As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' The Banques section declares no popup menus and no Tout or ElementSelectionne check items.
    ''' Its ApercuAvantImpression and Imprimer entries are single BarButtonItem fields.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_BanquesModifier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_BanquesSupprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_BanquesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_BanquesImprimer As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_BanquesAide As DevExpress.XtraBars.BarButtonItem
#End Region
#Region "DECLARE - SDD B2B - Groupe de bénéficiaires"
    'GroupesDeBeneficiaires
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesGestionGroupe As DevExpress.XtraBars.BarSubItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesNouveauGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesModifierLeGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesSupprimerLeGroupe As DevExpress.XtraBars.BarButtonItem

    ''' <summary>
    ''' Three separate add commands are declared here as independent buttons, each raising its own
    ''' ItemClick.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesAjouterAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesAjouterUnBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesAjouterLesBeneficiaireAuGroupe As DevExpress.XtraBars.BarButtonItem

    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesModifierLeDestinataireDuGoupe As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesSupprimerLeDestinataireDuGroupe As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' MiseAJourMontants and Echeancier are plain BarButtonItem fields, so any update work starts
    ''' from their ItemClick handlers rather than from a checked state.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesMiseAJourMontants As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesEcheancier As DevExpress.XtraBars.BarButtonItem
    Friend WithEvents bsiBarreDOutilSDD_B2B_GroupesDeDestinatairesApercuAvantImpression As DevExpress.XtraBars.BarButtonItem
    ''' <summary>
    ''' Like the other Tout items, this BarCheckItem keeps its Checked value between clicks until
    ''' code or the user changes it.
    ''' </summary>
    Friend WithEvents bbiBarreDOutilSDD_B2B_GroupesDeDestinatairesApercuAvantImpressionTout As DevExpress.XtraBars.BarCheckItem

#End Region

End Module
