Partial Module Recherche
    Friend WithEvents lcselectionReleveEcritures As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblselectionReleveEcrituresDenierSolde As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ceselectionReleveEcrituresAfficherEcrituresPrevisionnelles As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionReleveEcrituresAfficherEcrituresComplementaires As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ceselectionReleveEcrituresAfficherEcrituresRealisees As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents cboselectionReleveEcrituresCompteBancaire As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionReleveEcrituresSociete As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionReleveEcritures As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionReleveEcrituresSociete As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveEcrituresCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveEcrituresAffichierEcrituresRealisees As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveEcrituresAfficherEcrituresComplementaires As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveEcrituresAfficherEcrituresPrevisionnelles As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciselectionReleveEcrituresDernierSolde As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionReleveEcritures2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionReleveEcritures1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionReleveEcritures As DevExpress.XtraEditors.PanelControl
End Module
