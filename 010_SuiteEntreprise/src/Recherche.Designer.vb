Partial Module Recherche
    Friend WithEvents lcselectionVirementGroupeDeBenef As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents teselectionVirementGroupeDeBenefCodeBeneficiaireMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirementGroupeDeBenefCodeBeneficiaireMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirementGroupeDeBenefNomMax As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionVirementGroupeDeBenefNomMin As ControlUtil.TextboxAlphaNum
    Friend WithEvents lcgselectionVirementGroupeDeBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirementGroupeDeBenefSelectionnezUnGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionVirementGroupeDeBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionVirementGroupeDeBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgselectionVirementGroupeDeBenefRechercherVosBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionVirementGroupeDeBenefCodeBeneficiaireMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirementGroupeDeBenefCodeBeneficiaireMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirementGroupeDeBenefBoutonActiver As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirementGroupeDeBenefNomMax As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionVirementGroupeDeBenefNomMin As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcselectionVirementGroupeDeBenef As DevExpress.XtraEditors.PanelControl
End Module
