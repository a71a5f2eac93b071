' Declares, as Friend WithEvents fields of the Details module, the DevExpress controls of a tab
' control with two pages: one showing a transfer's details and one showing a beneficiary and its
' bank. Each page pairs a LayoutControl with a root LayoutControlGroup. Values are shown in
' LabelControls plus one MemoEdit, and each of these has a LayoutControlItem that carries its name
' suffix. EmptySpaceItems pad the layout and a SplitterItem divides the beneficiary page. Since
' module members are shared, there is one set of these controls for the whole assembly, and each
' field is Nothing until assigned. Because of WithEvents, assigning a new control to a field moves
' any Handles-bound handlers onto that instance.
Partial Module Details
    ''' <summary>
    ''' Tab control at the top of this tree; both XtraTabPage fields below carry its name prefix,
    ''' one for the transfer view and one for the beneficiary view.
    ''' </summary>
    Friend WithEvents xtcFrame3MT101GroupeDeBenef As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpFrame3MT101GroupeDeBenefDetailVirement As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A LayoutControl places its controls only through the LayoutControlItems in its group tree,
    ''' so a label added to this page needs its own LayoutControlItem to get a position.
    ''' </summary>
    Friend WithEvents lcFrame3MT101GroupeDeBenefDetailVirement As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailVirementIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailVirementCompteBancaire As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Only editor on the transfer page: a MemoEdit is a multi-line text box the user can edit,
    ''' unlike the read-only LabelControls around it, so WithEvents handlers on it can react to user
    ''' input.
    ''' </summary>
    Friend WithEvents meFrame3MT101GroupeDeBenefDetailVirementMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailVirementCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailVirementReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailVirementEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailVirementMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Root group of the transfer page's layout; the Detail group declared two lines below is a
    ''' separate, nested group holding the field items.
    ''' </summary>
    Friend WithEvents lcgFrame3MT101GroupeDeBenefDetailVirement As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' EmptySpaceItems hold no control and only reserve layout space; their numeric suffixes (2 to
    ''' 4 here) only tell them apart.
    ''' </summary>
    Friend WithEvents esiFrame3MT101GroupeDeBenefDetailVirement4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3MT101GroupeDeBenefDetailVirementDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3MT101GroupeDeBenefDetailVirement3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Each lci field follows the suffix of the control it positions, so
    ''' lciFrame3MT101GroupeDeBenefDetailVirementCodePays goes with
    ''' lblFrame3MT101GroupeDeBenefDetailVirementCodePays.
    ''' </summary>
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailVirementCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101GroupeDeBenefDetailVirement2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailVirementEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailVirementMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailVirementMotif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailVirementReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailVirementCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailVirementIBAN As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Second page, laid out with the same pattern: its own LayoutControl and root group, then
    ''' nested groups of label items.
    ''' </summary>
    Friend WithEvents xtpFrame3MT101GroupeDeBenefDetailBenef As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcFrame3MT101GroupeDeBenefDetailBenef As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Read-only LabelControls for the beneficiary page; the Banque-suffixed ones belong with the
    ''' bank group's items, the rest with the beneficiary group's items.
    ''' </summary>
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefIdentenfiantNational As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101GroupeDeBenefDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3MT101GroupeDeBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3MT101GroupeDeBenefDetailBenef4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag to resize the layout items next to it at runtime.
    ''' </summary>
    Friend WithEvents siFrame3MT101GroupeDeBenef1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3MT101GroupeDeBenefDetailBenef5 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Nested group for the bank fields: the name, three address lines, BIC and country code.
    ''' </summary>
    Friend WithEvents lcgFrame3MT101GroupeDeBenefDetailBenefDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefAdresseBanque3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefCodePays As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Nested group for the beneficiary's own fields, from code and name through address lines,
    ''' telephone, national identifier, BDF country code and email.
    ''' </summary>
    Friend WithEvents lcgFrame3MT101GroupeDeBenefDetailBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101GroupeDeBenefDetailBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefAdresseBenef3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101GroupeDeBenefDetailBenef3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefIdentifiantNational As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101GroupeDeBenefDetailBenefEmail As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Plain PanelControl container; unlike the other controls here, it is neither a tab, a layout
    ''' item nor a label or editor.
    ''' </summary>
    Friend WithEvents pcFrame3MT101GroupeDeBenef As DevExpress.XtraEditors.PanelControl
End Module
