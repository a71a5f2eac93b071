Partial Class FormConversionSE2005
    Inherits DevExpress.XtraEditors.XtraForm

    Friend WithEvents txtVIRINT_DOM_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_DOM_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_SOC_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_SOC_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtVIRINT_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl44 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl45 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents gcSCT As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl57 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSCT_UD2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_UD1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl55 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSCT_UC2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_UC1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl46 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSCT_BANQUE2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_BANQUE1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents LabelControl47 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl48 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl49 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl50 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl51 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl52 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtSCT_REPERE_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_REPERE_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_VIREMENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_VIREMENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_REMISE_VIREMENT2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_REMISE_VIREMENT1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_DOM_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_DOM_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_SOC_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_SOC_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_BENEF2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtSCT_BENEF1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcReleveLCR As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl53 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents LabelControl54 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtRELLCR_ECR2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRELLCR_ECR1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRELLCR_REL2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtRELLCR_REL1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents gcTurboRating As DevExpress.XtraEditors.GroupControl
    Friend WithEvents LabelControl56 As DevExpress.XtraEditors.LabelControl
    Friend WithEvents txtTURBORATING2 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents txtTURBORATING1 As DevExpress.XtraEditors.TextEdit
    Friend WithEvents btnRapport As DevExpress.XtraEditors.SimpleButton

    Friend WithEvents bgwConversion As System.ComponentModel.BackgroundWorker
    Friend WithEvents bgwEditionRapport As System.ComponentModel.BackgroundWorker
    Friend WithEvents Root As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents LayoutControlGroup2 As DevExpress.XtraLayout.LayoutControlGroup
    Friend WithEvents XtraScrollableControl1 As DevExpress.XtraEditors.XtraScrollableControl
End Class
