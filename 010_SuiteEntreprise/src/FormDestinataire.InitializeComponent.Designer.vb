Partial Class FormDestinataire
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtDernierPrel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtnumNbPrel As ControlUtil.TextboxNum
    Friend WithEvents cboVilles As ControlUtil.ComboAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelSeparComptesGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents PanelSeparDestCompte As DevExpress.XtraEditors.PanelControl
End Class
