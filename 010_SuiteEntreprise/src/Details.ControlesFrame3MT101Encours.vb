' Declares the DevExpress tab, layout, label and memo controls for a tabbed detail view, as
' module-level WithEvents fields. One page is named for Virement and the other for Benef. Because
' a Module's members are shared, only one set of these controls exists, and every part of Details
' works with the same instances. Each field holds Nothing until it is assigned. WithEvents makes
' any Handles clause on a field follow whichever control is assigned to it. The lci layout items
' match the lbl labels by name suffix, while the empty space and splitter items only shape the
' arrangement.
Partial Module Details

#Region "Declaration des variables"
#Region "Virement"
    ''' <summary>
    ''' The two XtraTabPage fields, xtpFrame3MT101EncoursDetailVirement and
    ''' xtpFrame3MT101EncoursDetailBenef, are the only tab pages this file declares.
    ''' </summary>
    Friend WithEvents xtcFrame3MT101Encours As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpFrame3MT101EncoursDetailVirement As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Each page has its own LayoutControl, so the Virement and Benef layouts are sized and
    ''' arranged independently.
    ''' </summary>
    Friend WithEvents lcFrame3MT101EncoursDetailVirement As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3MT101EncoursDetailVirementGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailVirementExecutionPrev As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This is the only editor in the file. Every other value holder is a LabelControl, which shows
    ''' text the user cannot type into, while a MemoEdit holds multi-line text.
    ''' </summary>
    Friend WithEvents meFrame3MT101EncoursDetailVirementMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3MT101EncoursDetailVirementCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailVirementReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailVirementEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailVirementMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A declaration fixes only the type; which group or item sits inside
    ''' lcgFrame3MT101EncoursDetailVirement or lcgFrame3MT101EncoursDetailVirementDetail is set when
    ''' the layout is assigned.
    ''' </summary>
    Friend WithEvents lcgFrame3MT101EncoursDetailVirement As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' An EmptySpaceItem hosts no control and only takes up room in a layout. The trailing digits
    ''' tell the items apart and say nothing about their position.
    ''' </summary>
    Friend WithEvents esiFrame3MT101EncoursDetailVirement4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3MT101EncoursDetailVirementDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3MT101EncoursDetailVirement3 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A LayoutControlItem is the wrapper a LayoutControl uses to place one control and show its
    ''' caption. By name each one pairs with the label of the same suffix, for example
    ''' lciFrame3MT101EncoursDetailVirementCodePays with
    ''' lblFrame3MT101EncoursDetailVirementCodePays.
    ''' </summary>
    Friend WithEvents lciFrame3MT101EncoursDetailVirementCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EncoursDetailVirement2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EncoursDetailVirementEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailVirementMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailVirementMotif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailVirementReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailVirementExecutionPrev As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailVirementGroupe As DevExpress.XtraLayout.LayoutControlItem
#End Region
#Region "Detail Beneficiaire"
    Friend WithEvents xtpFrame3MT101EncoursDetailBenef As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcFrame3MT101EncoursDetailBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefAdresseBanque3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefAdresseBanque2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefAdresseBanque1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This label is spelled Identenfiant, while its matching layout item is spelled Identifiant,
    ''' so search for both spellings when renaming.
    ''' </summary>
    Friend WithEvents lblFrame3MT101EncoursDetailBenefIdentenfiantNational As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefAdresseBenef3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The beneficiary page has three groups: this one, plus
    ''' lcgFrame3MT101EncoursDetailBenefDetailBanque and
    ''' lcgFrame3MT101EncoursDetailBenefDetailBenef, named for the bank fields and the beneficiary
    ''' fields.
    ''' </summary>
    Friend WithEvents lcgFrame3MT101EncoursDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3MT101EncoursDetailBenef4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' This is the file's only SplitterItem, which lets the user drag at run time to resize the
    ''' layout items on either side of it.
    ''' </summary>
    Friend WithEvents siFrame3MT101Encours1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3MT101EncoursDetailBenef5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3MT101EncoursDetailBenefDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101EncoursDetailBenefNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefAdresseBanque1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefAdresseBanque2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefAdresseBanque3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3MT101EncoursDetailBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101EncoursDetailBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EncoursDetailBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefAdresseBenef3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EncoursDetailBenef3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefIdentifiantNational As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefEmail As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The IbanBban and CompteBancaire labels and items come at the end of this region rather than
    ''' beside the other Benef labels. Declaration order affects neither layout position nor tab
    ''' order.
    ''' </summary>
    Friend WithEvents lblFrame3MT101EncoursDetailBenefIbanBban As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailBenefCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3MT101EncoursDetailBenefCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailBenefIbanBban As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EncoursDetailBenef6 As DevExpress.XtraLayout.EmptySpaceItem
#End Region
    ''' <summary>
    ''' These seven fields carry Virement names but sit outside the Virement region, just before the
    ''' outer region closes. Region placement only shapes the editor outline and does not decide
    ''' which page shows a control.
    ''' </summary>
    Friend WithEvents esiFrame3MT101EncoursDetailVirement5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lblFrame3MT101EncoursDetailVirementModeReglement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailVirementFrais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EncoursDetailVirementCodeEco As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Like the other items, lciFrame3MT101EncoursDetailVirementCodeEco, Frais and ModeReglement
    ''' pair by name with the three labels declared just above them.
    ''' </summary>
    Friend WithEvents lciFrame3MT101EncoursDetailVirementCodeEco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailVirementFrais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EncoursDetailVirementModeReglement As DevExpress.XtraLayout.LayoutControlItem

#End Region

End Module
