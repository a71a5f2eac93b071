Partial Class FormBeneficiaire
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtnumRib4 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib2 As ControlUtil.TextboxNum
    Friend WithEvents txtnumRib1 As ControlUtil.TextboxNum
    Friend WithEvents txtRib3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblRIB As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtVille As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtAdresse2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumCodePostal As ControlUtil.TextboxNum
    Friend WithEvents lblCodePostal As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtnumTelephone As ControlUtil.TextboxNum
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCompte As ControlUtil.ComboAlphaNum
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxCompte As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNouveauCompte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnSupprimerCompte As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSupprimerBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnAssocier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDissocier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMontrerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMasquerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGridGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cboVilles As ControlUtil.ComboAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
End Class
