' Declares the editors, labels, panels and buttons of a DevExpress XtraForm, together with a few
' private strings, a string array and a component container. Every control is a Friend WithEvents
' field, so code in the same assembly can reach it and Handles clauses can bind to its events.
' Those bindings follow the field if it is reassigned to another control. The controls come from
' DevExpress, from the imported ControlUtil namespace and, in one case, from the Krypton toolkit.
' No field is given a value here, so every reference, string and array starts as Nothing until it
' is assigned.
Imports DevExpress.XtraEditors
Imports System.Data.OleDb
Imports ControlUtil
Imports DevExpress.XtraGrid.Columns
Imports System.ComponentModel

Partial Public Class FormCompte
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents pnlCompteDebiter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlCompteFrais As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' An XtraScrollableControl shows scroll bars when its child controls extend past its client
    ''' area, which keeps a tall layout usable in a small window.
    ''' </summary>
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl

    ' Créancier SEPA
    Friend WithEvents txtSDD As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSDD As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNouvelleSociete As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Being WithEvents, this field detaches its handlers from the old LookUpEdit and attaches them
    ''' to the new one whenever it is assigned.
    ''' </summary>
    Friend WithEvents LookUpEditSociete As DevExpress.XtraEditors.LookUpEdit

    ' Contient la liste des valeurs des controles du Form à 
    ' l'instant de son initialisation
    Private strTabDonneesInitialesForm() As String

    ''' <summary>
    ''' These four strings, like strICSSuggere and strNNESuggere below, are String fields with no
    ''' initializer, so they hold Nothing rather than an empty string until assigned; code that
    ''' reads them must allow for Nothing.
    ''' </summary>
    Private strBbanIbanCreation As String
    Private strBicCreation As String
    Private strIntituleCreation As String
    Private strModuleConcerneCreation As String

    ''' <summary>
    ''' Field declaration order has no runtime effect, so these private strings can sit between
    ''' control fields without changing layout or behaviour.
    ''' </summary>
    Private strICSSuggere As String
    Friend WithEvents txtNomBanque As DevExpress.XtraEditors.TextEdit
    Friend WithEvents chkSDD_B2B As DevExpress.XtraEditors.CheckEdit
    Private strNNESuggere As String

    Friend WithEvents TabPageSMR As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSMR As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSEPAmailICQX As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSDDB2B As ControlUtil.TextboxAlphaNum
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' pnlQXBAN groups four ControlUtil.TextboxUtil fields, the same type used for the IBAN and
    ''' BBAN boxes, rather than the TextboxAlphaNum type used for most other inputs.
    ''' </summary>
    Friend WithEvents pnlQXBAN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtQXBANIdentifiantInterneBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANCle As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANQX As ControlUtil.TextboxUtil
    Friend WithEvents btPersonnalisation As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' Despite its prefix, this is a CheckEdit, like radIBANDebiter and radBBANDebiter.
    ''' </summary>
    Friend WithEvents radLibreDebiter As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' Private and typed only as IContainer, this field is Nothing until assigned, so calling
    ''' Dispose on it without a Nothing check would throw a NullReferenceException.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Two controls cover the same "DateAcc" name: this ControlUtil.DateEditSuite and txtDateAcc, a
    ''' plain DevExpress TextEdit.
    ''' </summary>
    Friend WithEvents dtpDateAcc As ControlUtil.DateEditSuite
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxCompteBancaire As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIntitule As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblIntitule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAgence As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRib As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAgence As ControlUtil.TextboxAlphaNum
    Friend WithEvents gbxBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblSiege As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxApplications As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkPortefeuille As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkVirements As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkPrelevements As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkReleve As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblNumEmetteur1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumEmetteur2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblNumEmetteur3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtPortefeuille As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtVirements As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtPrelevements As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblNomFichier As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtNomFichier As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' txtnumRib1 and txtnumRib2, like txtRib3, are TextboxAlphaNum, while txtnumRib4 and txtnumFax
    ''' are TextboxNum, so the parts of this group are not all the same control type.
    ''' </summary>
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumFax As ControlUtil.TextboxNum
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkVirEur As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVirEur As ControlUtil.TextboxAlphaNum
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnListeBanquesDebiter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosBanqueDebiter As ControlUtil.ComboAlphaNum
    Friend WithEvents Label13 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlIbanDebiter As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' The ten IBAN boxes are declared from 10 down to 1. Declaration order does not affect where
    ''' they appear, which is set by each control's own layout properties.
    ''' </summary>
    Friend WithEvents txtIbanDebiter10 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanDebiter1 As ControlUtil.TextboxUtil
    ''' <summary>
    ''' pnlBbanConnuDebiter groups four BBAN boxes, and pnlBbanInconnuDebiter holds only
    ''' txtBbanDebiter0. Which box lives in which panel is decided by the panels' Controls
    ''' collections, not by the order of these fields.
    ''' </summary>
    Friend WithEvents pnlBbanConnuDebiter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBbanDebiter4 As ControlUtil.TextboxUtil
    Friend WithEvents txtBbanDebiter3 As ControlUtil.TextboxUtil
    Friend WithEvents txtBbanDebiter2 As ControlUtil.TextboxUtil
    Friend WithEvents txtBbanDebiter1 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanInconnuDebiter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBbanDebiter0 As ControlUtil.TextboxUtil
    Friend WithEvents cboCodePaysDebiter As ControlUtil.ComboAlphaNum
    Friend WithEvents Label14 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label15 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboDeviseDebiter As ControlUtil.ComboAlphaNum
    ''' <summary>
    ''' These two CheckEdits act as mutually exclusive choices only if their properties set them up
    ''' that way; the field type alone does not enforce it.
    ''' </summary>
    Friend WithEvents radIBANDebiter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBBANDebiter As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' This is the only field whose type comes from the Krypton toolkit rather than DevExpress or
    ''' ControlUtil.
    ''' </summary>
    Friend WithEvents cboTypeRemiseSwift As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents txtSwift As ControlUtil.TextboxAlphaNum
    Friend WithEvents BoutonTooltip2 As ControlUtil.BoutonTooltip
    Friend WithEvents chkAncNorme2 As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkSCT As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label17 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSCT As ControlUtil.TextboxAlphaNum
    Friend WithEvents chkAcc As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents lblDateAcc As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlDateExecution As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtDateAcc As DevExpress.XtraEditors.TextEdit
    Friend WithEvents pnlNonDispo As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label16 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A single DevExpress ToolTipController can supply tooltips to many controls at once, so this
    ''' one field can serve the whole form.
    ''' </summary>
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
