Partial Module Recherche
    Friend WithEvents esiselectionEuroPrel_B2BGenerationAuto1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcselectionEuroPrel_B2BGenerationAuto As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents cboselectionEuroPrel_B2BGenerationAutoGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents cboselectionEuroPrel_B2BGenerationAutoMois As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lcgselectionEuroPrel_B2BGenerationAuto As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciselectionEuroPrel_B2BGenerationAutoPrelevementsAGenerer As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrel_B2BGenerationAuto2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiselectionEuroPrel_B2BGenerationAutoSelectionnezVosCriteres As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciselectionEuroPrel_B2BGenerationAutoPourLeGroupe As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiselectionEuroPrel_B2BGenerationAuto3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents pcselectionEuroPrel_B2BGenerationAuto As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lueselectionEuroPrel_B2BGenerationAutoICS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents lciselectionEuroPrel_B2BGenerationAutoICS As DevExpress.XtraLayout.LayoutControlItem
End Module
