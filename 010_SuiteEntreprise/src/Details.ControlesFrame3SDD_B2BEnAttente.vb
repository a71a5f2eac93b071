' Holds the controls for a two-page tab control, one page for the pending SDD_B2B item
' (EuroPrel_B2B) and one for its Dest. They are declared in a partial part of the Details module.
' Each page pairs a LayoutControl with read-only LabelControl fields, wrapped in LayoutControlItem
' cells, grouped by LayoutControlGroup objects and padded with EmptySpaceItem fillers. The fields
' are Friend members of a Module, so one shared set of controls serves the whole program, and each
' field stays Nothing until a control is assigned to it.
Imports DevExpress.XtraEditors
Imports System.Windows.Forms
Imports DevExpress.XtraGrid
Imports System.Net.Mail
Imports DevExpress.XtraReports.UI
Imports DevExpress.XtraTab
Imports DevExpress.XtraLayout
Imports DevExpress.XtraNavBar
Imports DevExpress.XtraEditors.Controls
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.Utils
Imports ComponentFactory
Imports ClassImpression
Partial Module Details
    ''' <summary>
    ''' Declared WithEvents, like every field here, so any procedure of the Details module can
    ''' attach to its events with a Handles clause on the field name.
    ''' </summary>
    Friend WithEvents xtcFrame3SDD_B2BEnAttente As XtraTabControl
    ''' <summary>
    ''' The first page hosts the amount, equivalent, planned execution, reference, country code,
    ''' economic code and reason values.
    ''' </summary>
    Friend WithEvents xtpFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B As XtraTabPage
    ''' <summary>
    ''' A LayoutControl arranges its child controls through LayoutControlItem cells, so the label
    ''' fields below only appear on screen once wrapped in one of the lci items.
    ''' </summary>
    Friend WithEvents lcFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B As LayoutControl
    ''' <summary>
    ''' A MemoEdit rather than a label, so a long reason can span several lines and be scrolled.
    ''' </summary>
    Friend WithEvents meFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif As MemoEdit
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant As LabelControl
    ''' <summary>
    ''' Root group of the first page's layout; the Detail group and the esi fillers are the items
    ''' nested inside it.
    ''' </summary>
    Friend WithEvents lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B As LayoutControlGroup
    ''' <summary>
    ''' EmptySpaceItem entries hold no control and only reserve space, which keeps the labelled
    ''' cells aligned when the layout is resized.
    ''' </summary>
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B4 As EmptySpaceItem
    Friend WithEvents lcgFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BDetail As LayoutControlGroup
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B3 As EmptySpaceItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodeEco As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BCodePays As LayoutControlItem
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B2 As EmptySpaceItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BReference As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BExecutionPrev As LayoutControlItem
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailEuroPrel_B2B1 As EmptySpaceItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BEquivalent As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMontant As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailEuroPrel_B2BMotif As LayoutControlItem
    ''' <summary>
    ''' The second page repeats the same LayoutControl pattern for the Dest data: bank,
    ''' identification, address, email and reference labels.
    ''' </summary>
    Friend WithEvents xtpFrame3SDD_B2BEnAttenteDetailDest As XtraTabPage
    Friend WithEvents lcFrame3SDD_B2BEnAttenteDetailDest As LayoutControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestCodePays As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestBIC As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestNomBanque As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestReference As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestEmail As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest2 As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestAdresseDest1 As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestIBAN As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestCompteBancaire As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestNomdEST As LabelControl
    Friend WithEvents lblFrame3SDD_B2BEnAttenteDetailDestCodeDest As LabelControl
    ''' <summary>
    ''' Root group of the Dest page, holding the bank detail group, the Dest detail group, the
    ''' fillers and the splitter.
    ''' </summary>
    Friend WithEvents lcgFrame3SDD_B2BEnAttenteDetailDest As LayoutControlGroup
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailDest4 As EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag the boundary between neighbouring layout items at runtime.
    ''' </summary>
    Friend WithEvents siFrame3SDD_B2BEnAttente1 As SplitterItem
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailDest5 As EmptySpaceItem
    ''' <summary>
    ''' Groups the bank name, BIC and country code cells together.
    ''' </summary>
    Friend WithEvents lcgFrame3SDD_B2BEnAttenteDetailDestDetailBanque As LayoutControlGroup
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestNomBanque As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestBIC As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestCodePays As LayoutControlItem
    ''' <summary>
    ''' Groups the code, name, bank account, IBAN, address lines, email, reference and BDF country
    ''' code cells.
    ''' </summary>
    Friend WithEvents lcgFrame3SDD_B2BEnAttenteDetailDestDetailDest As LayoutControlGroup
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestCodeDest As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestNomBenef As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestCompteBancaire As LayoutControlItem
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailDest1 As EmptySpaceItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestIBAN As LayoutControlItem
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailDest2 As EmptySpaceItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef1 As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestAdresseBenef2 As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestEmail As LayoutControlItem
    Friend WithEvents esiFrame3SDD_B2BEnAttenteDetailDest3 As EmptySpaceItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestReference As LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BEnAttenteDetailDestCodePaysBDF As LayoutControlItem
    ''' <summary>
    ''' A PanelControl declared alongside the tab control as a further container of this frame.
    ''' </summary>
    Friend WithEvents pcFrame3SDD_B2BEnAttente As PanelControl
End Module
