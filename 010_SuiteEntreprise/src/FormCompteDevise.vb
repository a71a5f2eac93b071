' Declares the fields of a partial form class derived from DevExpress XtraForm. These are
' DevExpress tab pages, panels, labels, check boxes, lookup and button controls, plus ControlUtil
' text boxes and combos, together with three private state fields. Because every control field is
' declared WithEvents, methods of the class can attach to their events through Handles clauses. No
' code here creates the controls or reads the fields.
Imports ControlUtil
Imports System.IO.IsolatedStorage
Imports DevExpress.Utils.Frames

Partial Public Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    ''' <summary>
    ''' A class-level Dim is Private by default, and this string stays Nothing until it is assigned.
    ''' </summary>
    Dim strBbanIbanCreation As String
    ''' <summary>
    ''' As class fields, both Boolean flags start as False.
    ''' </summary>
    Dim blnActiverEventCboLeave As Boolean
    Dim blnActiverEventCboSelectChanged As Boolean

    ''' <summary>
    ''' Friend makes these controls reachable from any code in the same assembly. WithEvents lets
    ''' Handles clauses bind to their events, and assigning a new control to one of these fields
    ''' moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents TabSEPA As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelControl1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ChkSCT As DevExpress.XtraEditors.CheckEdit
    ''' <summary>
    ''' The SEPA text fields use ControlUtil.TextboxAlphaNum instead of a DevExpress TextEdit.
    ''' </summary>
    Friend WithEvents txtSCT As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl6 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControlEuroPrelevements As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkSDD As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSDD As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl5 As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' LookUpEditSociete is a DevExpress LookUpEdit, unlike the ControlUtil.ComboAlphaNum combos
    ''' declared further down.
    ''' </summary>
    Friend WithEvents LookUpEditSociete As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents btnNouvelleSociete As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblIntituleSociete As DevExpress.XtraEditors.LabelControl
    Friend WithEvents tabSEPAMailRubis As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents LabelControl7 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents chkSMR As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSEPAmailICQX As ControlUtil.TextboxAlphaNum
    Friend WithEvents chkSDD_B2B As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtSDDB2B As ControlUtil.TextboxAlphaNum
    Friend WithEvents LabelControl8 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelControl3 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents LabelControl9 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The four text boxes that follow are ControlUtil.TextboxUtil, a different ControlUtil type
    ''' from the TextboxAlphaNum boxes used elsewhere.
    ''' </summary>
    Friend WithEvents pnlQXBAN As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtQXBANIdentifiantInterneBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANBIC As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANCle As ControlUtil.TextboxUtil
    Friend WithEvents txtQXBANQX As ControlUtil.TextboxUtil
    Friend WithEvents radLibreDebiter As DevExpress.XtraEditors.CheckEdit

    ''' <summary>
    ''' This field is Private and typed as the IContainer interface, so any container implementation
    ''' can be stored in it. It is the only non-WithEvents object field.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    Friend WithEvents LabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlCompteDebiter As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlCompteFrais As DevExpress.XtraEditors.PanelControl
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
    ''' <summary>
    ''' Despite its Tab prefix, this field is the XtraTabControl itself. TabSEPA, tabSEPAMailRubis,
    ''' TabInternational and TabMT101 are its XtraTabPage fields.
    ''' </summary>
    Friend WithEvents TabApplicationsRattachees As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents TabInternational As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents TabMT101 As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents PanelInfos As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxCompteBancaire As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIntitule As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblIntitule As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtBIC As ControlUtil.TextboxAlphaNum
    Friend WithEvents cbosBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents lblAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblPays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    ''' <summary>
    ''' radBBAN and radIBAN are CheckEdit controls despite the rad prefix, the same type as the
    ''' check boxes above.
    ''' </summary>
    Friend WithEvents radBBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radIBAN As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboDevise As ControlUtil.ComboAlphaNum
    Friend WithEvents lblDevise2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    ''' <summary>
    ''' gbxCompteFrais is a GroupControl, while gbxCompteBancaire and gbxBanque are PanelControl.
    ''' </summary>
    Friend WithEvents gbxCompteFrais As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label10 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label11 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label12 As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' cbosCompteFrais shares the ComboAlphaNum type of cbosBanque, cboDevise and the two country
    ''' combos.
    ''' </summary>
    Friend WithEvents cbosCompteFrais As ControlUtil.ComboAlphaNum
End Class
