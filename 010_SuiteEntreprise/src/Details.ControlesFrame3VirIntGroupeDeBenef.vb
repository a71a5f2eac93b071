' Declares, at module level, the DevExpress controls behind a two-page tab control: one page's
' names cover a transfer's IBAN, bank account, reason, country code, reference, equivalent and
' amount, and the other's cover a beneficiary's identity and contact details alongside a bank's
' name, addresses, BIC and country code. Every displayed value is a LabelControl or MemoEdit, each
' paired by name with a LayoutControlItem, and those items are sorted by name into
' LayoutControlGroups under each page's LayoutControl. Because these are Module fields, exactly
' one set exists for the whole program, and any code in the assembly can read or replace them.
' Each field stays Nothing until something assigns it, so touching one earlier throws a
' NullReferenceException.
Imports TurboDLL.Tools
Imports TurboDLL.Languages
Imports TurboDLL.Reports
Imports SuiteEntreprise.Reporting
Imports TurboDLL.XtraReport
Imports DevExpress.XtraPrinting
Imports TurboDLL.SQL
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors
Imports TurboDLL.Constants
Imports DevExpress.XtraLayout.Utils
Imports TurboDLL.DateTimes
Imports Proxyv2
Imports SuiteEntreprise.Agenda
Imports TurboDLL.Document
Imports TurboDLL.Files
Imports DevExpress.XtraLayout
Imports DevExpress.XtraGrid.Columns
Imports System.Drawing.Imaging
Imports SuiteEntreprise.RemiseCheque
Imports TurboDLL.Encodings
Imports ClassImpression.Main
Imports DevExpress.XtraTab

Partial Module Details
    ''' <summary>
    ''' WithEvents lets Handles clauses bind to whichever object is assigned here, and reassigning
    ''' the field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents xtcFrame3VirIntGroupeDeBenef As XtraTabControl
    Friend WithEvents xtpFrame3VirIntGroupeDeBenefDetailVirement As XtraTabPage
    Friend WithEvents lcFrame3VirIntGroupeDeBenefDetailVirement As LayoutControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailVirementIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Unlike every other value field in this file, this one is a MemoEdit, a multi-line editor,
    ''' rather than a LabelControl, so code that treats the transfer fields uniformly as labels must
    ''' handle it separately.
    ''' </summary>
    Friend WithEvents meFrame3VirIntGroupeDeBenefDetailVirementMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailVirementCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailVirementReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailVirementEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailVirementMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' By name, this is the outer group of the transfer page, with the group named
    ''' DetailVirementDetail below nested inside it.
    ''' </summary>
    Friend WithEvents lcgFrame3VirIntGroupeDeBenefDetailVirement As LayoutControlGroup
    ''' <summary>
    ''' Empty space items carry no control and only reserve room in the layout; their numeric
    ''' suffixes tell them apart and give no order.
    ''' </summary>
    Friend WithEvents esiFrame3VirIntGroupeDeBenefDetailVirement4 As EmptySpaceItem
    Friend WithEvents lcgFrame3VirIntGroupeDeBenefDetailVirementDetail As LayoutControlGroup
    Friend WithEvents esiFrame3VirIntGroupeDeBenefDetailVirement3 As EmptySpaceItem
    ''' <summary>
    ''' Each LayoutControlItem wraps exactly one control in a DevExpress layout, so hiding or moving
    ''' a field should go through its item rather than the bare label.
    ''' </summary>
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailVirementCodePays As LayoutControlItem
    Friend WithEvents esiFrame3VirIntGroupeDeBenefDetailVirement2 As EmptySpaceItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailVirementEquivalent As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailVirementMontant As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailVirementMotif As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailVirementReference As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailVirementCompteBancaire As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailVirementIBAN As LayoutControlItem
    ''' <summary>
    ''' Second tab page; its controls repeat the naming pattern of the transfer page, with
    ''' DetailBenef in place of DetailVirement.
    ''' </summary>
    Friend WithEvents xtpFrame3VirIntGroupeDeBenefDetailBenef As XtraTabPage
    Friend WithEvents lcFrame3VirIntGroupeDeBenefDetailBenef As LayoutControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefIdentenfiantNational As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntGroupeDeBenefDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Outer group of the beneficiary page, above the bank and beneficiary subgroups declared
    ''' further down.
    ''' </summary>
    Friend WithEvents lcgFrame3VirIntGroupeDeBenefDetailBenef As LayoutControlGroup
    Friend WithEvents esiFrame3VirIntGroupeDeBenefDetailBenef4 As EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag the boundary between neighbouring layout items at run
    ''' time; it is the only splitter declared in this file.
    ''' </summary>
    Friend WithEvents siFrame3VirIntGroupeDeBenef1 As SplitterItem
    Friend WithEvents esiFrame3VirIntGroupeDeBenefDetailBenef5 As EmptySpaceItem
    ''' <summary>
    ''' By name, this subgroup gathers the bank name, its three address lines, BIC and country code.
    ''' </summary>
    Friend WithEvents lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBanque As LayoutControlGroup
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefNomBanque As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque1 As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque2 As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBanque3 As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefBIC As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefCodePays As LayoutControlItem
    ''' <summary>
    ''' By name, this subgroup gathers the beneficiary code, name, three address lines, telephone,
    ''' national identifier, BDF country code and email.
    ''' </summary>
    Friend WithEvents lcgFrame3VirIntGroupeDeBenefDetailBenefDetailBenef As LayoutControlGroup
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefCodeBenef As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefNomBenef As LayoutControlItem
    Friend WithEvents esiFrame3VirIntGroupeDeBenefDetailBenef1 As EmptySpaceItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef1 As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef2 As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefAdresseBenef3 As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefTelephone As LayoutControlItem
    Friend WithEvents esiFrame3VirIntGroupeDeBenefDetailBenef3 As EmptySpaceItem
    ''' <summary>
    ''' The matching label field is spelled IdentenfiantNational, so a text search for one spelling
    ''' will not find both halves of this pair.
    ''' </summary>
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefIdentifiantNational As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefCodePaysBDF As LayoutControlItem
    Friend WithEvents lciFrame3VirIntGroupeDeBenefDetailBenefEmail As LayoutControlItem
End Module
