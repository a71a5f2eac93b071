' Declares the designer-side members of a DevExpress report: WithEvents control and band fields,
' plus private fields for a DataView, a DataTable, four DataRow arrays and references to detail
' and group-footer bands. No value is assigned here, so every field starts as Nothing and must be
' set before it is read.
Imports TurboDLL
Imports DevExpress.XtraReports.UI

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XR_SDD_EnCours
    Inherits DevExpress.XtraReports.UI.XtraReport

    'Requise par le Concepteur d'états
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes these controls reachable from anywhere in the same assembly. WithEvents lets
    ''' methods handle their events through Handles clauses, and reassigning one of these fields
    ''' moves those handlers from the old instance to the new one.
    ''' </summary>
    Friend WithEvents XrControl26 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooterTousSelectionDestinataireSelectionGroupe As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl27 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents GroupFooterSelectionDestinataireSelectionGroupe As DevExpress.XtraReports.UI.GroupFooterBand
    Friend WithEvents XrControl28 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReportTraitFinDetail3 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail3 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl29 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents DetailReportTraitFinDetail4 As DevExpress.XtraReports.UI.DetailReportBand
    Friend WithEvents DetailTraitFinDetail4 As DevExpress.XtraReports.UI.DetailBand
    Friend WithEvents XrControl30 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents XrControl17 As DevExpress.XtraReports.UI.XRControl
    Friend WithEvents lblTitreHeader1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel1 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel2 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel3 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel4 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel5 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel6 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel7 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel8 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel9 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel10 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel11 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel12 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel13 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel14 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel15 As DevExpress.XtraReports.UI.XRLabel
    Friend WithEvents XrLabel16 As DevExpress.XtraReports.UI.XRLabel
    ''' <summary>
    ''' Each XRCrossBandBox draws one rectangle that starts in one band and ends in another, so its
    ''' placement depends on both of those bands.
    ''' </summary>
    Friend WithEvents XrCrossBandBox1 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox2 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox3 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox4 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox5 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox6 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox7 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox8 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox9 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox10 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox11 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox12 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox13 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox14 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox15 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox16 As DevExpress.XtraReports.UI.XRCrossBandBox
    Friend WithEvents XrCrossBandBox17 As DevExpress.XtraReports.UI.XRCrossBandBox

#Region "Variables publiques"

    ''' <summary>
    ''' A DataView shows the rows of its DataTable through its own filter and sort without copying
    ''' them, so later changes to that table show through the view.
    ''' </summary>
    Private viewDataView As DataView
    Private dTable As DataTable

    ''' <summary>
    ''' DataRow arrays hold references to rows, not copies, so an edit to a row is seen through
    ''' every array that holds it. A field that is still Nothing is not the same as a zero-length
    ''' array, and code that reads it has to handle both cases.
    ''' </summary>
    Private drNonRemis As DataRow()
    Private drRemisNonEchus As DataRow()
    Private drRemisEchus As DataRow()
    Private drEnTraitement As DataRow()

    ''' <summary>
    ''' These fields hold references to bands rather than their own bands. Once one is set, property
    ''' changes made through the field affect the report's band that it points to.
    ''' </summary>
    Private dbEnTeteAAfficher As DetailBand
    Private dbDetailAAfficher As DetailBand
    Private dbSousTotalAAfficher As DetailBand
    Private dbDetailTraitFinDetail As DetailBand
    Private dbTotalAAfficher As DetailBand
    Private gfbGroupFooterEnTeteAAfficher As GroupFooterBand

#End Region

End Class
