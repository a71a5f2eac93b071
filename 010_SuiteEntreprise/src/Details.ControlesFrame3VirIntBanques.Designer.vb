Partial Module Details
    Friend WithEvents lciFrame3VirIntBanquesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3VirIntBanquesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3VirIntBanques As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lvlFrame3VirIntBanquesAdresse3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lvlFrame3VirIntBanquesAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntBanquesAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntBanquesCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirIntBanquesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3VirIntBanques As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirIntBanques1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3VirIntBanques2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3VirIntBanquesDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirIntBanquesAdresse1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lvlFrame3VirIntBanquesAdresse1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntBanquesAdresse3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntBanquesCodeBic As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirIntBanquesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3VirIntBanques As DevExpress.XtraEditors.PanelControl
End Module
