Partial Module Details
    Friend WithEvents lciFrame3VirEuroBanquesNom As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3VirEuroBanquesNom As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcFrame3VirEuroBanques As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3VirEuroBanquesAdresse3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBanquesAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBanquesAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBanquesCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3VirEuroBanquesCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3VirEuroBanques As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3VirEuroBanques1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3VirEuroBanques2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3VirEuroBanquesDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3VirEuroBanquesAdresse1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBanquesAdresse2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBanquesAdresse3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBanquesCodeBic As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3VirEuroBanquesCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3VirEuroBanques As DevExpress.XtraEditors.PanelControl
End Module
