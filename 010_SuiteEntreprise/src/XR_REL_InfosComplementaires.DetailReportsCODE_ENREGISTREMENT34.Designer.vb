Partial Public Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    Friend WithEvents GroupHeaderCODE_OPERATION88 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderCODE_OPERATION80 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderCODE_OPERATION81strblnInfosComplTrue As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderCODE_OPERATION81strblnInfosComplFalse As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderCODE_OPERATION81 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderCODE_OPERATION As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents DetailReportCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_ENREGISTREMENT31_RAPPORT_CONFORMITE As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION60_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION60_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION61_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_strblnEquivalentTrue_ECR_MONNAIE_EUR As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplFalse As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION81_CODE_ENREGISTREMENT34_blnInfosComplTrue As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION80_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION80_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION88_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION21_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION21_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION20_CODE_ENREGISTREMENT34_CODE_OPERATION77_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION41_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
End Class
