' Declares the designer-held state of a DevExpress XtraReport: a component container that Dispose
' releases, several detail report bands and detail bands, header and other XRControls, a page
' break, and two tables with one row and one cell each. Three data fields (a DataTable, a DataRow
' array and a DataView) hold instance state for the report's other code.
Imports System.ComponentModel
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraReports.UI
Imports System.Runtime.InteropServices
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_REL_FichierDeReleve
    Inherits DevExpress.XtraReports.UI.XtraReport

    'XtraReport remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose (disposing is True), not during
        ' finalization, and only when it was actually created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs last and for both values of disposing, so the XtraReport frees its
        ' own bands and controls after the designer components.
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur de Rapport
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers for these bands and controls attach through Handles clauses.
    ''' </summary>
    Friend WithEvents DetailReportTotal2 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTotal2 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSolde As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSolde As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents DetailReportSoldeEquivalent As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSoldeEquivalent As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents xrcEnTete1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents xrcEnTete2 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl7 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl8 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl9 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl1 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReportSautDePage As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailSautDePage As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrPageBreak1 As DevExpress.XtraReports.UI.XRPageBreak
    Friend WithEvents XrTable1 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow1 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell1 As DevExpress.XtraReports.UI.XRTableCell
    Friend WithEvents XrTable2 As DevExpress.XtraReports.UI.XRTable
    Friend WithEvents XrTableRow2 As DevExpress.XtraReports.UI.XRTableRow
    Friend WithEvents XrTableCell2 As DevExpress.XtraReports.UI.XRTableCell

    ''' <summary>
    ''' Dim inside a class makes these fields Private; nothing here assigns them, so each stays
    ''' Nothing until other code sets it.
    ''' </summary>
    Dim dTable As DataTable                                                                     ' DataTable qui est retourné par la requete

    ''' <summary>
    ''' An unassigned array is Nothing rather than empty, so reads before assignment must check for
    ''' Nothing.
    ''' </summary>
    Dim dRowsFichierDeReleve() As DataRow                                                       ' Totalite des enregistrements.
    Dim viewDataViewOpe As DataView                                                             ' Totalite des enregistrements.

End Class
