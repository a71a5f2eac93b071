Partial Public Class FormPrepRemiseVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents Panel2 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCompte As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
End Class
