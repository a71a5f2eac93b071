Partial Module Details
#Region " Code généré par le Concepteur de composants "

    Friend WithEvents lcFrame3SocieteSociete As DevExpress.XtraLayout.LayoutControl
    Friend WithEvents lblFrame3SocieteSocieteRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SocieteSociete As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SocieteSocieteRaisonSociale As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lblFrame3SocieteSocieteEmailContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteSocieteFaxContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteSocieteTelContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteSocieteNomContact As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteSocieteNumSiret As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteSocieteCPVille As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteSocieteComplement As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SocieteSocieteAdresse As DevExpress.XtraEditors.LabelControl
    Friend WithEvents esiFrame3SocieteSociete2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents esiFrame3SocieteSociete1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SocieteSocieteContact As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SocieteSocieteEmailContact As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteSocieteFaxContact As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteSocieteTelContact As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteSocieteNomContact As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SocieteSocieteDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SocieteSocieteNumSiret As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteSocieteCPVille As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteSocieteComplement As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SocieteSocieteAdresse As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3SocieteSociete As DevExpress.XtraEditors.PanelControl
#End Region
End Module
