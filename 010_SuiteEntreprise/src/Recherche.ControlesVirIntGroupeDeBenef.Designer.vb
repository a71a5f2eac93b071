Partial Module Recherche
    Friend WithEvents lcselectionVirIntGroupeDeBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents teselectionVirIntGroupeDeBenefBanqueMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirIntGroupeDeBenefBanqueMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbselectionVirIntGroupeDeBenefBoutonActiver As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents teselectionVirIntGroupeDeBenefCodeBenefMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirIntGroupeDeBenefCodeBenefMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirIntGroupeDeBenefNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirIntGroupeDeBenefNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents cboselectionVirIntGroupeDeBenefSelectionnezUnGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionVirIntGroupeDeBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirIntGroupeDeBenefSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirIntGroupeDeBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionVirIntGroupeDeBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionVirIntGroupeDeBenefRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirIntGroupeDeBenefCodeBenefMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntGroupeDeBenefCodeBenefMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntGroupeDeBenefBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntGroupeDeBenefNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntGroupeDeBenefNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntGroupeDeBenefBanqueMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirIntGroupeDeBenefBanqueMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionVirIntGroupeDeBenef As DevExpress.XtraEditors.PanelControl
End Module
