' Holds the designer-side half of a DevExpress XtraReport partial class. It declares the report's
' band fields: a detail band, several group header bands, a group footer, page header and footer,
' two nested detail report bands and two cross-band boxes. It also declares the label fields
' placed on those bands, mostly in pairs where one name carries a _Value suffix. Dispose releases
' the designer container before the base report cleans up. Four class-level data fields (a
' DataView, two DataTables and a DataRow array) carry data that the rest of the class shares
' across methods.
Imports DevExpress.XtraReports.UI
Imports ClassImpression

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SDD_BordereauRemise
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Component overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is released only on explicit disposal (disposing True), because during
        ' finalization its managed components may already have been collected. components stays
        ' Nothing when no designer component was added, hence the null check.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, whether or not the container was released, so the
        ' XtraReport always frees its bands and its own resources. Moving it inside the If would
        ' skip it during finalization.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Component Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any handler declared with Handles on one of these fields attach to whatever
    ''' object the field holds. Reassigning a field detaches the handlers from the old control and
    ''' attaches them to the new one.
    ''' </summary>
    Friend WithEvents Detail As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents lblDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMotif As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblMontant As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblIBAN As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReference As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblBICDeLaBanque As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeader1 As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' The caption and value labels are declared side by side, so a caption and its _Value partner
    ''' can be located and moved together when the layout changes.
    ''' </summary>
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
    ''' <summary>
    ''' In XtraReports each GroupHeaderBand prints whenever its group fields change value, and its
    ''' Level sets the nesting order among the headers. Reordering or removing one of these bands
    ''' therefore changes where the rows break.
    ''' </summary>
    Friend WithEvents GroupHeaderDomiciliation As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupFooter As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents PageHeader As DevExpress.XtraReports.UI.PageHeaderBand
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents PageFooter As DevExpress.XtraReports.UI.PageFooterBand
    Friend WithEvents Text31 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrPageInfo1 As DevExpress.XtraReports.UI.XRPageInfo
    Friend WithEvents lblDate As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents GroupHeaderUltimate As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSiret As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderFax As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderTel As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderContact As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderRemettant As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderEnTete As DevExpress.XtraReports.UI.GroupHeaderBand
    ''' <summary>
    ''' An XRCrossBandBox draws one frame from a start band to an end band. Deleting either of those
    ''' bands breaks the box.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    ''' <summary>
    ''' A DetailReportBand is a nested report that loops over its own data member independently of
    ''' the main Detail band. Each one needs its own DetailBand, which is why DetailSautDePage and
    ''' DetailOperation are declared after their parents.
    ''' </summary>
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents DetailReportOperation As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailOperation As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderICS As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents lblICS As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblICS_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceMandat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateSignature As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblReferenceMandat_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDateSignature_Value As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblCodeDestinataire As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblDEST_CODE As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblCreancierFinal As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblHeaderEtat As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents lblEtat As DevExpress.XtraReports.UI.XRLabel

    ' Permet de savoir quand on force le saut de page

    Dim dvDetail As System.Data.DataView


    ''' <summary>
    ''' Dim at class level makes these Private fields. DataTable is written unqualified, and this
    ''' file imports no System.Data namespace, so it resolves only through a project-level import.
    ''' </summary>
    Dim dtEnTete As DataTable
    Dim dtDetail As DataTable

    ''' <summary>
    ''' The array stays Nothing until it is assigned, so reading its Length or indexing it before
    ''' then throws a NullReferenceException.
    ''' </summary>
    Dim tabDataRowEnTraitement() As DataRow
End Class
