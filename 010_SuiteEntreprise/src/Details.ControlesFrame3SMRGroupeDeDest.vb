' Declares, as shared fields of the Details module, the DevExpress controls for a tab control with
' two pages: one lays out the Dest detail labels in bank and destination groups, the other the SMR
' detail labels, a memo and an automation group. Every field is Friend WithEvents, so any code in
' the assembly can reach them and handlers tied to them by Handles clauses follow whatever
' instance is assigned. Because a module has one set of shared fields, the whole application has
' one copy of these controls. Each field stays Nothing until some code creates and assigns the
' control.
Imports System.Data.OleDb
Imports DevExpress.XtraEditors
Imports DevExpress.XtraEditors.Repository
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraTab
Imports DevExpress.XtraGrid
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid
Imports DevExpress.XtraLayout
Imports DevExpress.XtraCharts

Partial Module Details

#Region "Déclarations Variables général"

    ''' <summary>
    ''' Top-level tab control that holds the two tab pages declared below; the layout controls must
    ''' be placed in its pages to be shown.
    ''' </summary>
    Friend WithEvents xctFrame3SMRGroupeDeDest As DevExpress.XtraTab.XtraTabControl

    ''' <summary>
    ''' Page for the destination details; it hosts lcFrame3SMRGroupeDeDestDetailDest.
    ''' </summary>
    Friend WithEvents xtpFrame3SMRGroupeDeDestDetailDestinataire As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Layout control that owns the Dest labels below; each label is shown only once a
    ''' LayoutControlItem in its group hosts it.
    ''' </summary>
    Friend WithEvents lcFrame3SMRGroupeDeDestDetailDest As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' LabelControl fields only display text and take no input, so this page shows data without
    ''' letting the user edit it.
    ''' </summary>
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestAdresseDest2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestAdresseDest1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestNomDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailDestCodeDest As DevExpress.XtraEditors.LabelControl

    ''' <summary>
    ''' Root group of the Dest layout; the nested groups, empty-space items and splitter hang from
    ''' it.
    ''' </summary>
    Friend WithEvents lcgFrame3SMRGroupeDeDestDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SMRGroupeDeDestDetailDest4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Groups the code, name, two address lines, BDF country code and email items.
    ''' </summary>
    Friend WithEvents lcgFrame3SMRGroupeDeDestDetailDestDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestNomDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestAdresseDest1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestAdresseDest2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestEmail As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Separate group for the bank name, BIC and country code items, keeping bank data apart from
    ''' the destination data.
    ''' </summary>
    Friend WithEvents lcgFrame3SMRGroupeDeDestDetailDestDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailDestCodePays As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Second page, for the SMR details; it hosts lcFrame3SMRGroupeDeDestDestinataire.
    ''' </summary>
    Friend WithEvents xtpFrame3SMRGroupeDeDestDetailSMR As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents esiFrame3SMRGroupeDeDestDetailDest1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag to resize the layout items on either side of it.
    ''' </summary>
    Friend WithEvents siFrame3SMRGroupeDeDest1 As DevExpress.XtraLayout.SplitterItem
    ''' <summary>
    ''' Layout control for the SMR page, despite its name; it owns the SMR labels, the memo and
    ''' pcFrame3SMRGroupeDeDest.
    ''' </summary>
    Friend WithEvents lcFrame3SMRGroupeDeDestDestinataire As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRPeriodicite As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Only the Motif field uses a MemoEdit, the one multi-line editor on this page; every other
    ''' SMR value is a LabelControl.
    ''' </summary>
    Friend WithEvents meFrame3SMRGroupeDeDestDetailSMRMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRQXBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SMRGroupeDeDestDetailSMRMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Root group of the SMR layout, holding the detail and automation groups, the second splitter
    ''' and the empty-space items.
    ''' </summary>
    Friend WithEvents lcgFrame3SMRGroupeDeDestDestinataire As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SMRGroupeDeDestDetailDest5 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Groups reference, IBAN, bank account, the item named Equivalent, amount and motif.
    ''' </summary>
    Friend WithEvents lcgFrame3SMRGroupeDeDestDetailSMRDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMREquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRMotif As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Second SplitterItem, resizing the SMR page sections independently of the Dest page splitter.
    ''' </summary>
    Friend WithEvents siFrame3SMRGroupeDeDest2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SMRGroupeDeDestDetailDest6 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Groups the first and last dates, the count, the permanent flag and the periodicity items.
    ''' </summary>
    Friend WithEvents lcgFrame3SMRGroupeDeDestDetailSMRAutomatisation As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRDateDernierDemandeReglement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRNBDemandeReglement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRDemandeReglementPermanent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRDatePremierDemandeReglement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SMRGroupeDeDestDetailSMRPeriodicite As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Panel placed in the SMR layout through LayoutControlItem1.
    ''' </summary>
    Friend WithEvents pcFrame3SMRGroupeDeDest As DevExpress.XtraEditors.PanelControl
    ''' <summary>
    ''' Generic item name; it is the only item not named with the Frame3SMRGroupeDeDest prefix.
    ''' </summary>
    Friend WithEvents LayoutControlItem1 As DevExpress.XtraLayout.LayoutControlItem

#End Region


End Module
