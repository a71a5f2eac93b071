Partial Class FormBeneficiaireCTGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnNouveauCompte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNouveauBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlAutresGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAutresGroupes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSeparComptesGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSeparBenefCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnMontrerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents lblIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdentification As ControlUtil.TextboxAlphaNum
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
    Friend WithEvents lblIban1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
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
