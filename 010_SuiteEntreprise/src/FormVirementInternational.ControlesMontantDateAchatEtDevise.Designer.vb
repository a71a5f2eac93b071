Partial Class FormVirementInternational
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents cboOption3 As ControlUtil.ComboAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents txtMontant As ControlUtil.TextboxMontantEq
    Friend WithEvents btnListeBanques As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents pnlGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlDateAchat As DevExpress.XtraEditors.PanelControl
    Friend WithEvents chkDeviseCompteDebiter As DevExpress.XtraEditors.CheckEdit
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
