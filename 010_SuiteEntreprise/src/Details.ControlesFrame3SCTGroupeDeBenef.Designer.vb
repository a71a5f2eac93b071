Imports DevExpress.XtraLayout

Partial Friend Module Details

    Friend WithEvents lcFrame3SCTGroupeDeBenefDetailBenef As LayoutControl
    Friend WithEvents meFrame3SCTGroupeDeBenefDetailEurovirMotif As DevExpress.XtraEditors.MemoEdit
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailEurovirReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailEurovirIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailEurovirEquivalent As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailEurovirMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefEmail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefBIC As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefNomBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblFrame3SCTGroupeDeBenefDetailBenefCodeBenef As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lcgFrame3SCTGroupeDeBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents esiFrame3SCTGroupeDeBenefDetailBenef4 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents siFrame3SCTGroupeDeBenef1 As DevExpress.XtraLayout.SplitterItem
    Friend WithEvents esiFrame3SCTGroupeDeBenefDetailBenef5 As DevExpress.XtraLayout.EmptySpaceItem
    Friend WithEvents lcgFrame3SCTGroupeDeBenefDetailBenefDetailBenef As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefCodeBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefNomBenef As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef1 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefAdresseBenef2 As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefCodePaysBDF As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefEmail As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SCTGroupeDeBenefDetailBenefDetailBanque As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefNomBanque As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefBIC As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailBenefCodePays As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lcgFrame3SCTGroupeDeBenefDetailEurovirDetail As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailEurovirReference As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailEurovirIBAN As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailEurovirCompteBancaire As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailEurovirEquivalent As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailEurovirMontat As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents lciFrame3SCTGroupeDeBenefDetailEurovirMotif As DevExpress.XtraLayout.LayoutControlItem
    Friend WithEvents pcFrame3SCTGroupeDeBenef As DevExpress.XtraEditors.PanelControl
End Module
