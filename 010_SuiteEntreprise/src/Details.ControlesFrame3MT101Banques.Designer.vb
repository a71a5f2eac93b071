Partial Module Details
    Friend WithEvents lciFrame3MT101BanquesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3MT101BanquesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3MT101Banques As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lvlFrame3MT101BanquesAdresse3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lvlFrame3MT101BanquesAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BanquesAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BanquesCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3MT101BanquesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3MT101Banques As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3MT101Banques1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3MT101Banques2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3MT101BanquesDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101BanquesAdresse1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lvlFrame3MT101BanquesAdresse1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BanquesAdresse3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BanquesCodeBic As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101BanquesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3MT101Banques As DevExpress.XtraEditors.PanelControl
End Module
