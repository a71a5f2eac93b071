Partial Class FormParametrage
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cboTriBordereauxOrdre2 As ControlUtil.ComboAlphaNum
    Friend WithEvents gbxIntegrationRemise As DevExpress.XtraEditors.PanelControl
    Friend WithEvents radIntegRemiseManuelle As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radIntegRemiseAuto As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radIntegRemiseInactive As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents chkIntegRemiseInconnu As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents Label19 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label18 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDelaiRappelPrelAuto As ControlUtil.TextboxNum
    Friend WithEvents GroupBox13 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkGenererRemisePourAcceptation As DevExpress.XtraEditors.CheckEdit

End Class
