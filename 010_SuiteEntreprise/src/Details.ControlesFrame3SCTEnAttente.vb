' Declares, as module-level fields, the DevExpress controls for a tab control with two tab pages,
' each holding a layout control built from groups, control items, empty-space items and display
' controls, plus one panel control. Because they sit in a Module, the fields are shared, so the
' whole program sees a single set of these controls, and Friend keeps them visible only inside
' this assembly. WithEvents lets methods in the module attach to the controls' events with Handles
' clauses; assigning a new instance to a field moves those handlers from the old control to the
' new one. These declarations create no control, so each field holds Nothing until it is assigned,
' and reading a member through it before then raises a NullReferenceException.
Partial Module Details


    ''' <summary>
    ''' An XtraTabControl shows one XtraTabPage at a time, and each of the two page fields below can
    ''' hold one such page.
    ''' </summary>
    Friend WithEvents xtcFrame3SCTEnAttente As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpFrame3SCTEnAttenteDetailVirement As DevExpress.XtraTab.XtraTabPage
    ''' <summary>
    ''' A LayoutControl positions its child controls through LayoutControlItem entries, and an item
    ''' has no effect on the layout until it is placed in a LayoutControlGroup.
    ''' </summary>
    Friend WithEvents lcFrame3SCTEnAttenteDetailVirement As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' MemoEdit is the only editor type declared here; every other display field is a LabelControl,
    ''' which shows text that the user cannot edit.
    ''' </summary>
    Friend WithEvents meFrame3SCTEnAttenteDetailVirementMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3SCTEnAttenteDetailVirementCodeEco As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailVirementCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailVirementReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailVirementExecutionPrev As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailVirementEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailVirementMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' A LayoutControlGroup is a container of layout items, and here it can also contain the nested
    ''' group declared two lines below.
    ''' </summary>
    Friend WithEvents lcgFrame3SCTEnAttenteDetailVirement As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' An EmptySpaceItem reserves space in a layout without hosting a control, and the numeric
    ''' suffixes on these fields only tell the instances apart.
    ''' </summary>
    Friend WithEvents esiFrame3SCTEnAttenteDetailVirement4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SCTEnAttenteDetailVirementDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SCTEnAttenteDetailVirement3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailVirementCodeEco As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailVirementCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SCTEnAttenteDetailVirement2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailVirementReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailVirementExecutionPrev As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SCTEnAttenteDetailVirement1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailVirementEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailVirementMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailVirementMotif As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' This second tab page is declared with its own layout control, labels, groups and items,
    ''' mirroring the first page's structure.
    ''' </summary>
    Friend WithEvents xtpFrame3SCTEnAttenteDetailBenef As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcFrame3SCTEnAttenteDetailBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTEnAttenteDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SCTEnAttenteDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SCTEnAttenteDetailBenef4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' A SplitterItem lets the user drag to resize the layout items on either side of it while the
    ''' program runs. This is the only splitter declared in the file.
    ''' </summary>
    Friend WithEvents siFrame3SCTEnAttenteDetailBenef1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SCTEnAttenteDetailBenef5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SCTEnAttenteDetailBenefDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SCTEnAttenteDetailBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SCTEnAttenteDetailBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SCTEnAttenteDetailBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3SCTEnAttenteDetailBenef3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTEnAttenteDetailBenefCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A PanelControl is a bordered container for other controls, and it is the one field here that
    ''' is neither part of a tab page's layout nor a tab element.
    ''' </summary>
    Friend WithEvents pcFrame3SCTEnAttente As DevExpress.XtraEditors.PanelControl
End Module
