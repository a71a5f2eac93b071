' Declares, as shared module fields, the DevExpress controls of a tabbed detail display: a tab
' control with two pages, layout controls, read-only labels, one multi-line memo editor and a
' panel. A Module has no instances, so exactly one set of these controls exists for the whole
' application, and every member of Details sees the same references. Each field is declared
' WithEvents, so handlers written with Handles clauses elsewhere in the module attach to whatever
' object the field currently holds. Nothing here creates the controls: each field stays Nothing
' until other code assigns it, and any use before then raises a NullReferenceException.
Partial Module Details
    ''' <summary>
    ''' Assigning a new object to a WithEvents field detaches its Handles-clause handlers from the
    ''' old control and attaches them to the new one, so replacing a control keeps its event wiring.
    ''' </summary>
    Friend WithEvents xctFrame3SDD_B2BGroupeDeDest As DevExpress.XtraTab.XtraTabControl
    ''' <summary>
    ''' A tab page is shown only after it has been added to the tab control's TabPages collection;
    ''' declaring it here does not add it.
    ''' </summary>
    Friend WithEvents xtpFrame3SDD_B2BGroupeDeDestDetailDestinataire As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A LayoutControl sizes and positions child controls only through the LayoutControlItems in
    ''' its group tree; a child that no item wraps is not arranged by it.
    ''' </summary>
    Friend WithEvents lcFrame3SDD_B2BGroupeDeDestDetailDest As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' LabelControl is a display control, not an editor, so these labels show values set through
    ''' their Text property and take no user input.
    ''' </summary>
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestNomDest As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailDestCodeDest As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Layout groups hold items and nested groups; the group used as a layout control's Root bounds
    ''' everything placed inside it.
    ''' </summary>
    Friend WithEvents lcgFrame3SDD_B2BGroupeDeDestDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Empty space items fill free cells so that neighbouring items keep their size when the layout
    ''' stretches.
    ''' </summary>
    Friend WithEvents esiFrame3SDD_B2BGroupeDeDestDetailDest4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailDest As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each LayoutControlItem wraps exactly one control and supplies its caption and its position
    ''' in the group.
    ''' </summary>
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestCodeDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestNomDest As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestAdresseDest2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SDD_B2BGroupeDeDestDetailDestDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailDestCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents xtpFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2B As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents esiFrame3SDD_B2BGroupeDeDestDetailDest1 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Splitter items let the user drag at run time to resize the layout items on either side of
    ''' them.
    ''' </summary>
    Friend WithEvents siFrame3SDD_B2BGroupeDeDest1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents lcFrame3SDD_B2BGroupeDeDestDestinataire As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' This MemoEdit is the only editor among these fields and holds multi-line text. Unlike the
    ''' labels, it can accept typed input unless it is made read-only.
    ''' </summary>
    Friend WithEvents meFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' Group declared for the second layout control; which items it contains depends on the code
    ''' that builds the layout tree.
    ''' </summary>
    Friend WithEvents lcgFrame3SDD_B2BGroupeDeDestDestinataire As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SDD_B2BGroupeDeDestDetailDest5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BMotif As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Second splitter. Like the first, it resizes only the items adjacent to it inside its own
    ''' layout control.
    ''' </summary>
    Friend WithEvents siFrame3SDD_B2BGroupeDeDest2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SDD_B2BGroupeDeDestDetailDest6 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BAutomatisation As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDateDernierEuroPrel_B2B As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BNBEuroPrel_B2B As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BEuroPrel_B2BPermanent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BDatePremierPrel As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SDD_B2BGroupeDeDestDetailEuroPrel_B2BPeriodicite As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' PanelControl is a container, so any controls placed in it move and hide together with it.
    ''' </summary>
    Friend WithEvents pcFrame3SDD_B2BGroupeDeDest As DevExpress.XtraEditors.PanelControl
End Module
