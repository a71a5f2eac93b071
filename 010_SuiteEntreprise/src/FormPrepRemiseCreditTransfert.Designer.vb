Partial Class FormPrepRemiseCreditTransfert
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtSociete As DevExpress.XtraEditors.TextEdit
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIban10 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents lblIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelSeparUltimate As System.Windows.Forms.Panel
    Friend WithEvents txtUltimateDebtorAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtUltimateDebtorAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblUltimateDebtorAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateDebtorPays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboUltimateDebtorCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblUltimateDebtorIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUltimateDebtorIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnSupprimerUltimateDebtorBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauUltimateDebtorBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblUltimateDebtorRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCodeUltimateDebtorBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents gbxUltimateDebtor As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMontrerUltimate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMasquerUltimate As DevExpress.XtraEditors.SimpleButton
End Class
