Partial Class FormDestinataireGroupe
    Inherits DevExpress.XtraEditors.XtraForm


    Friend WithEvents btnMontrerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFormulaire As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxDuree As DevExpress.XtraEditors.GroupControl
    Friend WithEvents radDureeDernierPrel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDureeNbTotalPrel As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents radDureePrelPermanents As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents txtCache As ControlUtil.TextboxNum
    Friend WithEvents lblDatePremierPrel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblDernierPrel As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label9 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents btnEcheancier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtnumPeriodicite As ControlUtil.TextboxNum
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtDernierPrel As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents txtnumNbPrel As ControlUtil.TextboxNum
    Friend WithEvents lblAutresGroupes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlAutresGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGridGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboVilles As ControlUtil.ComboAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents PanelSeparDestCompte As DevExpress.XtraEditors.PanelControl

End Class
