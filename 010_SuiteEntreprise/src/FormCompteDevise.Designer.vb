Partial Class FormCompteDevise
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents radIBANFrais As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radBBANFrais As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtnumFax As ControlUtil.TextboxNum
    Friend WithEvents lblFax As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlBbanInconnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBbanConnu As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBban1 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtBban4 As ControlUtil.TextboxUtil
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban10 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanInconnuFrais As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBbanFrais0 As ControlUtil.TextboxUtil
    Friend WithEvents pnlBbanConnuFrais As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtBbanFrais4 As ControlUtil.TextboxUtil
    Friend WithEvents txtBbanFrais3 As ControlUtil.TextboxUtil
    Friend WithEvents txtBbanFrais2 As ControlUtil.TextboxUtil
    Friend WithEvents txtBbanFrais1 As ControlUtil.TextboxUtil
    Friend WithEvents pnlIbanFrais As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIbanFrais10 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIbanFrais1 As ControlUtil.TextboxUtil
    Friend WithEvents cboCodesPaysFrais As ControlUtil.ComboAlphaNum
    Friend WithEvents txtBban0 As ControlUtil.TextboxUtil
    Friend WithEvents cboDeviseFrais As ControlUtil.ComboAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
End Class
