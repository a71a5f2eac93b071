Partial Class FormDestinataireSMRGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtIban7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents lblIban1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtGroupe As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblGroupe As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDevise As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblMontant As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblReference As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtReferenceGroupe As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMontant As ControlUtil.TextboxMontant
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
