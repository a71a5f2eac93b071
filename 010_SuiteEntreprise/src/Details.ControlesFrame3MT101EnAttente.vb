' Declares, as shared module-level fields, the DevExpress controls of a tabbed detail view: a tab
' control with a transfer-detail page and a beneficiary page, each hosting a LayoutControl that
' arranges read-only labels and one memo editor through layout items, groups, empty spaces and
' splitters. Because a module's members are shared, only one set of these controls exists for the
' whole application, and any part of the Details module reaches them by name. WithEvents lets
' handlers bind through Handles clauses, and each field stays Nothing until an instance is
' assigned to it.
Partial Module Details

    '  Frame3
    '    -----
    '       MT101EnAttente
    '       -----
    '        DetailVirement
    '        --------------
    Friend WithEvents xtcFrame3MT101EnAttente As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpFrame3MT101EnAttenteDetailVirement As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' Once a label is hosted by a layout item, this layout control decides where it appears and
    ''' how large it is, not the label's own Location and Size, so moving a field on the page means
    ''' changing its lci item.
    ''' </summary>
    Friend WithEvents lcFrame3MT101EnAttenteDetailVirement As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' The six BqeInter labels match by name the six lci...BqeInter items declared with the
    ''' BanqueIntermediaire group; renaming one side needs the same change on the other to keep the
    ''' pairing readable.
    ''' </summary>
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementBICBqeInter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementCodePaysBqeInter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementAD3BqeInter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementAD2BqeInter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementAD1BqeInter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementNomBqeInter As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementReseignementsCompl As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementAchatDevise As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' The motif is the only MemoEdit among these fields, while every other value is a
    ''' LabelControl; a memo can show several lines and scroll, which a single-line label cannot.
    ''' </summary>
    Friend WithEvents meFrame3MT101EnAttenteDetailVirementMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementModeReglement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementFrais As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementCodeEco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementExecutionPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailVirementMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3MT101EnAttenteDetailVirement As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The esi items hold no control and only fill gaps in the layout so neighbouring items keep
    ''' their place; their numeric suffixes are part of the name only.
    ''' </summary>
    Friend WithEvents esiFrame3MT101EnAttenteDetailVirement4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3MT101EnAttenteDetailVirementDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3MT101EnAttenteDetailVirement3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementModeReglement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementFrais As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementCodeEco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EnAttenteDetailVirement2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementExecutionPrev As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EnAttenteDetailVirement1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementMotif As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A SplitterItem lets the user drag at run time to resize the items on either side of it;
    ''' unlike most fields here, this name and siFrame3MT101EnAttente1 carry no DetailVirement or
    ''' DetailBenef part, so the name alone does not tell which page uses them.
    ''' </summary>
    Friend WithEvents siFrame3MT101EnAttente2 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3MT101EnAttenteDetailVirement5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3MT101EnAttenteDetailVirementOption As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementReseignementsCompl As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementAchatDevise As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3MT101EnAttenteDetailVirementBanqueIntermediaire As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementNomBqeInter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementAD1BqeInter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementAD2BqeInter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementAD3BqeInter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementCodePaysBqeInter As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailVirementBICBqeInter As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' The beneficiary page has its own layout control, labels and layout group, so it is arranged
    ''' independently of the transfer page.
    ''' </summary>
    Friend WithEvents xtpFrame3MT101EnAttenteDetailBenef As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcFrame3MT101EnAttenteDetailBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefAdresseBanque3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefAdresseBanque2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefAdresseBanque1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A separate label from lblFrame3MT101EnAttenteDetailBenefCodePays, so the two country codes
    ''' are shown and filled independently.
    ''' </summary>
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefIdentenfiantNational As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefAdresseBenef3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101EnAttenteDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3MT101EnAttenteDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3MT101EnAttenteDetailBenef4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents siFrame3MT101EnAttente1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3MT101EnAttenteDetailBenef5 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' Hiding or collapsing a layout group hides every item it contains at once.
    ''' </summary>
    Friend WithEvents lcgFrame3MT101EnAttenteDetailBenefDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' The item's caption text and the hosted label's text are separate properties, so the caption
    ''' on screen comes from this item while the shown value comes from
    ''' lblFrame3MT101EnAttenteDetailBenefNomBanque.
    ''' </summary>
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefNomBanque As DevExpress.XtraLayout.LayoutControlItem

End Module
