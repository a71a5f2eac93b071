Partial Class FormBeneficiaireInternationalGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNouveauCompte As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxBanque As DevExpress.XtraEditors.GroupControl

    Friend WithEvents pnlBanque As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodeBic As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresseBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblPaysBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePaysBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents txtAdresseBanque1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresseBanque3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtCodeBic As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnMontrerBanque As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauBanque As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosBanque As ControlUtil.ComboAlphaNum
    Friend WithEvents lblNomBanque As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl

    Friend WithEvents txtnumTelephone As ControlUtil.TextboxNum
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnNouveauBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents gbxMotifRegl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents txtMotif4 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGridGroupe As DevExpress.XtraEditors.PanelControl

    Friend WithEvents pnlAutresGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblAutresGroupes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnMontrerDetail As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum

    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents pnlBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSeparComptesGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSeparBenefCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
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
End Class
