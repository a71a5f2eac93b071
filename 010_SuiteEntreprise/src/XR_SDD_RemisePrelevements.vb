' Declares the designer half of a DevExpress XtraReport, with its bands, labels, cross-band boxes,
' page info and page-break control, and releases the designer's component container on disposal.
' Every control is a Friend WithEvents field, so handlers elsewhere in the class can attach with
' Handles clauses, and other classes in the assembly can set label text directly. Two private
' fields, a DataView and a DataRow array, have no initializer and stay Nothing until the report's
' own logic assigns them.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports System.Drawing.Color
Imports DevExpress.XtraReports.UI
Imports System.Drawing.Printing
Imports System.ComponentModel
Imports ClassImpression

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SDD_RemisePrelevements
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on the explicit Dispose path, where disposing is True. On
        ' the finalizer path managed objects must not be touched. The Nothing test covers a report
        ' whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the report's own resources are freed even when the
        ' container branch is skipped.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapport
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls by name. Friend widens access to the
    ''' whole assembly but not beyond it.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMotif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBICDeLaBanque As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Most labels come in pairs, a caption label and a matching _Value label, such as lblRemettant
    ''' and lblRemettant_Value.
    ''' </summary>
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblRemettant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblRemettant_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblContact_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelContact As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblTelContact_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFax As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblFax_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSiret As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblSiret_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUltimate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblUltimate_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBanque_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBANSociete As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBANSociete_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDeviseDuCompte As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDeviseDuCompte_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDomiciliation_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceRemise_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateDExecution As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateDExecution_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreDEuroprelevementsSEPA As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblNombreDEuroprelevementsSEPA_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantDeLaRemiseEUR_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontantDeLaRemiseEUR As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text16 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents Text11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderDomiciliation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' These group header bands stack above the detail data. The order in which they print follows
    ''' their group level, not the order of these declarations.
    ''' </summary>
    Friend WithEvents GroupHeaderUltimate As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSiret As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderFax As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTel As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRemettant As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderEnTete As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' An XRCrossBandBox draws one frame whose top and bottom can sit in different bands. This lets
    ''' a border enclose controls spread over several bands.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    ''' <summary>
    ''' A DetailReportBand repeats its DetailBand once for each row of its own data member. A page
    ''' break placed in DetailSautDePage would therefore fire once per row.
    ''' </summary>
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    ''' <summary>
    ''' DetailOperation prints once for each row bound to DetailReportOperation, independently of
    ''' the row count of the main Detail band.
    ''' </summary>
    Friend WithEvents DetailReportOperation As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailOperation As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderICS As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblICS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblICS_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblReferenceMandat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateSignature As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateSignature_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceMandat_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCodeDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCreancierFinal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEnteteEtat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEtat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblegende As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic. Until it is assigned, any member access on
    ''' this view throws a NullReferenceException.
    ''' </summary>
    Dim viewDataView As DataView

    ''' <summary>
    ''' Reading Length or indexing this array before it is assigned throws, so code that reads it
    ''' must run after it has been filled.
    ''' </summary>
    Private tabDataRowEnTraitement As DataRow()
End Class
