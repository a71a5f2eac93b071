Partial Module Recherche
    Friend WithEvents lcselectionSMRGroupesDeDest As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents teselectionSMRGroupesDeDestBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionSMRGroupesDeDestBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbselectionSMRGroupesDeDestBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionSMRGroupesDeDestCodeDestinataireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionSMRGroupesDeDestCodeDestinataireMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionSMRGroupesDeDestNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionSMRGroupesDeDestNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboselectionSMRGroupesDeDestPourLeGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionSMRGroupesDeDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionSMRGroupesDeDestPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionSMRGroupesDeDest1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionSMRGroupesDeDest2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionSMRGroupesDeDestRechercherVosDest As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionSMRGroupesDeDestCodeDestinataireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMRGroupesDeDestCodeDestinataireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMRGroupesDeDestBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMRGroupesDeDestNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMRGroupesDeDestNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMRGroupesDeDestBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionSMRGroupesDeDestBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionSMRGroupesDeDest As DevExpress.XtraEditors.PanelControl
End Module
