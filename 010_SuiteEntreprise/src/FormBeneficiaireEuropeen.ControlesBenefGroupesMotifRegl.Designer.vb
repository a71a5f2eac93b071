Partial Class FormBeneficiaireEuropeen
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRaisonSociale As ControlUtil.TextboxAlphaNum
    Friend WithEvents Button1 As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnSupprimerBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents btnAssocier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnDissocier As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents gbxGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGridGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents lblCodePays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblTelephone As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtnumTelephone As ControlUtil.TextboxNum
    Friend WithEvents lblIBAN As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gbxMotifRegl As DevExpress.XtraEditors.GroupControl
    Friend WithEvents Label1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtMotif4 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif3 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif2 As ControlUtil.TextboxAlphaNum
    Friend WithEvents txtMotif1 As ControlUtil.TextboxAlphaNum
    Friend WithEvents Label2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label3 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Label4 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMasquerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMontrerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnregistrer As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnQuitter As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents PanelSeparComptesGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTipController1 As DevExpress.Utils.ToolTipController
End Class
