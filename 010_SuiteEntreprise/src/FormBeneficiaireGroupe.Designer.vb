Partial Class FormBeneficiaireGroupe
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents GridControlAutreGroupe As DevExpress.XtraGrid.GridControl
    Friend WithEvents GridViewAutreGroupe As DevExpress.XtraGrid.Views.Grid.GridView
    Friend WithEvents colAutreBENEF_REPERE As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_MONTANT As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents colAutreBENEF_AUTO As DevExpress.XtraGrid.Columns.GridColumn
    Friend WithEvents lblCode As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblCompte As DevExpress.XtraEditors.LabelControl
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
    Friend WithEvents gbxBenef As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnNouveauBenef As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents cbosCodeBenef As ControlUtil.ComboAlphaNum
    Friend WithEvents Panel1 As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMontrerDetail As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnFormulaire As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnEnrEtNouveau As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblAutresGroupes As DevExpress.XtraEditors.LabelControl
    Friend WithEvents pnlAutresGroupes As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGridGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents pnlGroupe As DevExpress.XtraEditors.PanelControl
    Friend WithEvents cboVilles As ControlUtil.ComboAlphaNum
    Friend WithEvents BoutonTooltip1 As ControlUtil.BoutonTooltip
    Friend WithEvents txtMail As ControlUtil.TextboxAlphaNum
    Friend WithEvents lblMail As DevExpress.XtraEditors.LabelControl
End Class
