Partial Module Details
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefAdresseBanque1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefAdresseBanque2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefAdresseBanque3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3MT101EnAttenteDetailBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EnAttenteDetailBenef1 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EnAttenteDetailBenef2 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefAdresseBenef3 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefTelephone As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents esiFrame3MT101EnAttenteDetailBenef3 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefIdentifiantNational As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3MT101EnAttenteDetailBenefCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3MT101EnAttente As DevExpress.XtraEditors.PanelControl
End Module
