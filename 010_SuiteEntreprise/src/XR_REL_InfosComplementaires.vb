' Declares the controls of a DevExpress report class built in the report designer: its own detail
' band, several detail report bands that each own a detail band, group header and footer bands,
' text labels and generic controls, plus a private array of data rows. Because every control field
' is declared WithEvents, a method of this class can subscribe to a band's or control's events
' through a Handles clause, and assigning a new object to such a field moves those handlers from
' the old object to the new one.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_InfosComplementaires
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A DetailBand prints once for each row of the data that belongs to the report or detail
    ''' report band containing it.
    ''' </summary>
    Friend WithEvents DetailCODE_OPERATION41_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' A DetailReportBand is a nested report level with its own data source or data member; it
    ''' prints its own DetailBand once per row of that data, repeated inside each row of the
    ''' enclosing level.
    ''' </summary>
    Friend WithEvents DetailReportCODE_OPERATION_CB_CODE_ENREGISTREMENT33 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION_CB_CODE_ENREGISTREMENT33 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION60_CODE_OPERATION61_CODE_OPERATION20_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION88_CODE_OPERATION21_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41_CODE_ENREGISTREMENT34 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION60_CODE_OPERATION81_CODE_OPERATION80_CODE_OPERATION21_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION61_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_ As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailCODE_OPERATION88_CODE_ENREGISTREMENT34_blnEquivalentTrue_ECR_MONNAIE_EUR_ As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport18 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail19 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport19 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail20 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport20 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail21 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' A GroupFooterBand prints after the last row of each group formed at its level, so values
    ''' shown there come after that group's rows.
    ''' </summary>
    Friend WithEvents GroupFooterCODE_OPERATION60_CODE_OPERATION23_CODE_OPERATION63_CODE_OPERATION83_CODE_OPERATION41 As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' A GroupHeaderBand prints before the first row of each group, and its group fields decide
    ''' where one group ends and the next begins.
    ''' </summary>
    Friend WithEvents GroupHeaderCODE_OPERATION_60 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderCODE_OPERATION61 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderCODE_OPERATION_CB As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooterCODE_ENREGISTREMENT36 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterCODE_OPERATIONCB_CODE_ENREGISTREMENT35 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooter6 As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents GroupFooterCB33 As DevExpress.XtraReports.UI.GroupFooterBand
    ''' <summary>
    ''' An XRLabel shows either fixed text or a value taken from its data bindings or expression
    ''' when the band it sits in prints.
    ''' </summary>
    Friend WithEvents lblMontantCommCreditCB33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantTotalCB33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantDebitCB33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantCreditCB33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantCommDebitCB33 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' XRControl is the base type of report controls, so code using these fields sees only the
    ''' members common to all control kinds.
    ''' </summary>
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl3 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl4 As DevExpress.XtraReports.UI.XRControl

    ''' <summary>
    ''' An array declared without bounds is Nothing until assigned, so reading its Length or
    ''' elements before then throws a NullReferenceException; Private keeps it visible only inside
    ''' this class, including its other partial declarations.
    ''' </summary>
    Private viewDataView() As System.Data.DataRow

End Class
