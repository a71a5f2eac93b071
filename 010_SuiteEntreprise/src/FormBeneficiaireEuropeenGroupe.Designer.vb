Partial Class FormBeneficiaireEuropeenGroupe
    Inherits DevExpress.XtraEditors.XtraForm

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
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum

    Friend WithEvents pnlBoutons As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMontrerBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMasquerBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents pnlBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSeparComptesGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSeparBenefCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlIbanBban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblIban1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlIban As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtIban9 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban3 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban4 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban5 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban6 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban7 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban8 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban1 As ControlUtil.TextboxUtil
    Friend WithEvents txtIban2 As ControlUtil.TextboxUtil
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMontrerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
