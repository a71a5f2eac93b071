' Declares the designer-side half of a DevExpress report class: the bands, tables, labels, page
' breaks and cross-band boxes that make up its layout, plus a few private fields for state. The
' report's bands and controls are registered as fields here, and the components container is
' released when the report is disposed. Because the class is Partial, every field declared here is
' shared with the other parts of the same class.
Imports DevExpress.XtraReports.UI
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_TableauTresoSimple
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The designer container is released only on explicit disposal (disposing is True) and
        ' only if it was ever created, so finalizer-driven calls and reports without a container
        ' skip this step.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs after the container cleanup and on both paths, so the report's own
        ' resources are always handed to XtraReport for release.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Report Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in any part of the class attach to these bands' and controls' events
    ''' with Handles clauses. Friend exposes them to code elsewhere in the assembly. Each field is
    ''' Nothing until it is assigned.
    ''' </summary>
    Friend WithEvents GroupFooterConsoTotal As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents DetailReportB As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail_ As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReport2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailB As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportA As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailA As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail1 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport5 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReport9 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents Detail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents GroupHeaderConsoTotal As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReportIntervalEntreDeuxGroupes As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailIntervalEntreDeuxGroupes As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl10 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupHeaderFinDetails As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents GroupHeaderSautDePage As DevExpress.XtraReports.UI.GroupHeaderBand
    Friend WithEvents DetailReport As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    ''' <summary>
    ''' These page-break controls force a new printed page wherever they are placed in a band.
    ''' </summary>
    Friend WithEvents XrPageBreak2 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents lblTitre As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable3 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow3 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell3 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrTable4 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow4 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell4 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel

    ''' <summary>
    ''' Private state shared by all parts of the class. The string and the DataView are Nothing
    ''' until assigned, and both dates hold the default Date value until set.
    ''' </summary>
    Private strGroupDeCompte As String
    Private viewDataView As DataView
    Private _dtDateDebut As Date
    Private _dtDateFin As Date
End Class
