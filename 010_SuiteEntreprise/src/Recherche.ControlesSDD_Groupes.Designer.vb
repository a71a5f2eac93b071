Partial Module Recherche
    Friend WithEvents SDDGroupesLabelControl3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SDDGroupesLabelControl2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboselectionEuroPrelEuroPrelGroupesGroupe As ComponentFactory.Krypton.Toolkit.KryptonComboBox
    Friend WithEvents lueselectionEuroPrelEuroPrelGroupesICS As DevExpress.XtraEditors.LookUpEdit
    Friend WithEvents SDDGCGroupControl1 As DevExpress.XtraEditors.GroupControl
    Friend WithEvents SDD_Groupes_btnReinitialiser As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SDD_Groupes_txtReinitialiser As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SDDGroupesLabelControl4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents SDDGroupesLabelControl1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents teselectionEuroPrelEuroPrelGroupesMotif As ControlUtil.TextboxAlphaNum
    Friend WithEvents teselectionEuroPrelEuroPrelGroupesReference As ControlUtil.TextboxAlphaNum
    Friend WithEvents sbselectionEuroPrelEuroPrelGroupesBouttonAppliquer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents SDD_Groupes_btnAppliquer As DevExpress.XtraEditors.SimpleButton
End Module
