' Declares the module-level controls for a selection panel: a DevExpress layout control with its
' groups, items, labels and spacers, two ControlUtil.TextboxAlphaNum boxes, a Krypton combo box,
' two buttons and a panel. Because module members are shared, each field holds one instance for
' the whole program and stays Nothing until other code assigns it. WithEvents makes handlers
' declared with Handles on these fields attach to whatever control is assigned.
Partial Module Recherche

    Friend WithEvents lcselectionEuroVirEuroVirGroupes As DevExpress.XtraLayout.LayoutControl

    Friend WithEvents teselectionEuroVirEuroVirGroupesMotif As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbselectionEuroVirEuroVirGroupesBouttonAppliquer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionEuroVirEuroVirGroupesReference As ControlUtil.TextboxAlphaNum
    ''' <summary>
    ''' This combo box comes from the Krypton toolkit rather than DevExpress, so its events and
    ''' properties follow that toolkit's API.
    ''' </summary>
    Friend WithEvents cboselectionEuroVirEuroVirGroupesGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionEuroVirEuroVirGroupes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroVirEuroVirGroupesSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Empty-space items only pad the layout and carry no control.
    ''' </summary>
    Friend WithEvents esiselectionEuroVirEuroVirGroupes1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroVirEuroVirGroupes3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionEuroVirEuroVirGroupesRubriquesCommunes As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroVirEuroVirGroupesBoutonAppliquer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirEuroVirGroupesReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirEuroVirGroupesMotif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionEuroVirEuroVirGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents EmptySpaceItem1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents SCTGroupes_btnReinitialiser As DevExpress.XtraEditors.SimpleButton
    ''' <summary>
    ''' A SimpleLabelItem shows text inside the layout without hosting any editor.
    ''' </summary>
    Friend WithEvents SCTGroupes_txtReinitialiser As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem1 As DevExpress.XtraLayout.SimpleLabelItem
    Friend WithEvents SimpleLabelItem2 As DevExpress.XtraLayout.SimpleLabelItem
End Module
