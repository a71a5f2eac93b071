' Declares, as members of the partial module Details, the DevExpress controls for the
' Frame3VirEnAttente frame: a layout control with a root group and two subgroups, labels, layout
' items, filler space, a splitter and a panel. Because module members are shared, one set of these
' controls exists for the whole program, and every method of Details works on the same instances.
' No value is assigned here, so each field is Nothing until some code creates it. WithEvents lets
' methods attach to their events through Handles clauses.
Partial Module Details

#Region "Déclaration des controls"
    ''' <summary>
    ''' A layout control positions its contents through LayoutControlItem entries rather than fixed
    ''' coordinates.
    ''' </summary>
    Friend WithEvents lcFrame3VirEnAttente As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lcgFrame3VirEnAttente As DevExpress.XtraLayout.LayoutControlGroup
    ''' <summary>
    ''' Each label has a matching lci field with the same suffix, which suggests one layout item per
    ''' label, though the pairing itself is not set here.
    ''' </summary>
    Friend WithEvents lblFrame3VirEnAttenteReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteLibelle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteExecutionPrevisionnelle As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteCpVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteRIB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEnAttenteCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lciFrame3VirEnAttenteCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteRIB As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Empty space items are layout fillers that hold no control.
    ''' </summary>
    Friend WithEvents esiFrame3VirEnAttente3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEnAttenteAdresse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteCpVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteMontant As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' A splitter item lets the user resize the layout items on either side of it.
    ''' </summary>
    Friend WithEvents siFrame3VirEnAttente1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3VirEnAttente2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3VirEnAttenteEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteExecutionPrevisionnelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteLibelle As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEnAttenteReference As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' These two groups sit below the root group.
    ''' </summary>
    Friend WithEvents lcgFrame3VirEnAttenteDetailDuVirement As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lcgFrame3VirEnAttenteDetailDuBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirEnAttente1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcFrame3VirEnAttente As DevExpress.XtraEditors.PanelControl
#End Region

End Module
