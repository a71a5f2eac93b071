Partial Class FormPrepRemiseDebitDirect
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents lblUltimateCreditorAdresse2 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateCreditorAdresse1 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents lblUltimateCreditorPays As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cboUltimateCreditorCodePays As ControlUtil.ComboAlphaNum
    Friend WithEvents lblUltimateCreditorIdentification As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtUltimateCreditorIdentification As ControlUtil.TextboxAlphaNum
    Friend WithEvents btnSupprimerUltimateCreditorDEST As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnNouveauUltimateCreditorDEST As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents lblUltimateCreditorRaisonSociale As DevExpress.XtraEditors.LabelControl
    Friend WithEvents cbosCodeUltimateCreditorDEST As ControlUtil.ComboAlphaNum
    Friend WithEvents gbxUltimateCreditor As DevExpress.XtraEditors.PanelControl
    Friend WithEvents btnMontrerUltimate As DevExpress.XtraEditors.SimpleButton
    Friend WithEvents btnMasquerUltimate As DevExpress.XtraEditors.SimpleButton
End Class
