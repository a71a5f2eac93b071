' Declares, as Friend WithEvents fields of the Recherche module, the controls of one selection
' panel: a DevExpress layout control with its groups, items and empty spaces, a panel control, six
' alphanumeric text boxes in Min/Max pairs, a Krypton combo box and a button. Because the fields
' are WithEvents, any procedure of the module can handle their events with a Handles clause.
' Assigning a new instance to a field moves those handlers to it. No control is created here, so
' each field stays Nothing until assigned.
Partial Module Recherche
    Friend WithEvents lcselectionEuroVirGroupesDeBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents teselectionEuroVirGroupesDeBenefBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroVirGroupesDeBenefBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbselectionEuroVirGroupesDeBenefBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionEuroVirGroupesDeBenefCodeBeneficiaireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroVirGroupesDeBenefCodeBeneficiaireMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroVirGroupesDeBenefNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroVirGroupesDeBenefNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboselectionEuroVirGroupesDeBenefPourLeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    ''' <summary>
    ''' A LayoutControlGroup holds layout items, so these groups and the items below form the
    ''' DevExpress layout tree.
    ''' </summary>
    Friend WithEvents lcgselectionEuroVirGroupesDeBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroVirGroupesDeBenefPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    ''' <summary>
    ''' Empty space items fill blank cells of the layout and host no control.
    ''' </summary>
    Friend WithEvents esiselectionEuroVirGroupesDeBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroVirGroupesDeBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionEuroVirGroupesDeBenefRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirGroupesDeBenefCodeBeneficiaireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirGroupesDeBenefBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirGroupesDeBenefNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirGroupesDeBenefNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirGroupesDeBenefBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionEuroVirGroupesDeBenefBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionEuroVirGroupesDeBenef As DevExpress.XtraEditors.PanelControl
End Module
