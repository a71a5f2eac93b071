' Declares the module-level DevExpress control fields for the "Frame3 SEPA Groupe de
' Bénéficiaires" region of the partial Details module. There is one tab control field and two tab
' page fields, and each tab page field comes with its own layout control, layout groups, layout
' items, empty space items and text labels. Nothing here creates or assigns these fields, so each
' one stays Nothing until it is set, and any code that reads a label's text or rearranges the
' layout must run after that assignment. Because module members are shared, there is one instance
' of each field for the whole program, reachable from every part of the Details module.
Imports DevExpress.XtraEditors

Partial Module Details

#Region "Frame3 SEPA Groupe de Bénéficiaires"

    ''' <summary>
    ''' WithEvents lets event handlers bind to these fields through Handles clauses. Assigning a new
    ''' object to one of these fields moves those handlers from the old object to the new one, and
    ''' assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents xtcFrame3VirEuroGroupeDeBenef As DevExpress.XtraTab.XtraTabControl
    Friend WithEvents xtpFrame3VirEuroGroupeDeBenefDetailVirement As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcFrame3VirEuroGroupeDeBenefDetailVirement As DevExpress.XtraLayout.LayoutControl
    ''' <summary>
    ''' Of all the controls declared here, only this one is a MemoEdit, a multi-line text editor.
    ''' Every other content field is a LabelControl, which displays text without letting the user
    ''' edit it.
    ''' </summary>
    Friend WithEvents meFrame3VirEuroGroupeDeBenefDetailVirementMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailVirementCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailVirementReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailVirementEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailVirementMontant As DevExpress.XtraEditors.LabelControl
    ''' <summary>
    ''' In the DevExpress layout library, a LayoutControlGroup contains layout items and other
    ''' groups, while each LayoutControlItem wraps one control and positions it inside its
    ''' LayoutControl. A label is therefore placed through a layout item rather than directly on the
    ''' tab page.
    ''' </summary>
    Friend WithEvents lcgFrame3VirEuroGroupeDeBenefDetailVirement As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' EmptySpaceItem holds no control and only takes up room in the layout. The numeric suffixes 2
    ''' to 4 only keep the field names distinct.
    ''' </summary>
    Friend WithEvents esiFrame3VirEuroGroupeDeBenefDetailVirement4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3VirEuroGroupeDeBenefDetailVirementDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirEuroGroupeDeBenefDetailVirement3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailVirementCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroGroupeDeBenefDetailVirement2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailVirementReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailVirementEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailVirementMontant As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailVirementMotif As DevExpress.XtraLayout.LayoutControlItem

    ''' <summary>
    ''' This second tab page repeats the pattern of the first: a LayoutControl, a set of
    ''' LabelControl fields and a matching set of LayoutControlItem fields whose names share the
    ''' same ending.
    ''' </summary>
    Friend WithEvents xtpFrame3VirEuroGroupeDeBenefDetailBenef As DevExpress.XtraTab.XtraTabPage
    Friend WithEvents lcFrame3VirEuroGroupeDeBenefDetailBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefIdentenfiantNational As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3VirEuroGroupeDeBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirEuroGroupeDeBenefDetailBenef4 As DevExpress.XtraLayout.EmptySpaceItem
    ''' <summary>
    ''' SplitterItem is the only splitter field in this region. At run time it lets the user drag
    ''' the boundary to resize the layout items on either side of it.
    ''' </summary>
    Friend WithEvents siFrame3VirEuroGroupeDeBenef As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3VirEuroGroupeDeBenefDetailBenef5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBanque3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3VirEuroGroupeDeBenefDetailBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroGroupeDeBenefDetailBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefAdresseBenef3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3VirEuroGroupeDeBenefDetailBenef3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefIdentifiantNational As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' LabelControl is written without a namespace here because the Imports at the top of the file
    ''' brings in DevExpress.XtraEditors. It is the same type as the fully qualified LabelControl
    ''' fields above.
    ''' </summary>
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailVirementIBAN As LabelControl
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire As LabelControl
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailVirementCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailVirementIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3VirEuroGroupeDeBenefDetailBenefEmail As LabelControl
    Friend WithEvents lciFrame3VirEuroGroupeDeBenefDetailBenefEmail As DevExpress.XtraLayout.LayoutControlItem

#End Region

End Module
